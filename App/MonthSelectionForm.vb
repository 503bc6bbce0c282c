Public NotInheritable Class MonthSelectionForm

#Region "Mo form"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        AddHandler Me.Load, AddressOf MonthSelectionForm_Load
        ' This follows InitializeComponent, which creates these controls. No KeyDown or FormClosed
        ' handler is attached here.
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.Click, AddressOf ProgressBar_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub
#End Region


    ''' <summary>Months 1 to 12, the working month chosen.</summary>
    Private Sub MonthSelectionForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        Load_Cbo_Thang(MonthEditor)
        MonthEditor.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    ''' <summary>The chosen month goes back to the caller in Tag, with DialogResult OK.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Tag = CInt(MonthEditor.SelectedItem)
        DialogResult = DialogResult.OK
    End Sub

    Private Sub ProgressBar_Click(ByVal sender As Object, ByVal e As EventArgs)
        OkButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
