Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Public NotInheritable Class InvoicePostingForm

    ''' <summary>
    ''' Handlers are attached only after InitializeComponent, because that call creates the
    ''' controls; attaching earlier would dereference Nothing. Each event gets exactly one handler
    ''' here, so also adding a Handles clause to one of these methods would make it run twice.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf InvoicePostingForm_Load
        AddHandler CustomerCodeCombo.KeyDown, AddressOf CustomerCodeCombo_KeyDown
        AddHandler AccountNoCombo.KeyDown, AddressOf AccountNoCombo_KeyDown
        AddHandler AccountCoCombo.KeyDown, AddressOf AccountCoCombo_KeyDown
        AddHandler InvoiceGrid.KeyDown, AddressOf InvoiceGrid_KeyDown
        AddHandler InvoiceGrid.Click, AddressOf InvoiceGrid_Click
        AddHandler VoucherDateEditor.KeyDown, AddressOf VoucherDateEditor_KeyDown
        AddHandler SelectAllCheck.CheckedChanged, AddressOf SelectAllCheck_CheckedChanged
        AddHandler CurrentPeriodCombo.KeyDown, AddressOf CurrentPeriodCombo_KeyDown
        AddHandler CustomerNameEditor.KeyDown, AddressOf CustomerNameEditor_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PostButton.Click, AddressOf PostButton_Click
        AddHandler ToDateEditor.KeyDown, AddressOf ToDateEditor_KeyDown
        AddHandler FromDateEditor.KeyDown, AddressOf FromDateEditor_KeyDown
        AddHandler MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
        ' MonthCombo reacts both to keys and to selection changes.
        AddHandler MonthCombo.SelectionChanged, AddressOf MonthCombo_SelectionChanged
        AddHandler PriorPeriodCombo.KeyDown, AddressOf PriorPeriodCombo_KeyDown
        AddHandler ProgressBar.DoubleClick, AddressOf ProgressBar_DoubleClick
    End Sub
End Class
