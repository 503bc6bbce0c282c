Imports System.Windows.Forms

Public NotInheritable Class PeriodOptionsForm
    ''' <summary>
    ''' Connection and command are form fields, so they live as long as the dialog.
    ''' </summary>
    Dim Objcnn As SqlClient.SqlConnection
    Dim Mycomd As SqlClient.SqlCommand
    Dim f_begin As Date
    Dim f_end As Date
    Dim f_ID As String
    Dim f_ID2 As String

    ''' <summary>
    ''' Handlers attach only after InitializeComponent has created the controls they hang on.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf OnLoadEvent
        AddHandler Me.FormClosed, AddressOf OnFormClosedEvent
        AddHandler ToDateEdit.KeyDown, AddressOf OnToDateEditKeyDown
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf OnMonthComboChanged
        AddHandler MonthCombo.KeyDown, AddressOf OnMonthComboKeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf OnLoadEvent
        AddHandler CancelButton.Click, AddressOf OnCancelClick
        AddHandler OkButton.Click, AddressOf OnOkClick
        AddHandler ProgressBar.Enter, AddressOf OnToDateEditKeyDown
    End Sub
End Class
