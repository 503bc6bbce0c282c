Imports Infragistics.Win.UltraWinGrid
Imports ADODB
Imports System.Runtime.InteropServices
Imports DevExpress.XtraPrinting
Public NotInheritable Class LedgerRangeDialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, because the controls referenced
        ' here are Nothing until it has run.
        AddHandler KeyDown, AddressOf LedgerRangeDialog_KeyDown
        AddHandler Load, AddressOf LedgerRangeDialog_Load
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
    End Sub
End Class
