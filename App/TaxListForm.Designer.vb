Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaxListForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        HeaderLabel = New Label() : TitleLabel = New Label() : SubtitleLabel = New Label() : MainPanel = New Panel() : ListComboBox = New ComboBox()
        MonthLabel = New UltraLabel() : MonthComboEditor = New UltraComboEditor() : DateRangeLabel = New UltraLabel() : FromDateEditor = New UltraDateTimeEditor()
        ToDateEditor = New UltraDateTimeEditor() : PrintDateLabel = New UltraLabel() : PrintDateEditor = New UltraDateTimeEditor()
        TaxOfficeLabel = New Label() : TaxOfficeNameBox = New TextBox() : TaxOfficeAddressBox = New TextBox() : PersonNameLabel = New Label()
        PersonNameBox = New TextBox() : PhoneLabel = New Label() : PhoneBox = New TextBox() : NoteLabel = New UltraLabel()
        TaskProgressBar = New UltraProgressBar() : ListButton = New Button() : PrintButton = New Button() : ExitButton = New Button()
        SuspendLayout()
        HeaderLabel.Bounds = New Rectangle(12, 8, 440, 20) : HeaderLabel.Text = "BẢNG KÊ GỬI CƠ QUAN THUẾ" : HeaderLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        TitleLabel.Bounds = New Rectangle(12, 30, 80, 20) : TitleLabel.Text = "Bảng kê"
        ListComboBox.Bounds = New Rectangle(100, 27, 250, 20) : ListComboBox.DropDownStyle = ComboBoxStyle.DropDownList
        ListComboBox.Items.AddRange(New Object() {"Hoá đơn hàng hoá, dịch vụ bán ra", "Hoá đơn hàng hoá, dịch vụ mua vào"})
        MainPanel.Bounds = New Rectangle(12, 54, 440, 190) : MainPanel.BorderStyle = BorderStyle.FixedSingle
        MainPanel.Controls.AddRange(New Control() {MonthLabel, MonthComboEditor, DateRangeLabel, FromDateEditor, ToDateEditor, PrintDateLabel, PrintDateEditor, TaxOfficeLabel, TaxOfficeNameBox, TaxOfficeAddressBox, PersonNameLabel, PersonNameBox, PhoneLabel, PhoneBox, SubtitleLabel})
        MonthLabel.Bounds = New Rectangle(8, 11, 80, 20) : MonthLabel.Text = "Tháng"
        MonthComboEditor.Bounds = New Rectangle(88, 8, 60, 20)
        DateRangeLabel.Bounds = New Rectangle(8, 37, 80, 20) : DateRangeLabel.Text = "Từ / đến ngày"
        FromDateEditor.Bounds = New Rectangle(88, 34, 110, 20) : ToDateEditor.Bounds = New Rectangle(206, 34, 110, 20)
        PrintDateLabel.Bounds = New Rectangle(8, 63, 80, 20) : PrintDateLabel.Text = "Ngày in"
        PrintDateEditor.Bounds = New Rectangle(88, 60, 110, 20)
        TaxOfficeLabel.Bounds = New Rectangle(8, 89, 80, 20) : TaxOfficeLabel.Text = "Cơ quan thuế"
        TaxOfficeNameBox.Bounds = New Rectangle(88, 86, 340, 20)
        SubtitleLabel.Bounds = New Rectangle(8, 115, 80, 20) : SubtitleLabel.Text = "Địa chỉ"
        TaxOfficeAddressBox.Bounds = New Rectangle(88, 112, 340, 20)
        PersonNameLabel.Bounds = New Rectangle(8, 141, 80, 20) : PersonNameLabel.Text = "Người lập"
        PersonNameBox.Bounds = New Rectangle(88, 138, 160, 20)
        PhoneLabel.Bounds = New Rectangle(256, 141, 60, 20) : PhoneLabel.Text = "Điện thoại"
        PhoneBox.Bounds = New Rectangle(318, 138, 110, 20)
        NoteLabel.Bounds = New Rectangle(12, 250, 440, 20) : NoteLabel.Text = "Hoá đơn có thuế GTGT (TK 333 bán ra, TK 133 mua vào)"
        TaskProgressBar.Bounds = New Rectangle(12, 272, 440, 14)
        ListButton.Bounds = New Rectangle(192, 294, 80, 26) : ListButton.Text = "Excel"
        PrintButton.Bounds = New Rectangle(282, 294, 80, 26) : PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(372, 294, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(464, 332)
        Controls.AddRange(New Control() {HeaderLabel, TitleLabel, ListComboBox, MainPanel, NoteLabel, TaskProgressBar, ListButton, PrintButton, ExitButton})
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bảng kê thuế"
        Name = "TaxListForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents TaxOfficeAddressBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneBox As System.Windows.Forms.TextBox
    Friend WithEvents PersonNameLabel As System.Windows.Forms.Label
    Friend WithEvents PersonNameBox As System.Windows.Forms.TextBox
    Friend WithEvents TaxOfficeLabel As System.Windows.Forms.Label
    Friend WithEvents TaxOfficeNameBox As System.Windows.Forms.TextBox
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ListComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ListButton As System.Windows.Forms.Button
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PrintDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ToDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents FromDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents MonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DateRangeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents NoteLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TaskProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
End Class
