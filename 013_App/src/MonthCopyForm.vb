Imports System.Data.SqlClient
''' <summary>
''' Merges with the designer partial class, which declares these controls.
''' </summary>
Public NotInheritable Class MonthCopyForm
    Inherits DevExpress.XtraEditors.XtraForm
    Dim cnStr As SqlConnection
    Dim cmdStr As SqlCommand
    Dim i, Cnt As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Attached after InitializeComponent, because the controls are Nothing until it creates
        ' them.
        AddHandler Load, AddressOf MonthCopyForm_Load
        AddHandler CopyOptions.SelectedIndexChanged, AddressOf CopyOptions_SelectedIndexChanged
        AddHandler ToMonthBox.SelectedIndexChanged, AddressOf ToMonthBox_SelectedIndexChanged
        AddHandler FromMonthBox.SelectedIndexChanged, AddressOf FromMonthBox_SelectedIndexChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub
End Class
