Imports System.Data.SqlClient
Imports ADODB
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.Design
Imports DevExpress.XtraReports.Parameters
Partial Public NotInheritable Class ReportPrintForm5
    Inherits DevExpress.XtraEditors.XtraForm
    Dim cnHeaderLine As SqlConnection
    Dim cmOpendataIn As sqlCommand
    Dim sql As String
    Dim Gc_masolieu_nguon As String
    Dim gc_SQL As String
    Dim gc_SQL_Ton As String
    Dim gc_masolieu_dich As String
    Dim Gc_MaSoLieu_May_Tra_Gop As String
    Dim dau_ky As Date
    Dim gc_tu_ngay As Date
    Dim gc_den_ngay As Date

    Dim Gc_noidung As String
    Dim gc_diachi As String
    Dim Gc_sosuccmnd As String
    Dim gc_masothue As String
    Dim gc_sotaikhoan As String
    Dim gc_tengiamdoc As String
    Dim gc_thangkhoa As Integer
    Dim gc_thangkt As Integer
    Dim gc_Namkt As Integer

#Region "Sub_New"
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent has created the controls, because
        ' AddHandler on a control field that is still Nothing would throw. They are wired with
        ' AddHandler rather than Handles, so adding a Handles clause to any of these methods would
        ' make it run twice per event.
        AddHandler Me.FormClosed, AddressOf ReportPrintForm5_FormClosed
        AddHandler Me.Load, AddressOf ReportPrintForm5_Load
        AddHandler PrintDateEdit.KeyDown, AddressOf PrintDateEdit_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler MonthComboBox.KeyDown, AddressOf MonthComboBox_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler AccountLookUp.KeyDown, AddressOf AccountLookUp_KeyDown
        AddHandler UnitLookUp.KeyDown, AddressOf UnitLookUp_KeyDown
        AddHandler MultiPrintRadioGroup.SelectedIndexChanged, AddressOf MultiPrintRadioGroup_SelectedIndexChanged
    End Sub
#End Region

End Class
