Imports System.Data.SqlClient

''' <summary>
''' Export dialog form. The controls and Dispose are in the designer half of this partial class,
''' which also sets the XtraForm base.
''' </summary>
Public NotInheritable Class AccountPrintForm6

    Private cnn As SqlConnection

    Private cmd As SqlCommand

    Dim Ma_Data1 As String

    Dim Ma_Data2 As String

    Dim Ma_Data3 As String

    Dim Ma_Data4 As String

    Dim Ma_Data5 As String

    Dim Ma_Data6 As String

    Dim Ma_Data7 As String

    Dim Ma_Data8 As String

    Dim NgayCT As Date

    Dim tu_ngay As Date

    Dim den_ngay As Date

    Dim objEXCEL As Microsoft.Office.Interop.Excel.Application

    Dim SoDB As String

    Dim Ma_So_Thue As String

    Dim NgayHT As String

    Dim Ten_BC As String

    Dim Ma_Loai_KH As String

    Dim Ma_To_KH As String

    Dim My_Value As String

    Dim My_Value1 As String

    Dim My_Value2 As String

    Dim My_Value3 As String

    Dim My_Value4 As String

    Dim My_Value5 As String

    Dim dong_tieu_de As Integer

    Dim objwb As Microsoft.Office.Interop.Excel.Workbook

    Dim objsheet As Microsoft.Office.Interop.Excel.Worksheet

    Dim Dau_phay As String

    Dim Ma_Tieu_De As String

    Dim Ma_KhoangTrong_Print As String

    Dim So_Dong_DL As String

    Dim My_Mau_in_CT As String

    Dim Ma_DVKDa As String

    Dim List_Value As List(Of String)

    Dim List_Value1 As List(Of String)

    Dim List_So As List(Of Integer)

    Dim So_Dong As Integer

    Dim S_30 As String

    Public Sub New()
        InitializeComponent()
        ' This must come after InitializeComponent, which creates the controls. Reading an event
        ' of a control that is still Nothing throws a NullReferenceException. Each handler is
        ' attached only here, once per instance, so adding it again elsewhere would make it run
        ' twice.
        AddHandler Me.FormClosed, AddressOf AccountPrintForm6_FormClosed
        ' Load is subscribed here so the handler is in place before the form is first shown, which
        ' is when Load fires.
        AddHandler Me.Load, AddressOf AccountPrintForm6_Load
        AddHandler PrintDateBox.KeyDown, AddressOf PrintDateBox_KeyDown
        AddHandler ToDateBox.KeyDown, AddressOf ToDateBox_KeyDown
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
        AddHandler FromDateBox.KeyDown, AddressOf FromDateBox_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler AccountCodeLookup.KeyDown, AddressOf AccountCodeLookup_KeyDown
        AddHandler OffsetCodeLookup.KeyDown, AddressOf OffsetCodeLookup_KeyDown
        AddHandler ChooseAccountButton.Click, AddressOf ChooseAccountButton_Click
        AddHandler IncludeSubAccountCheck.CheckedChanged, AddressOf IncludeSubAccountCheck_CheckedChanged
        AddHandler PrintAccountTreeCheck.CheckedChanged, AddressOf PrintAccountTreeCheck_CheckedChanged
        AddHandler AccountListButton.Click, AddressOf AccountListButton_Click
        AddHandler VoucherCodeLookup.KeyDown, AddressOf VoucherCodeLookup_KeyDown
        AddHandler PrintByListCheck.CheckedChanged, AddressOf PrintByListCheck_CheckedChanged
    End Sub

End Class
