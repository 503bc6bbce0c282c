Imports System.Windows.Forms

Public NotInheritable Class PeriodProcessForm
    Dim Mycomd As SqlClient.SqlCommand
    Dim f_begin As Date
    Dim f_end As Date
    Dim sSQL As String
    Dim s_ID As String
    Dim s_Ngay As String
    Dim s_stt As String
    Dim s_userID As String
    Dim s_mact As String
    Dim du_no_dauky As Double
    Dim d_row2 As DataRow
    Dim cmb As SqlClient.SqlCommandBuilder
    Dim Objcnn As SqlClient.SqlConnection
    Dim oDT As DataTable
    Dim oDA As SqlClient.SqlDataAdapter
    Dim KQKD As DataTable
    Private i_i As Integer

    ''' <summary>
    ''' InitializeComponent must run first: it creates the controls, and AddHandler on a control
    ''' that is still Nothing throws.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The form's own KeyDown fires only with KeyPreview set or when no child control has
        ' focus.
        AddHandler Me.KeyDown, AddressOf OnMonthComboKeyDown
        AddHandler Me.Load, AddressOf OnMonthComboChanged
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf OnMonthComboKeyDown
        AddHandler MonthCombo.KeyDown, AddressOf OnMonthComboChanged
        AddHandler ExitButton.Click, AddressOf OnExitButtonClick
        AddHandler ProcessButton.Click, AddressOf OnProcessButtonClick
        AddHandler ProgressBar.Enter, AddressOf OnToDateEditKeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf OnFromDateEditKeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf OnToDateEditKeyDown
    End Sub
End Class
