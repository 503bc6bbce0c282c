Imports Infragistics.Win.UltraWinGrid
Imports ADODB
Imports System.Runtime.InteropServices
Imports DevExpress.XtraPrinting

Public NotInheritable Class ReportMenuForm
    Inherits System.Windows.Forms.Form
    Private strModule As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' HelpButton exists only once InitializeComponent has run, so this wiring must stay after
        ' that call.
        AddHandler Load, AddressOf ReportMenuForm_Load
        AddHandler HelpButton.Click, AddressOf HelpButton_Click
    End Sub

End Class
