Partial Public NotInheritable Class DiscountVoucherForm
    Inherits DevExpress.XtraEditors.XtraForm


    Dim adapter As System.Data.SqlClient.SqlDataAdapter
    Dim table As System.Data.DataTable
    Dim cnSmartPro As System.Data.SqlClient.SqlConnection

    ''' <summary>
    ''' These Double fields start at 0 until code assigns them.
    ''' </summary>
    Dim TongChietKhauSauThue As Double, ChietKhauTheoBangTTin1 As Double, TiGiaCK As Double
    Dim TSGTGT As Double
    Dim TongChietKhauTruocThue As Double, TienHangSau As Double, TienHangTruocCK As Double

    ''' <summary>
    ''' With Just My Code enabled, the debugger treats this constructor as non-user code and steps
    ''' over it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent has created the controls, so any
        ' EditValueChanged raised while the designer sets initial values does not reach these
        ' handlers.
        AddHandler Me.Load, AddressOf DiscountVoucherForm_Load
        AddHandler _txt_TKNO.KeyDown, AddressOf _txt_TKNO_KeyDown
        AddHandler _txt_TKCO.KeyDown, AddressOf _txt_TKCO_KeyDown
        AddHandler Txt_TienHang.KeyDown, AddressOf Txt_TienHang_KeyDown
        AddHandler Txt_TienHang.Enter, AddressOf Txt_TienHang_Enter
        ' Each amount and rate field is wired for KeyDown, Enter and EditValueChanged. The
        ' designer declarations carry no Handles clauses, so these AddHandler calls are the only
        ' wiring.
        AddHandler Txt_TienHang.EditValueChanged, AddressOf Txt_TienHang_EditValueChanged
        AddHandler Txt_PTCK.KeyDown, AddressOf Txt_PTCK_KeyDown
        AddHandler Txt_PTCK.EditValueChanged, AddressOf Txt_PTCK_EditValueChanged
        AddHandler Txt_PTCK.Enter, AddressOf Txt_PTCK_Enter
        AddHandler Txt_TienChietKhau.KeyDown, AddressOf Txt_TienChietKhau_KeyDown
        AddHandler Txt_TienChietKhau.EditValueChanged, AddressOf Txt_TienChietKhau_EditValueChanged
        AddHandler Txt_TienChietKhau.Enter, AddressOf Txt_TienChietKhau_Enter
        AddHandler Txt_TS_GTGT.KeyDown, AddressOf Txt_TS_GTGT_KeyDown
        AddHandler Txt_TS_GTGT.EditValueChanged, AddressOf Txt_TS_GTGT_EditValueChanged
        AddHandler Txt_TS_GTGT.Enter, AddressOf Txt_TS_GTGT_Enter
        AddHandler Txt_TongTienThue.KeyDown, AddressOf Txt_TongTienThue_KeyDown
        AddHandler Txt_TongTienThue.Enter, AddressOf Txt_TongTienThue_Enter
        AddHandler Txt_TongTienThue.EditValueChanged, AddressOf Txt_TongTienThue_EditValueChanged
        AddHandler Txt_TongThanhToan.EditValueChanged, AddressOf Txt_TongThanhToan_EditValueChanged
        AddHandler Txt_TongThanhToan.Enter, AddressOf Txt_TongThanhToan_Enter
        AddHandler Txt_TongThanhToan.KeyDown, AddressOf Txt_TongThanhToan_KeyDown
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
        AddHandler _opt_TinhChietKhau.SelectedIndexChanged, AddressOf _opt_TinhChietKhau_SelectedIndexChanged
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler _txt_CoDienGiai.KeyDown, AddressOf _txt_CoDienGiai_KeyDown
        AddHandler Txt_TienHangSau.KeyDown, AddressOf Txt_TienHangSau_KeyDown
        AddHandler Txt_TienHangSau.EditValueChanged, AddressOf Txt_TienHangSau_EditValueChanged
        AddHandler Txt_TienHangSau.Enter, AddressOf Txt_TienHangSau_Enter
    End Sub


End Class
