''' <summary>
''' Dialog that works out discount, VAT and grand total for a sales invoice.
''' </summary>
Public NotInheritable Class DiscountForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, since the controls exist from then
        ' on; values the designer sets therefore raise none of these handlers.
        AddHandler Me.Load, AddressOf DiscountForm_Load
        AddHandler PreDiscountAmountEditor.ValueChanged, AddressOf PreDiscountAmountEditor_ValueChanged
        AddHandler PreDiscountAmountEditor.KeyDown, AddressOf PreDiscountAmountEditor_KeyDown
        AddHandler DiscountPercentEditor.KeyDown, AddressOf DiscountPercentEditor_KeyDown
        AddHandler DiscountPercentEditor.ValueChanged, AddressOf DiscountPercentEditor_ValueChanged
        AddHandler DiscountAmountEditor.KeyDown, AddressOf DiscountAmountEditor_KeyDown
        AddHandler DiscountAmountEditor.ValueChanged, AddressOf DiscountAmountEditor_ValueChanged
        AddHandler NetAmountEditor.ValueChanged, AddressOf NetAmountEditor_ValueChanged
        AddHandler NetAmountEditor.KeyDown, AddressOf NetAmountEditor_KeyDown
        AddHandler VatRateEditor.KeyDown, AddressOf VatRateEditor_KeyDown
        AddHandler VatRateEditor.ValueChanged, AddressOf VatRateEditor_ValueChanged
        AddHandler VatAmountEditor.KeyDown, AddressOf VatAmountEditor_KeyDown
        AddHandler VatAmountEditor.ValueChanged, AddressOf VatAmountEditor_ValueChanged
        AddHandler GrandTotalEditor.ValueChanged, AddressOf GrandTotalEditor_ValueChanged
        AddHandler GrandTotalEditor.KeyDown, AddressOf GrandTotalEditor_KeyDown
        AddHandler ProcessButton.Click, AddressOf ProcessButton_Click
        AddHandler ProcessButton.Enter, AddressOf ProcessButton_Enter
        ' Click has two handlers, which run in the order added, so ProcessButton_Click always runs
        ' before ProcessButton_ClickAction.
        AddHandler ProcessButton.Click, AddressOf ProcessButton_ClickAction
        AddHandler DebitAccountEditor.KeyDown, AddressOf DebitAccountEditor_KeyDown
        AddHandler CreditAccountEditor.KeyDown, AddressOf CreditAccountEditor_KeyDown
        AddHandler DiscountMethodRadio.SelectedIndexChanged, AddressOf DiscountMethodRadio_SelectedIndexChanged
    End Sub

End Class
