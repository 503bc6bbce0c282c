Imports DevExpress.XtraEditors


Public NotInheritable Class SalaryDetailForm
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.KeyDown, AddressOf SalaryDetailForm_KeyDown
        ' A Handles clause added for any event wired here would make its handler run twice.
        AddHandler Me.Load, AddressOf SalaryDetailForm_Load
        ' Control fields are created in InitializeComponent, so these calls must stay after it or
        ' they throw on Nothing.
        AddHandler CtuUnitCombo.KeyDown, AddressOf CtuUnitCombo_KeyDown
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler SecondaryButton.Click, AddressOf SecondaryButton_Click
        AddHandler SalaryCtuEditor.KeyDown, AddressOf SalaryCtuEditor_KeyDown
        AddHandler SalaryCtuEditor.ValueChanged, AddressOf SalaryCtuEditor_ValueChanged
        AddHandler txt_hsqd.KeyDown, AddressOf txt_hsqd_KeyDown
        AddHandler txt_hsqd.ValueChanged, AddressOf txt_hsqd_ValueChanged
        AddHandler SalaryEditor.KeyDown, AddressOf SalaryEditor_KeyDown
        AddHandler SalaryEditor.ValueChanged, AddressOf SalaryEditor_ValueChanged
    End Sub

    ' Lên dự toán:
    Private m_donvi As String
    Private m_Chuc_danh As String
    Private m_kyhieu As String
    Private m_ID_CD As String
    Private m_ma_CV As String
    Private m_SoLuong_quyet_dinh As Integer
    Private m_soluong_quy_trinh As Integer


End Class
