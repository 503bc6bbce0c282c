Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Export.Pdf
Imports DevExpress.XtraPrintingLinks

Public NotInheritable Class DeductionSelectionForm

    Private MA_DVIQLY As String
    Private MA_DUAN_UNG As String

    ''' <summary>
    ''' Every handler, Load included, is attached here exactly once; declaring Handles on the same
    ''' events as well would make them fire twice.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf DeductionSelectionForm_Load
        AddHandler TextCostDeduction.TextChanged, AddressOf TextCostDeduction_TextChanged
        AddHandler TextCostDeduction.Enter, AddressOf TextCostDeduction_Enter
        AddHandler ButtonSave.Click, AddressOf ButtonSave_Click
        AddHandler ButtonExit.Click, AddressOf ButtonExit_Click
        AddHandler ButtonLoadCostDeductions.Click, AddressOf ButtonLoadCostDeductions_Click
        ' The revenue box gets the same TextChanged and Enter wiring as the cost box.
        AddHandler TextRevenueDeduction.TextChanged, AddressOf TextRevenueDeduction_TextChanged
        AddHandler TextRevenueDeduction.Enter, AddressOf TextRevenueDeduction_Enter
        AddHandler ButtonLoadRevenueDeductions.Click, AddressOf ButtonLoadRevenueDeductions_Click
        AddHandler ButtonPickCostAccount.Click, AddressOf ButtonPickCostAccount_Click
    End Sub

End Class
