Public NotInheritable Class MergeReportForm
    Dim cnTemp As SqlClient.SqlConnection
    Dim cm As SqlClient.SqlCommand

    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf MergeReportForm_FormClosed
        ' Form KeyDown sees keys sent to a focused child control only when KeyPreview is True.
        AddHandler Me.KeyDown, AddressOf MergeReportForm_KeyDown
        AddHandler Me.Load, AddressOf MergeReportForm_Load
    End Sub

End Class
