#Region "NameSpace"


Imports System.Xml.XPath
Imports System.Security
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Drawing.Printing
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient

#End Region

Public NotInheritable Class ContractEditForm

    '#Region "Khai bao bien"

    Dim cnadm As SqlConnection
    ''' <summary>
    ''' All of these strings start as Nothing until code assigns them.
    ''' </summary>
    Dim pStrSQL, pStr_Ma_DM_CT, pStr_Ma_Ct, pStr_So_HD, pStr_Ngay_HD, FuncUpdate As String
    Dim cmd As SqlCommand
    '#End Region

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here rather than with Handles clauses, so each is added once per
        ' instance when the form is constructed.
        AddHandler Me.FormClosed, AddressOf ContractEditForm_FormClosed
        AddHandler Me.KeyDown, AddressOf ContractEditForm_KeyDown
        AddHandler Me.Load, AddressOf ContractEditForm_Load
    End Sub

End Class
