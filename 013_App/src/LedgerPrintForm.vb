Imports System.Data.SqlClient
Public NotInheritable Class LedgerPrintForm

#Region "Khai bao bien"
    Dim cnm_db As SqlConnection
    ''' <summary>
    ''' One command object per form instance, created together with the form.
    ''' </summary>
    Dim cmm_db As New SqlCommand
    Private ngay1 As Date
    Private ngay2 As Date
    Private dsoatdau As Double
    Private dsocuoi As Double
    Private strMa_ct As String
    Private _type As String
#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Handlers are attached here, after InitializeComponent, because the controls are Nothing
        ' until it runs and AddHandler on them would throw. Each handler is attached once per form
        ' instance.
        AddHandler Me.FormClosed, AddressOf Form_FormClosed
        AddHandler Me.Load, AddressOf Form_Load
        AddHandler Me.ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler Me.MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
        AddHandler Me.MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler Me.FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler Me.ExitButton.Click, AddressOf ExitButton_Click
        AddHandler Me.PrintButton.Click, AddressOf PrintButton_Click
        AddHandler Me.PrintProgress.Enter, AddressOf PrintProgress_Enter
        AddHandler Me.ToNumberEdit.KeyDown, AddressOf ToNumberEdit_KeyDown
        AddHandler Me.FromNumberEdit.KeyDown, AddressOf FromNumberEdit_KeyDown
    End Sub

End Class
