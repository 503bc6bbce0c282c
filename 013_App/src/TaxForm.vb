Imports Infragistics.Win
Public Class TaxForm

    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent, which creates the editors and button these attach to.
        AddHandler TaxRateEditor.KeyDown, AddressOf TaxRateEditor_KeyDown
        AddHandler TaxAmountEditor.KeyDown, AddressOf TaxAmountEditor_KeyDown
        AddHandler OkButton.Click, AddressOf OkButton_Click
    End Sub

End Class
