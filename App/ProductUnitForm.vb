Imports System.Data.SqlClient

Partial Public NotInheritable Class ProductUnitForm
    Dim cn As SqlConnection
    Dim Da As SqlDataAdapter
    Dim Dt_Grid As DataTable
    Dim Dt_Grid_DMduaxuong As DataTable
    Dim flagGroup As Integer
    Dim Flag_disableEvent As Integer
    Dim mshh As String
    Dim msnh As String
    Dim tenhh As String
    Dim tennh As String
    Dim madm_me As String
    Dim madm_con As String
    Dim dinhmuc As Double

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler Me.FormClosing, AddressOf OnFormEvent
        AddHandler Me.Load, AddressOf OnKeyPressed
        ' These must stay after InitializeComponent, which creates the controls; adding a handler
        ' to one that is still Nothing throws. They are wired here rather than through Handles, so
        ' adding Handles for the same event would run the method twice.
        AddHandler txt_dinhmuc_1_sp.KeyDown, AddressOf OnButtonAction
        AddHandler txt_dinhmuc_1_sp.EditValueChanged, AddressOf OnFormEvent
        AddHandler NextButton.Click, AddressOf OnButtonAction
        AddHandler SaveButton.Click, AddressOf OnSaveAction
        AddHandler ExitButton.Click, AddressOf OnExitAction
        AddHandler UnitGrid.KeyDown, AddressOf OnSaveAction
        AddHandler DecimalPlacesEdit.KeyDown, AddressOf OnKeyPressed
        AddHandler ParentCodeLookUp.KeyDown, AddressOf OnExitAction
        AddHandler ChildCodeLookUp.KeyDown, AddressOf OnFormEvent
    End Sub

    ''' <summary>FormClosing: the connection closed; Enter in the child code: its name and unit; the quantity typed: kept.</summary>
    Private Sub OnFormEvent(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is FormClosingEventArgs Then
            If cn IsNot Nothing Then cn.Dispose()
        ElseIf TypeOf e Is KeyEventArgs Then
            If CType(e, KeyEventArgs).KeyCode = Keys.Enter Then ShowItem(ChildCodeLookUp, ChildNameEdit, ChildUnitCodeLabel)
            AccEnterTab(e)
        ElseIf Flag_disableEvent = 0 Then
            dinhmuc = VcNum(txt_dinhmuc_1_sp)
        End If
    End Sub

    ''' <summary>Load: the items in the lookups and the conversions in the grid; Enter in the decimal places moves on.</summary>
    Private Sub OnKeyPressed(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is KeyEventArgs Then AccEnterTab(e) : Return
        AccFill(ParentCodeLookUp, SqlMaterials)
        AccFill(ChildCodeLookUp, SqlMaterials)
        ShowRows()
    End Sub

    Private Sub ShowRows()
        Dt_Grid = CatTable(cn, Da, "SELECT q.Ma_vt_me, m.Ten_vt AS Ten_me, q.Ma_vt_con, c.Ten_vt AS Ten_con, q.He_so, q.So_le FROM Quy_doi_dvt q LEFT JOIN dmvt m ON m.Ma_vt = q.Ma_vt_me LEFT JOIN dmvt c ON c.Ma_vt = q.Ma_vt_con ORDER BY q.Ma_vt_me, q.Ma_vt_con")
        CatGrid(UnitGrid, Dt_Grid, "Ma_vt_me|Mã hàng mẹ", "Ten_me|Tên hàng mẹ", "Ma_vt_con|Mã hàng con", "Ten_con|Tên hàng con", "He_so|Số lượng con", "So_le|Số lẻ")
    End Sub

    ''' <summary>The item's name and unit beside its code.</summary>
    Private Sub ShowItem(ByVal lookup As DevExpress.XtraEditors.GridLookUpEdit, ByVal name As Control, ByVal unit As Control)
        Dim t = AccQuery("SELECT Ten_vt, Dvt FROM dmvt WHERE Ma_vt = @p0", {AccValue(lookup)})
        name.Text = If(t.Rows.Count = 0, "", Convert.ToString(t.Rows(0)(0)))
        unit.Text = If(t.Rows.Count = 0, "", Convert.ToString(t.Rows(0)(1)))
    End Sub

    ''' <summary>Enter in the quantity moves on; Next empties the child and quantity for the parent's next child.</summary>
    Private Sub OnButtonAction(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is KeyEventArgs Then AccEnterTab(e) : Return
        Flag_disableEvent = 1
        ChildCodeLookUp.EditValue = Nothing : ChildNameEdit.Text = "" : ChildUnitCodeLabel.Text = "" : txt_dinhmuc_1_sp.Text = ""
        Flag_disableEvent = 0
        dinhmuc = 0
        ChildCodeLookUp.Focus()
    End Sub

    ''' <summary>
    ''' Save: writes how many of the child one parent holds (Quy_doi_dvt); a parent or child not in the catalog, the same item twice,
    ''' or no quantity is refused. In the grid Enter brings a row back to be changed, Delete removes it.
    ''' </summary>
    Private Sub OnSaveAction(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is KeyEventArgs Then
            Dim r = Grid_ktdmcum_View.GetFocusedDataRow(), k = CType(e, KeyEventArgs).KeyCode
            If r Is Nothing Then Return
            If k = Keys.Enter Then
                ParentCodeLookUp.EditValue = r("Ma_vt_me") : ChildCodeLookUp.EditValue = r("Ma_vt_con")
                txt_dinhmuc_1_sp.Text = Convert.ToString(r("He_so")) : DecimalPlacesEdit.Text = Convert.ToString(r("So_le"))
                ShowItem(ParentCodeLookUp, ParentNameEdit, ParentUnitCodeLabel) : ShowItem(ChildCodeLookUp, ChildNameEdit, ChildUnitCodeLabel)
            ElseIf k = Keys.Delete AndAlso MsgBox("Xóa quy đổi " & r("Ma_vt_me") & " - " & r("Ma_vt_con") & "?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then
                AccExec("DELETE FROM Quy_doi_dvt WHERE Ma_vt_me = @p0 AND Ma_vt_con = @p1", r("Ma_vt_me"), r("Ma_vt_con"))
                ShowRows()
            End If
            Return
        End If
        madm_me = AccValue(ParentCodeLookUp) : madm_con = AccValue(ChildCodeLookUp) : dinhmuc = VcNum(txt_dinhmuc_1_sp)
        If Not CatHas("dmvt", "Ma_vt = @p0", madm_me) OrElse Not CatHas("dmvt", "Ma_vt = @p0", madm_con) OrElse madm_me = madm_con Then
            CatRefuse("Chưa chọn hàng mẹ và hàng con khác nhau.") : ParentCodeLookUp.Focus() : Return
        End If
        If dinhmuc <= 0 Then CatRefuse("Chưa nhập số lượng quy đổi.") : txt_dinhmuc_1_sp.Focus() : Return
        CatWrite("Quy_doi_dvt", 2, {"Ma_vt_me", "Ma_vt_con", "He_so", "So_le"}, {madm_me, madm_con, dinhmuc, CInt(VcNum(DecimalPlacesEdit))})
        ShowRows()
        OnButtonAction(sender, e)
    End Sub

    ''' <summary>Exit closes; Enter in the parent code shows its name and unit.</summary>
    Private Sub OnExitAction(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is KeyEventArgs Then
            If CType(e, KeyEventArgs).KeyCode = Keys.Enter Then ShowItem(ParentCodeLookUp, ParentNameEdit, ParentUnitCodeLabel)
            AccEnterTab(e)
        Else
            Close()
        End If
    End Sub
End Class
