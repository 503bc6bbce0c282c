Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

''' <summary>
''' Partial with the designer file, which supplies the XtraForm base and the controls.
''' </summary>
Public NotInheritable Class ProductRatioForm

#Region " Windows Form Designer generated code "

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Wiring stays after InitializeComponent, which creates the controls; any earlier,
        ' AddHandler on a control that is still Nothing would throw.
        AddHandler Me.FormClosing, AddressOf ProductRatioForm_FormClosing
        AddHandler Me.Load, AddressOf ProductRatioForm_Load
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler RatioGrid.KeyDown, AddressOf RatioGrid_KeyDown
        AddHandler ProductLookup.KeyDown, AddressOf ProductLookup_KeyDown
        AddHandler RateEdit.KeyDown, AddressOf RateEdit_KeyDown
        AddHandler RateEdit.Enter, AddressOf RateEdit_Enter
        AddHandler RateShareEdit.KeyDown, AddressOf RateShareEdit_KeyDown
        AddHandler MonthEdit.KeyDown, AddressOf MonthEdit_KeyDown

    End Sub


#End Region
#Region "Khai bao bien khu vuc lam viec"
    Private cnndct As SqlConnection
    Private daKTTP As SqlDataAdapter
    Private dtKTTP As DataTable
    ''' <summary>
    ''' Both IDs start at 0, the String fields at Nothing, nTyLeTP at 0.0 and bTDTP at False until
    ''' code assigns them.
    ''' </summary>
    Private lbID As Integer
    Private lbIDCombo As Integer
    Private sMa_ctTP As String
    Private sMa_KTTP As String
    Private sTKN As String
    Private sDVT_KTTP As String
    Private nTyLeTP As Double
    Private bTDTP As Boolean
#End Region
End Class
