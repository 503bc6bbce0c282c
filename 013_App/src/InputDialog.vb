Partial Public NotInheritable Class InputDialog
    ''' <summary>
    ''' Shared, so a value left by one dialog stays visible to the next until overwritten.
    ''' </summary>
    Private Shared rUserName As String 'gia tri truyen ve
    Private Shared cmdSelect As DevExpress.XtraEditors.SimpleButton            'button select
    Private Shared txtUserName As DevExpress.XtraEditors.TextEdit      'texbox username
    Private Shared lblStatus As DevExpress.XtraEditors.LabelControl    'label thong bao
    Private Shared cmdExit As DevExpress.XtraEditors.SimpleButton              'button thoat
    ''' <summary>
    ''' Shared and created once, so every InputDialog instance works on this same form.
    ''' </summary>
    Private Shared form As New DevExpress.XtraEditors.XtraForm        'giao dien form
    Public Shared Threshold As Double                        'Gia tri return chi de xu ly

    Public Sub New()
        InitializeDialog()
    End Sub

End Class
