' Edits the bank name and account of two units from the dmdtpn catalog: a paying unit and a
' receiving unit. Load reads the catalog into dbTable and binds both combos to it. Enter in a
' combo, or focus reaching Save, copies that unit's name, bank and account into its three boxes.
' Save checks both codes against dbTable, writes each filled side with one UPDATE, and then
' rereads the catalog.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid

Partial Public NotInheritable Class BankAccountForm
    Inherits Form

    ''' <summary>
    ''' These fields are shared by the load, the lookups and the reread after Save; the connection
    ''' is disposed when the form closes.
    ''' </summary>
    Dim dbAdapter As SqlDataAdapter
    Dim dbTable As DataTable
    Dim dbConnection As SqlConnection

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Load, FormClosed and the paying combo's KeyDown share one handler, which tells them
        ' apart by the type of their event args.
        AddHandler FormClosed, AddressOf HandleFormEvent
        AddHandler Load, AddressOf HandleFormEvent
        AddHandler UnitCodeCombo.KeyDown, AddressOf HandleFormEvent
        AddHandler UnitCodeNtCombo.KeyDown, AddressOf HandleUnitCodeNt
        ' Click handlers run in the order they are added, so the UPDATEs finish before
        ' HandleUnitNameNt rereads the catalog. The reread still runs when the save was refused.
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler SaveButton.Click, AddressOf HandleUnitNameNt
        AddHandler SaveButton.Enter, AddressOf HandleUnitCodeNt
        AddHandler UnitNameTextBox.KeyDown, AddressOf UnitNameTextBox_KeyDown
        AddHandler TxtTenNHNO.KeyDown, AddressOf TxtTenNHNO_KeyDown
        AddHandler BankAccountTextBox.KeyDown, AddressOf BankAccountTextBox_KeyDown
        AddHandler UnitNameNtTextBox.KeyDown, AddressOf HandleUnitNameNt
        AddHandler BankNameCoTextBox.KeyDown, AddressOf BankNameCoTextBox_KeyDown
        AddHandler TxtTKNHCO.KeyDown, AddressOf TxtTKNHCO_KeyDown
    End Sub

    ''' <summary>Load: the units (debt partners) with their banks; FormClosed: the connection closed; Enter in the paying unit shows its bank.</summary>
    Private Sub HandleFormEvent(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is FormClosedEventArgs Then
            If dbConnection IsNot Nothing Then dbConnection.Dispose()
        ElseIf TypeOf e Is KeyEventArgs Then
            ' Every key is passed on to AccEnterTab; only Enter first fills the paying unit's
            ' boxes.
            If CType(e, KeyEventArgs).KeyCode = Keys.Enter Then ShowUnit(UnitCodeCombo, UnitNameTextBox, TxtTenNHNO, BankAccountTextBox)
            AccEnterTab(e)
        Else
            dbTable = CatTable(dbConnection, dbAdapter, "SELECT Ma_dtpn, Ten_dtpn, Ten_nh, So_tk_nh FROM dmdtpn ORDER BY Ma_dtpn")
            For Each c In {UnitCodeCombo, UnitCodeNtCombo}
                ' Each combo gets its own DataView over the one table, and DataSource is cleared
                ' before the members change.
                c.DataSource = Nothing : c.ValueMember = "Ma_dtpn" : c.DisplayMember = "Ma_dtpn" : c.DataSource = New DataView(dbTable)
            Next
        End If
    End Sub

    ''' <summary>The unit's name, bank and account, as the units' table holds them.</summary>
    Private Sub ShowUnit(ByVal combo As UltraCombo, ByVal name As Control, ByVal bank As Control, ByVal account As Control)
        Dim r = UnitRow(combo.Text.Trim())
        If r Is Nothing Then Return
        name.Text = Convert.ToString(r("Ten_dtpn")) : bank.Text = Convert.ToString(r("Ten_nh")) : account.Text = Convert.ToString(r("So_tk_nh"))
    End Sub

    Private Function UnitRow(ByVal code As String) As DataRow
        ' Returns the first row whose code matches when case is ignored, so "a01" finds "A01";
        ' returns Nothing when no row matches.
        Return dbTable.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) String.Equals(CStr(r("Ma_dtpn")), code, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>Enter in the receiving unit, or the focus reaching Save while its name, bank and account are empty, shows the receiving unit's bank.</summary>
    Private Sub HandleUnitCodeNt(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is KeyEventArgs AndAlso CType(e, KeyEventArgs).KeyCode <> Keys.Enter Then Return
        ' A key that reaches here is always Enter. Focus reaching Save fills the boxes only when
        ' name, bank and account are all empty, so anything typed there is kept.
        If TypeOf e Is KeyEventArgs OrElse UnitNameNtTextBox.Text & BankNameCoTextBox.Text & TxtTKNHCO.Text = "" Then ShowUnit(UnitCodeNtCombo, UnitNameNtTextBox, BankNameCoTextBox, TxtTKNHCO)
        ' Focus events carry no key args, so one with Keys.None is passed instead.
        AccEnterTab(If(TryCast(e, KeyEventArgs), New KeyEventArgs(Keys.None)))
    End Sub

    ''' <summary>Writes each unit's bank name and account (dmdtpn); no paying unit, or a unit not in the catalog, is refused.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim sides = {({UnitCodeCombo.Text.Trim(), TxtTenNHNO.Text.Trim(), BankAccountTextBox.Text.Trim()}), ({UnitCodeNtCombo.Text.Trim(), BankNameCoTextBox.Text.Trim(), TxtTKNHCO.Text.Trim()})}
        ' Finds the first non-empty code missing from dbTable, checking the payer before the
        ' receiver; Nothing if both codes are known or blank.
        Dim unknown = sides.Where(Function(s) s(0) <> "" AndAlso UnitRow(s(0)) Is Nothing).Select(Function(s) s(0)).FirstOrDefault()
        ' The paying code is required and the receiving code is optional. For example, with payer
        ' A01 known and receiver Z9 unknown, the message names Z9 and nothing is written.
        If sides(0)(0) = "" OrElse unknown IsNot Nothing Then
            CatRefuse(If(unknown Is Nothing, "Chưa chọn đơn vị trả tiền.", "Đơn vị " & unknown & " chưa có trong danh mục."))
            UnitCodeCombo.Focus()
            Return
        End If
        For Each s In sides.Where(Function(x) x(0) <> "")
            ' Only the bank name and account are written, with @p0..@p2 bound to code, bank and
            ' account. When both sides have the same code, that row is updated twice and the
            ' receiver's values stay.
            AccExec("UPDATE dmdtpn SET Ten_nh = @p1, So_tk_nh = @p2 WHERE Ma_dtpn = @p0", s(0), s(1), s(2))
        Next
    End Sub

    ''' <summary>After a save the units are read again; Enter in the receiving unit's name moves on.</summary>
    Private Sub HandleUnitNameNt(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is KeyEventArgs Then AccEnterTab(e) Else dbTable = CatTable(dbConnection, dbAdapter, dbAdapter.SelectCommand.CommandText)
    End Sub

    Private Sub UnitNameTextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtTenNHNO_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub BankAccountTextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub BankNameCoTextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtTKNHCO_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
End Class
