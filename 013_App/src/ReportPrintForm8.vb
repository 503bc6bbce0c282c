Imports DevExpress.XtraEditors
Imports ADODB

Public NotInheritable Class ReportPrintForm8

    Dim cnCheck As ADODB.Connection
    Private m_LoaiTien_VN As String
    Private m_LoaiTien_UN As String
    Private m_LoaiTien_KH As String
    Private m_NgonNgu_VN As String
    Private m_NgonNgu_TH As String
    Private m_NgonNgu_KH As String
    Private m_Ngay_til As Date
    Private m_Ngay_den As Date
    Private m_NgayCT As Date

    ''' <summary>
    ''' InitializeComponent runs first so the designer's controls exist before any later code in the
    ''' constructor uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
