Imports System.Data.SqlClient
Partial Public NotInheritable Class LedgerPrintForm2
    ''' <summary>
    ''' Field initializers run before the constructor body, so these read-only strings are loaded
    ''' from the resource table once per form instance, before any control exists.
    ''' </summary>
    Private ReadOnly t_sTitle As String = ResourceTextLoader.GetString(LocalizedStrings.Table, ConstantChecks.GetConstant(1118192))
    Private ReadOnly pi_sTen_Cuc_Thue As String = ResourceTextLoader.GetString(LocalizedStrings.Table, ConstantChecks.GetConstant(1118196))
    Private ReadOnly pi_sCQ_QD As String = ResourceTextLoader.GetString(LocalizedStrings.Table, ConstantChecks.GetConstant(1118200))
    Private ReadOnly pi_sSo_GPKD As String = ResourceTextLoader.GetString(LocalizedStrings.Table, ConstantChecks.GetConstant(1118204))
    Private ReadOnly pi_sDChi_TChinh As String = ResourceTextLoader.GetString(LocalizedStrings.Table, ConstantChecks.GetConstant(1118208))
    Private ReadOnly pi_sDien_thoai As String = ResourceTextLoader.GetString(LocalizedStrings.Table, ConstantChecks.GetConstant(1118212))
    Private cnnConnect As SqlConnection
    Private cmmCommand As SqlCommand
#Region "Khai bao bien"
    ''' <summary>
    ''' Until assigned, these dates hold DateTime.MinValue.
    ''' </summary>
    Dim ngay_bd, ngay_kt, ngay_ks As DateTime
    Dim User, ServerName As String

#End Region


#Region "Phuong thuc dung Excel"
    Private m_objExcelApp As Microsoft.Office.Interop.Excel.Application
    Private m_objBooks As Microsoft.Office.Interop.Excel.Workbook

#End Region

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, since the controls are Nothing
        ' until it runs and AddHandler on them would throw.
        AddHandler Me.FormClosed, AddressOf LedgerPrintForm2_FormClosed
        AddHandler Me.KeyDown, AddressOf LedgerPrintForm2_KeyDown
        AddHandler Me.Load, AddressOf LedgerPrintForm2_Load
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler PrintDateEdit.KeyDown, AddressOf PrintDateEdit_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler AccountCodeEdit.KeyDown, AddressOf AccountCodeEdit_KeyDown
    End Sub

End Class
