Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ColumnChooser
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win


Public Class PaymentForm

    Public Sub New()
        InitializeComponent()
        ' These handlers need the controls that InitializeComponent creates, so they must stay
        ' after that call.
        AddHandler Me.KeyDown, AddressOf PaymentForm_KeyDown
        AddHandler Me.Load, AddressOf PaymentForm_Load
        AddHandler TotalPaymentEditor.ValueChanged, AddressOf TotalPaymentEditor_ValueChanged
        AddHandler PrepaymentEditor.Click, AddressOf PrepaymentEditor_Click
        AddHandler PrepaymentEditor.ValueChanged, AddressOf PrepaymentEditor_ValueChanged
        ' Cmdok_Click is also attached through its Handles clause, so one click runs both it and
        ' Cmdok_Click1.
        AddHandler Cmdok.Click, AddressOf Cmdok_Click1
        AddHandler Cmdok.Enter, AddressOf Cmdok_Enter
    End Sub

    Private Sub Cmdok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmdok.Click
        Me.Close()
    End Sub

    Private Sub RemainingDebtEditor_ValueChanged(sender As Object, e As EventArgs) Handles RemainingDebtEditor.ValueChanged
    End Sub
End Class
