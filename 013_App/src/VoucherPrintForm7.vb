Public NotInheritable Class VoucherPrintForm7

#Region "Khai bao bien - Khoi tao form"
    Private ketnoi As SqlClient.SqlConnection
    Private Cmd As SqlClient.SqlCommand

    Private ngay_bd, ngay_kt, Ngay_Ky As Date
    Private ma_nt, Ma_SP As String
    Private So_CT1, So_CT2 As String

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
        AddHandler MyBase.Load, AddressOf Tao_form
        ' ExitForm is shared by FormClosed, the form's KeyDown and the exit button, so it runs
        ' with three different kinds of event arguments.
        AddHandler MyBase.FormClosed, AddressOf ExitForm
        AddHandler MyBase.KeyDown, AddressOf ExitForm
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler SelectAccountButton.Click, AddressOf SelectAccountButton_Click
        AddHandler txt_thang.SelectedIndexChanged, AddressOf InputChanged
        AddHandler ExitButton.Click, AddressOf ExitForm
        ' InputChanged serves both a month change and any key pressed in the machine lookup.
        AddHandler MachineLookUp.KeyDown, AddressOf InputChanged
        AddHandler PrintModeGroup.SelectedIndexChanged, AddressOf PrintModeGroup_SelectedIndexChanged
    End Sub
#End Region

End Class
