' Dialog for entering a prepayment against an invoice total. Editing either amount recomputes the
' remaining debt. OK caps the prepayment at the total, then returns it in Tag with DialogResult
' OK. Cmdok_Click is wired through Handles and every other handler in the constructor.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ColumnChooser
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win


Public Class PaymentForm

    ''' <summary>
    ''' Cmdok gets a second Click handler here, alongside the Handles-bound Cmdok_Click, so both run
    ''' on each click.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.KeyDown, AddressOf PaymentForm_KeyDown
        AddHandler Me.Load, AddressOf PaymentForm_Load
        AddHandler TotalPaymentEditor.ValueChanged, AddressOf TotalPaymentEditor_ValueChanged
        AddHandler PrepaymentEditor.Click, AddressOf PrepaymentEditor_Click
        AddHandler PrepaymentEditor.ValueChanged, AddressOf PrepaymentEditor_ValueChanged
        AddHandler Cmdok.Click, AddressOf Cmdok_Click1
        AddHandler Cmdok.Enter, AddressOf Cmdok_Enter
    End Sub

    Private Sub Cmdok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmdok.Click
        Me.Close()
    End Sub

    Private Sub RemainingDebtEditor_ValueChanged(sender As Object, e As EventArgs) Handles RemainingDebtEditor.ValueChanged
    End Sub

    Private Sub PaymentForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus starts on the prepayment editor, so typing goes there first.
        PrepaymentEditor.Focus()
    End Sub

    Private Sub PaymentForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>What is still owed: the invoice's total less what is paid now.</summary>
    Private Sub TotalPaymentEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Example: a total of 1,000,000 and a prepayment of 300,000 give a remaining debt of
        ' 700,000; a prepayment above the total shows a negative debt until OK caps it.
        RemainingDebtEditor.Value = CDec(TotalPaymentEditor.Value) - CDec(PrepaymentEditor.Value)
    End Sub

    Private Sub PrepaymentEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        RemainingDebtEditor.Value = CDec(TotalPaymentEditor.Value) - CDec(PrepaymentEditor.Value)
    End Sub

    Private Sub PrepaymentEditor_Click(ByVal sender As Object, ByVal e As EventArgs)
        PrepaymentEditor.SelectAll()
    End Sub

    Private Sub Cmdok_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' A new bold font is made on each entry and never reset, so the button stays bold after
        ' focus leaves.
        Cmdok.Font = New Font(Cmdok.Font, FontStyle.Bold)
    End Sub

    ''' <summary>The payment is handed back in Tag (OK; the given Cmdok_Click closes the form); more than the total is refused and the total paid instead.</summary>
    Private Sub Cmdok_Click1(ByVal sender As Object, ByVal e As EventArgs)
        If CDec(PrepaymentEditor.Value) > CDec(TotalPaymentEditor.Value) Then
            MsgBox("Số trả trước lớn hơn tổng tiền hóa đơn.", MsgBoxStyle.Exclamation)
            ' Setting the value raises PrepaymentEditor_ValueChanged: a prepayment of 1,200,000 on
            ' a total of 1,000,000 becomes 1,000,000 and the remaining debt 0.
            PrepaymentEditor.Value = TotalPaymentEditor.Value
        End If
        Tag = PrepaymentEditor.Value
        DialogResult = DialogResult.OK
    End Sub
End Class
