Imports System.Data.Odbc
Imports DevExpress.XtraEditors
''' <summary>
''' Sealed; the designer partial supplies controls, disposal and the XtraForm base.
''' </summary>
Public NotInheritable Class ExpressionCalculatorForm

    ''' <summary>The expression's value, rounded to the decimals asked; an expression that can't be worked out is refused.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        Try
            Dim v = Convert.ToDecimal(New DataTable().Compute(ExpressionInput.Text.Replace(",", "."), ""), Globalization.CultureInfo.InvariantCulture)
            ResultInput.Text = Math.Round(v, CInt(Val(DecimalInput.Text)), MidpointRounding.AwayFromZero).ToString("N" & CInt(Val(DecimalInput.Text)))
        Catch ex As Exception
            ResultInput.Text = ""
            MsgBox("Biểu thức không tính được: " & ExpressionInput.Text, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
