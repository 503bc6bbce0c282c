' Lets the user add descriptions to the Dien_giai catalog one after another: Save checks the
' trimmed text, inserts it, then clears and refocuses the box for the next entry, while Escape in
' the box closes the form.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Windows.Forms.MessageBoxButtons
Imports System.Windows.Forms.MessageBoxIcon
Imports System.Data.DataRowState

Public Class NoteEditForm

#Region "Load Form"

    Sub New()
        InitializeComponent()
        AddHandler CmdSave.Click, AddressOf CmdSave_Click
        AddHandler TxtDienGiai2.KeyDown, AddressOf TxtDienGiai2_KeyDown
    End Sub
#End Region

    ''' <summary>Adds the description to the catalog (Dien_giai); an empty one or one already there is refused.</summary>
    Private Sub CmdSave_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim text = TxtDienGiai2.Text.Trim()
        ' AndAlso skips the catalog lookup when the text is empty, so an empty entry is refused
        ' without a query, and the message then depends only on whether the text is empty.
        Dim fault = CatFault(text = "", text <> "" AndAlso CatHas("Dien_giai", "Dien_giai = @p0", text))
        If fault <> "" Then
            CatRefuse(If(text = "", "Chưa nhập diễn giải.", "Diễn giải này đã có."))
            TxtDienGiai2.Focus()
            Return
        End If
        AccExec("INSERT INTO Dien_giai (Dien_giai) VALUES (@p0)", text)
        TxtDienGiai2.Text = ""
        TxtDienGiai2.Focus()
    End Sub

    Private Sub TxtDienGiai2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Close() Else AccEnterTab(e)
    End Sub
End Class
