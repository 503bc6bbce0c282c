<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtuPcTuListForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Grid_Ctu_Pc_Tu As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_Ctu_Pc_Tu_View As DevExpress.XtraGrid.Views.Grid.GridView
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Grid_Ctu_Pc_Tu = New DevExpress.XtraGrid.GridControl()
        Grid_Ctu_Pc_Tu_View = New DevExpress.XtraGrid.Views.Grid.GridView()
        SuspendLayout()
        Grid_Ctu_Pc_Tu.Dock = DockStyle.Fill
        Grid_Ctu_Pc_Tu.MainView = Grid_Ctu_Pc_Tu_View
        Grid_Ctu_Pc_Tu_View.OptionsBehavior.Editable = False
        Grid_Ctu_Pc_Tu_View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridOnlyColumn("ngay_ct", "Ngày CT", 0, 80), GridOnlyColumn("so_ct", "Số CT", 1, 80),
            GridOnlyColumn("dien_giai", "Diễn giải", 2, 240), GridOnlyColumn("tk_no", "TK nợ", 3, 60), GridOnlyColumn("ma_dtpn_no", "Người tạm ứng", 4, 100),
            GridOnlyColumn("tk_co", "TK có", 5, 60), GridOnlyColumn("so_tien", "Số tiền", 6, 100)})
        ClientSize = New Size(760, 420)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Chứng từ phiếu chi tạm ứng"
        Controls.Add(Grid_Ctu_Pc_Tu)
        Name = "CtuPcTuListForm"
        ResumeLayout(False)
    End Sub

End Class
