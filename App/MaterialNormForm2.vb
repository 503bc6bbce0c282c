' Lets a user pick a month, a finished product received in that month and a material, then type a
' material norm per product unit; each Enter in the norm box appends one line to two in-memory
' tables. Form load resets state, builds both tables and fills a 36-month picker. Changing the
' month queries the database for that month's products, and entering an empty material lookup
' queries the materials with their units. The shared Lookup function fills a DataTable, binds it
' to a grid lookup editor and hands it back, so the form can later read names and units from the
' stored tables. The print button unlocks data entry, the list button shows the norm lines in the
' grid, and the print-all button passes the detailed table to an Excel export routine.
Imports System.Drawing.Drawing2D
Imports System.IO.File
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI

Public Class MaterialNormForm2

    Dim Con As SqlConnection
    ''' <summary>
    ''' Dta holds the detailed lines for export, Dtamt the bare norm lines shown in the grid, Dtama
    ''' the products of the chosen month and Dtamu the materials with their units.
    ''' </summary>
    Dim Dta, Dtamt, Dtama, Dtamu As DataTable

    Dim So_ma_thanhpham, So_ma_nguyenlieu As Integer
    Dim Dvt_thanhpham, Dvt_nguyenlieu, Thangdunghan, namhientai, Ngaydauthang, NgayCuoiThang As String

    Dim Lich_col_thanhpham, Lich_col_nguyenlieu, Lich_col_thangnam, Lich_col_dinhmuc As String
    ''' <summary>
    ''' TgDauThang and TgCuoiThang hold the chosen month's first and last day as dd/MM/yyyy text,
    ''' set whenever a valid month is selected.
    ''' </summary>
    Dim TgDauThang, TgCuoiThang, Tien_to_nguyenlieu As String

    Public Sub New()
        InitializeComponent()

        ' These handlers are wired here, before Load runs, so text changes made while the form
        ' loads (such as selecting the default month) already reach them.
        AddHandler ResultGrid.KeyDown, AddressOf ResultGrid_KeyDown
        AddHandler NormPerProductEdit.KeyDown, AddressOf NormPerProductEdit_KeyDown
        AddHandler NormPerProductEdit.EditValueChanged, AddressOf NormPerProductEdit_EditValueChanged
        AddHandler MonthComboBox.Enter, AddressOf MonthComboBox_Enter
        AddHandler MonthComboBox.KeyDown, AddressOf MonthComboBox_KeyDown
        AddHandler MonthComboBox.TextChanged, AddressOf MonthComboBox_TextChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProductNameEdit.KeyDown, AddressOf ProductNameEdit_KeyDown
        AddHandler MaterialNameEdit.KeyDown, AddressOf MaterialNameEdit_KeyDown
        AddHandler ProductCodeLookUp.TextChanged, AddressOf ProductCodeLookUp_TextChanged
        AddHandler ProductCodeLookUp.KeyDown, AddressOf ProductCodeLookUp_KeyDown
        AddHandler MaterialCodeLookUp.TextChanged, AddressOf MaterialCodeLookUp_TextChanged
        AddHandler MaterialCodeLookUp.KeyDown, AddressOf MaterialCodeLookUp_KeyDown
        AddHandler MaterialCodeLookUp.Enter, AddressOf MaterialCodeLookUp_Enter
        AddHandler PrintAllButton.Click, AddressOf PrintAllButton_Click
    End Sub

#Region "load mẫu"

    Private Sub tinhdinhmuc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        so_ma_thanhpham = 0
        So_ma_nguyenlieu = 0
        ' These String fields take the Integer 0 through implicit conversion and so hold the text
        ' "0".
        Dvt_thanhpham = 0
        Dvt_nguyenlieu = 0

        ngaydauthang = tungay
        Ngaycuoithang = denngay

        Con = Nothing
        Dta = Nothing
        Dtama = Nothing
        Dtamu = Nothing

        ' Controls are locked and cleared first, the tables are built next, and the month list is
        ' filled last, so a month change during loading finds the product table and lookups in
        ' place.
        Call Load_giatri_default()
        Call Create_Table_thanhpham()
        Call Creat_Table_nguyenlieu()
        Call load_cbo_loaigiay()
        Call load_cbo_thangnam()
    End Sub

#End Region

#Region "Sub cắt disable datasource"

    Private Sub Cbo_Ma_thanhpham_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductCodeLookUp.EditValueChanged
        Dim drv_cbo As DataRowView = Me.ProductCodeLookUpView.GetFocusedRow()
        If drv_cbo Is Nothing Then Return
        ' Ten_hang_hoa is the alias given in the month query, so the product lookup must be filled
        ' by MonthComboBox_TextChanged for this column to exist; with no focused row nothing
        ' changes.
        ProductNameEdit.Text = drv_cbo("Ten_hang_hoa")
    End Sub

    Private Sub Cbo_Ma_nguyenlieu_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaterialCodeLookUp.EditValueChanged
        Dim drv_bd As DataRowView = Me.MaterialCodeLookUpView.GetFocusedRow()
        If drv_bd Is Nothing Then Return
        ' Ten_nguyen_lieu comes from the alias in the material query run by
        ' MaterialCodeLookUp_Enter.
        MaterialNameEdit.Text = drv_bd("Ten_nguyen_lieu")
    End Sub

#End Region

#Region "Code custom"

    Private Sub load_cbo_loaigiay()
        Dim dta_thanhpham As DataTable
        Dim ban_dta_thanhpham As DataTable
    End Sub

    Private Sub load_cbo_thangnam()
        ' This builds 36 entries: months 1 to 12 of last year, followed by months
        ' 1 to 12 of this year and of next year.
        Dim months As New List(Of Month)

        Dim current_year As Integer = DateTime.Now.Year
        Dim Previus_year As Integer = current_year - 1
        Dim Next_year As Integer = current_year + 1

        months.Add(New Month(Previus_year, 1))
        months.Add(New Month(Previus_year, 2))
        months.Add(New Month(Previus_year, 3))
        months.Add(New Month(Previus_year, 4))
        months.Add(New Month(Previus_year, 5))
        months.Add(New Month(Previus_year, 6))
        months.Add(New Month(Previus_year, 7))
        months.Add(New Month(Previus_year, 8))
        months.Add(New Month(Previus_year, 9))
        months.Add(New Month(Previus_year, 10))
        months.Add(New Month(Previus_year, 11))
        months.Add(New Month(Previus_year, 12))

        months.Add(New Month(current_year, 1))
        months.Add(New Month(current_year, 2))
        months.Add(New Month(current_year, 3))
        months.Add(New Month(current_year, 4))
        months.Add(New Month(current_year, 5))
        months.Add(New Month(current_year, 6))
        months.Add(New Month(current_year, 7))
        months.Add(New Month(current_year, 8))
        months.Add(New Month(current_year, 9))
        months.Add(New Month(current_year, 10))
        months.Add(New Month(current_year, 11))
        months.Add(New Month(current_year, 12))

        months.Add(New Month(Next_year, 1))
        months.Add(New Month(Next_year, 2))
        months.Add(New Month(Next_year, 3))
        months.Add(New Month(Next_year, 4))
        months.Add(New Month(Next_year, 5))
        months.Add(New Month(Next_year, 6))
        months.Add(New Month(Next_year, 7))
        months.Add(New Month(Next_year, 8))
        months.Add(New Month(Next_year, 9))
        months.Add(New Month(Next_year, 10))
        months.Add(New Month(Next_year, 11))
        months.Add(New Month(Next_year, 12))


        ' The Month objects themselves are the items, so handlers can read year and month back
        ' from SelectedItem instead of parsing the MM/yyyy text.
        MonthComboBox.Properties.Items.AddRange(months)
        ' The current month of this year is the month shown when the form opens.
        MonthComboBox.SelectedIndex = 11 + DateTime.Now.Month

    End Sub

    Private Sub Create_Table_thanhpham()

        ' Column order matters: NormPerProductEdit_KeyDown adds rows by position as product code,
        ' product name, material code, material name, unit, quantity.
        Dta = New DataTable
        Dim column As DataColumn

        '-- thông tin để lên bảng kê tồn Dta
        column = New DataColumn
        column.DataType = Type.GetType("System.String")
        column.ColumnName = "Ma_thanh_pham"
        Dta.Columns.Add(column)

        column = New DataColumn
        column.DataType = Type.GetType("System.String")
        column.ColumnName = "Ten_thanh_pham"
        Dta.Columns.Add(column)

        column = New DataColumn
        column.DataType = Type.GetType("System.String")
        column.ColumnName = "Ma_nguyen_lieu"
        Dta.Columns.Add(column)

        column = New DataColumn
        column.DataType = Type.GetType("System.String")
        column.ColumnName = "Ten_nguyen_lieu"
        Dta.Columns.Add(column)

        column = New DataColumn
        column.DataType = Type.GetType("System.String")
        column.ColumnName = "Don_vi_tinh"
        Dta.Columns.Add(column)

        column = New DataColumn
        ' So_luong is Int32, so the entered quantity must be turned into an integer before a row
        ' is added.
        column.DataType = Type.GetType("System.Int32")
        column.ColumnName = "So_luong"
        Dta.Columns.Add(column)


    End Sub

    Private Sub Creat_Table_nguyenlieu()

        ' Dtamt rows are added by position as product code, material code, norm.
        Dtamt = New DataTable
        Dim column As DataColumn

        '-- thông tin để lên bảng kê tồn Dtamt
        column = New DataColumn
        column.DataType = Type.GetType("System.String")
        column.ColumnName = "Ma_thanh_pham"
        Dtamt.Columns.Add(column)

        column = New DataColumn
        column.DataType = Type.GetType("System.String")
        column.ColumnName = "Ma_nguyen_lieu"
        Dtamt.Columns.Add(column)

        ' The norm is kept as the text typed, not as a number; it is only checked with IsNumeric
        ' before it is stored.
        column = New DataColumn
        column.DataType = Type.GetType("System.String")
        column.ColumnName = "So_luong"
        Dtamt.Columns.Add(column)
    End Sub

    Private Sub Load_giatri_default()

        ' The grid stays hidden until the list button is used, and every entry control stays
        ' disabled until the print button unlocks them.
        ResultGrid.Visible = False
        ResultGrid.Enabled = False

        NormPerProductEdit.Enabled = False
        TxtLuongNhap.Enabled = False
        MonthComboBox.Enabled = False
        ProductCodeLookUp.Enabled = False
        ProductNameEdit.Enabled = False
        MaterialNameEdit.Enabled = False
        MaterialCodeLookUp.Enabled = False
        FinishedUnitLabel.Text = ""
        MaterialUnitLabel.Text = ""

        ProductCodeLookUp.EditValue = Nothing
        MaterialCodeLookUp.EditValue = Nothing

    End Sub

    Private Sub Cmd_List_from_bravalia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_List_from_bravalia.Click

        ' The grid shows Dtamt, the three-column norm lines, not the detailed Dta table used for
        ' export.
        ResultGrid.DataSource = Dtamt
        ResultGridView.BestFitColumns()

        Me.NormPerProductEdit.Enabled = False
        Me.TxtLuongNhap.Enabled = False
        Me.ExitButton.Enabled = True
        Me.MonthComboBox.Enabled = False
        Me.ProductCodeLookUp.Enabled = False
        Me.ProductNameEdit.Enabled = False
        Me.MaterialNameEdit.Enabled = False
        Me.MaterialCodeLookUp.Enabled = False

        ResultGrid.Visible = True
        ResultGrid.Enabled = True

    End Sub

#End Region

#Region "Xử lý Tính giá"

    Private Sub Cmd_Xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewButton.Click

        ' Clearing the data source empties the grid but leaves it visible if it was already shown.
        Me.ResultGrid.DataSource = Nothing


        Me.NormPerProductEdit.Enabled = False
        Me.TxtLuongNhap.Enabled = False
        Me.ExitButton.Enabled = True
        Me.MonthComboBox.Enabled = False
        Me.ProductCodeLookUp.Enabled = False
        Me.ProductNameEdit.Enabled = False
        Me.MaterialNameEdit.Enabled = False
        Me.MaterialCodeLookUp.Enabled = False

    End Sub

    Private Sub Cmd_in_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click


        Me.NormPerProductEdit.Enabled = True
        Me.ExitButton.Enabled = True
        Me.MonthComboBox.Enabled = True
        Me.TxtLuongNhap.Enabled = True
        Me.ProductCodeLookUp.Enabled = True
        Me.ProductNameEdit.Enabled = True
        Me.MaterialNameEdit.Enabled = True
        Me.MaterialCodeLookUp.Enabled = True

        ' Entry mode is one-way here: this handler turns off the print, view and list buttons
        ' while leaving only exit available among the buttons.
        Me.PrintButton.Enabled = False
        Me.ViewButton.Enabled = False
        Me.ExitButton.Enabled = True
        Me.Cmd_List_from_bravalia.Enabled = False

    End Sub

#End Region


#Region "Nhập định mức"

    ''' <summary>A month of the list: shown as MM/yyyy.</summary>
    Private Class Month
        Public ReadOnly Nam, Thang As Integer
        Public Sub New(ByVal nam As Integer, ByVal thang As Integer)
            Me.Nam = nam
            Me.Thang = thang
        End Sub
        Public Overrides Function ToString() As String
            ' Format with "00" pads the month, so year 2024 month 3 shows as "03/2024".
            Return Format(Thang, "00") & "/" & Nam
        End Function
    End Class

    Private Sub NextOnEnter(ByVal e As KeyEventArgs)
        ' Enter becomes a Tab keystroke, moving focus to the next control in tab order; the Enter
        ' key itself is not marked handled.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub ResultGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        NextOnEnter(e)
    End Sub

    Private Sub MonthComboBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        NextOnEnter(e)
    End Sub

    Private Sub ProductNameEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        NextOnEnter(e)
    End Sub

    Private Sub MaterialNameEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        NextOnEnter(e)
    End Sub

    Private Sub ProductCodeLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        NextOnEnter(e)
    End Sub

    Private Sub MaterialCodeLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        NextOnEnter(e)
    End Sub

    ''' <summary>The chosen month's first and last day, and the products received in it.</summary>
    Private Sub MonthComboBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' TryCast gives Nothing when the text typed does not match a list item, and the handler
        ' then keeps the previous period and product list.
        Dim m = TryCast(MonthComboBox.SelectedItem, Month)
        If m Is Nothing Then Return
        TgDauThang = Format(New Date(m.Nam, m.Thang, 1), "dd/MM/yyyy")
        ' The last day is the first of the next month minus one day: 02/2024 gives 01/03/2024
        ' minus one, so 29/02/2024; 12/2024 gives 01/01/2025 minus one, so 31/12/2024.
        TgCuoiThang = Format(New Date(m.Nam, m.Thang, 1).AddMonths(1).AddDays(-1), "dd/MM/yyyy")
        StageLabel.Text = TgDauThang & " - " & TgCuoiThang
        ' Grouping by mahang with MAX(tenhang) yields one row per product code even if its
        ' receipts carry differing names.
        Dtama = Lookup("SELECT mahang AS Ma_hang_hoa, MAX(tenhang) AS Ten_hang_hoa FROM v_dsthanhpham1" &
                       " WHERE YEAR(ngayNK) = @nam AND MONTH(ngayNK) = @thang GROUP BY mahang ORDER BY mahang", ProductCodeLookUp, "Ma_hang_hoa", m)
    End Sub

    Private Sub MonthComboBox_Enter(ByVal sender As Object, ByVal e As EventArgs)
        MonthComboBox.SelectAll()
    End Sub

    ''' <summary>The materials, read again each time their lookup is entered.</summary>
    Private Sub MaterialCodeLookUp_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' A material that is still selected is not reloaded; after a line is written the material
        ' is cleared, so the next visit reloads the list.
        If MaterialCodeLookUp.EditValue IsNot Nothing Then Return
        Dtamu = Lookup("SELECT Ma_vt, ten_nguyenlieu AS Ten_nguyen_lieu, dvt AS Dvt FROM timnguyenlieu ORDER BY Ma_vt", MaterialCodeLookUp, "Ma_vt", Nothing)
    End Sub

    Private Function Lookup(ByVal sql As String, ByVal lookupEdit As DevExpress.XtraEditors.GridLookUpEdit, ByVal valueMember As String, ByVal m As Month) As DataTable
        Dim t As New DataTable
        ' Fill opens and closes the connection itself when it is closed; parameters are added only
        ' for the month query, since the material query has none.
        Using da As New SqlDataAdapter(sql, SqlConn)
            If m IsNot Nothing Then
                da.SelectCommand.Parameters.AddWithValue("@nam", m.Nam)
                da.SelectCommand.Parameters.AddWithValue("@thang", m.Thang)
            End If
            da.Fill(t)
        End Using
        lookupEdit.Properties.ValueMember = valueMember
        ' Value and display member are the same code column, so the editor shows the code while
        ' the name is copied into its own edit by the EditValueChanged handlers.
        lookupEdit.Properties.DisplayMember = valueMember
        lookupEdit.Properties.DataSource = t
        Return t
    End Function

    ''' <summary>A code cleared leaves no name behind.</summary>
    Private Sub ProductCodeLookUp_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If ProductCodeLookUp.Text = "" Then ProductNameEdit.Text = ""
    End Sub

    Private Sub MaterialCodeLookUp_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If MaterialCodeLookUp.Text = "" Then MaterialNameEdit.Text = ""
        ' The unit label is refreshed on every text change, so clearing the material also blanks
        ' the unit.
        MaterialUnitLabel.Text = MaterialUnit()
    End Sub

    Private Function MaterialUnit() As String
        ' With no material table or no selection the empty array yields ""; otherwise single
        ' quotes are doubled for the DataTable filter literal, so code O'B is matched as 'O''B'.
        Dim r() As DataRow = If(Dtamu Is Nothing OrElse MaterialCodeLookUp.EditValue Is Nothing, {}, Dtamu.Select("Ma_vt = '" & MaterialCodeLookUp.EditValue.ToString().Replace("'", "''") & "'"))
        ' Only the first matching row's Dvt is used when a code appears more than once.
        Return If(r.Length > 0, r(0)("Dvt").ToString(), "")
    End Function

    ''' <summary>The norm reads as material units per product unit.</summary>
    Private Sub NormPerProductEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Non-numeric text blanks the caption; "2.5" with Dvt_nguyenlieu "kg" shows "2.5 kg / 1
        ' SP", where Dvt_nguyenlieu is the unit last stored by a written line.
        Caption9Label.Text = If(IsNumeric(NormPerProductEdit.Text), NormPerProductEdit.Text & " " & Dvt_nguyenlieu & " / 1 SP", "")
    End Sub

    ''' <summary>
    ''' Enter writes the norm line (product, material, norm) into the list and the product line with
    ''' the quantity entered, then goes back to the material for the next line.
    ''' </summary>
    Private Sub NormPerProductEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Return
        ' A line is written only with a product, a material and a numeric norm; anything else
        ' leaves the fields untouched.
        If ProductCodeLookUp.EditValue Is Nothing OrElse MaterialCodeLookUp.EditValue Is Nothing OrElse Not IsNumeric(NormPerProductEdit.Text) Then Return
        Dvt_nguyenlieu = MaterialUnit()
        ' Nothing checks for an existing product and material pair, so the same pair entered twice
        ' makes two lines in both tables.
        Dtamt.Rows.Add(ProductCodeLookUp.EditValue, MaterialCodeLookUp.EditValue, NormPerProductEdit.Text)
        ' Val reads the leading number and gives 0 for blank or non-numeric text, then CInt rounds
        ' to even: "12abc" becomes 12 and "2.5" becomes 2.
        Dta.Rows.Add(ProductCodeLookUp.EditValue, ProductNameEdit.Text, MaterialCodeLookUp.EditValue, MaterialNameEdit.Text, Dvt_nguyenlieu, CInt(Val(TxtLuongNhap.Text)))
        So_ma_nguyenlieu += 1
        NormPerProductEdit.Text = ""
        ' The product stays selected so several materials can be entered for it; clearing the
        ' material fires its TextChanged handler, which blanks the name and unit.
        MaterialCodeLookUp.EditValue = Nothing
        MaterialCodeLookUp.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>Every norm line entered, to Excel.</summary>
    Private Sub PrintAllButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim xl As Microsoft.Office.Interop.Excel.Application = Nothing
        ' The table name is set just before the table is handed to the export routine.
        Dta.TableName = "Dinh_muc_nguyen_lieu"
        ' The row count passed is one more than the data lines, so three lines give 4, with six
        ' columns.
        Sd_xls_with_format_through_datatable(xl, Dta, Dta.Rows.Count + 1, Dta.Columns.Count, 1)
    End Sub

#End Region

End Class
