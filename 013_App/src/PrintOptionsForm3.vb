Imports Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Xml.XPath
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
Public NotInheritable Class PrintOptionsForm3
    Dim cnOracle As SqlConnection
    Dim cmdnOracle As SqlCommand
    Dim sTuNgay As Date
    Dim sdenNgay As Date
    Dim sNgayCT As Date
    Dim sdathang As String
    Dim sdathang1 As String
    Dim sdathang2 As String
    Dim sMadv As String
    Dim msgMa_dvcs As String
    Dim stenct As String
    Dim stenreport As String
    Dim TenHVTChu As String
    Dim sMaTK As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent creates the controls, since the
        ' fields are Nothing before it; every further AddHandler for the same event makes its
        ' handler run again.
        AddHandler CancelButton.Click, AddressOf CancelButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
    End Sub

End Class
