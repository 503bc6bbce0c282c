Imports System.Data.SqlClient
Public NotInheritable Class LedgerCheckForm
    Dim CnChungtu As SqlConnection
    Dim Loi As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Only these handlers are attached here. Load and ExitButton use Handles instead, so
        ' adding them here too would run them twice.
        AddHandler Me.FormClosing, AddressOf LedgerCheckForm_FormClosing
        AddHandler Me.KeyDown, AddressOf LedgerCheckForm_KeyDown
        AddHandler ProgressBar.ValueChanged, AddressOf ProgressBar_ValueChanged
        AddHandler ProcessButton.Click, AddressOf ProcessButton_Click
        AddHandler Cmd_KiemTra.Click, AddressOf Cmd_KiemTra_Click
    End Sub

    Private Sub LedgerCheckForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Dispose()
    End Sub
End Class
