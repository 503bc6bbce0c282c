Partial Public NotInheritable Class InputDialog
    ''' <summary>
    ''' Shared, so a value left by one dialog stays visible to the next until overwritten.
    ''' </summary>
    Private Shared rUserName As String 'gia tri truyen ve
    Private Shared cmdSelect As DevExpress.XtraEditors.SimpleButton            'button select
    Private Shared txtUserName As DevExpress.XtraEditors.TextEdit      'texbox username
    Private Shared lblStatus As DevExpress.XtraEditors.LabelControl    'label thong bao
    Private Shared cmdExit As DevExpress.XtraEditors.SimpleButton              'button thoat
    ''' <summary>
    ''' Shared and created once, so every InputDialog instance works on this same form.
    ''' </summary>
    Private Shared form As New DevExpress.XtraEditors.XtraForm        'giao dien form
    Public Shared Threshold As Double                        'Gia tri return chi de xu ly

    Public Sub New()
        InitializeDialog()
    End Sub


    ''' <summary>
    ''' Builds the shared form once: the value's box, a status line, Chọn and Thoát. Chọn hands the typed
    ''' value back (rUserName, and Threshold as its number); an empty box is refused on the status line.
    ''' </summary>
    Private Sub InitializeDialog()
        If cmdSelect IsNot Nothing Then Return
        txtUserName = New DevExpress.XtraEditors.TextEdit With {.Bounds = New Rectangle(12, 12, 256, 20)}
        lblStatus = New DevExpress.XtraEditors.LabelControl With {.Location = New Point(12, 40)}
        cmdSelect = New DevExpress.XtraEditors.SimpleButton With {.Bounds = New Rectangle(86, 64, 88, 26), .Text = "Chọn"}
        cmdExit = New DevExpress.XtraEditors.SimpleButton With {.Bounds = New Rectangle(180, 64, 88, 26), .Text = "Thoát", .DialogResult = DialogResult.Cancel}
        form.Text = "Nhập giá trị"
        form.ClientSize = New Size(280, 100)
        form.FormBorderStyle = FormBorderStyle.FixedDialog
        form.StartPosition = FormStartPosition.CenterScreen
        form.AcceptButton = cmdSelect
        form.CancelButton = cmdExit
        form.Controls.AddRange(New Control() {txtUserName, lblStatus, cmdSelect, cmdExit})
        AddHandler cmdSelect.Click, AddressOf cmdSelect_Click
    End Sub

    Private Shared Sub cmdSelect_Click(ByVal sender As Object, ByVal e As EventArgs)
        If txtUserName.Text.Trim() = "" Then
            lblStatus.Text = "Chưa nhập giá trị."
            txtUserName.Focus()
            Return
        End If
        rUserName = txtUserName.Text.Trim()
        Threshold = Val(rUserName)
        lblStatus.Text = ""
        form.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>Shows the dialog; on OK the value typed, else Nothing (Threshold keeps the last value).</summary>
    Public Function ShowDialog() As String
        Return If(form.ShowDialog() = DialogResult.OK, rUserName, Nothing)
    End Function
End Class
