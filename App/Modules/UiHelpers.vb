Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>Helpers the forms share for their grids, lists, keys and the busy cursor.</summary>
Public Module UiHelpers
    ''' <summary>Font size and text color of a grid view's rows; the group-panel and new-row texts have no place in the grid stand-in.</summary>
    Public Sub Theme_Grid(ByVal view As GridView, ByVal fontSize As Single, Optional ByVal groupPanelText As String = "", Optional ByVal newItemRowText As String = "", Optional ByVal foreColor As Color = Nothing)
        Dim g As GridControl = view.GridControl
        If g Is Nothing Then Return
        g.DefaultCellStyle.Font = New Font(g.Font.FontFamily, fontSize)
        If Not foreColor.IsEmpty Then g.DefaultCellStyle.ForeColor = foreColor
    End Sub

    ''' <summary>A column for a view laid out in code; width -1 keeps the default, a filter value keeps the rows whose field starts with it.</summary>
    Public Function GridOnlyColumn(ByVal fieldName As String, ByVal caption As String, ByVal visibleIndex As Integer, ByVal width As Integer, Optional ByVal fixedLeft As Boolean = False, Optional ByVal filtered As Boolean = False, Optional ByVal filterValue As String = "") As GridColumn
        Dim c As New GridColumn With {.FieldName = fieldName, .Caption = caption, .VisibleIndex = visibleIndex}
        If width > 0 Then c.Width = width
        If filtered AndAlso filterValue <> "" Then c.FilterInfo = New ColumnFilterInfo("[" & fieldName & "] like '" & filterValue.Replace("'", "''") & "%'")
        Return c
    End Function

    ''' <summary>Fills a combo with the distinct value/display pairs of a catalog table, ordered by value.</summary>
    Public Sub Load_Combo(ByVal combo As ComboBox, ByVal valueMember As String, ByVal displayMember As String, ByVal table As String)
        Dim cols As String = "[" & valueMember & "]" & If(String.Equals(valueMember, displayMember, StringComparison.OrdinalIgnoreCase), "", ", [" & displayMember & "]")
        Dim t As New DataTable
        Using da As New SqlDataAdapter("SELECT DISTINCT " & cols & " FROM [" & table & "] ORDER BY [" & valueMember & "]", SqlConn)
            da.Fill(t)
        End Using
        combo.DataSource = Nothing
        combo.DisplayMember = displayMember
        combo.ValueMember = valueMember
        combo.DataSource = t
    End Sub

    ''' <summary>Months 1 to 12, the current one chosen.</summary>
    Public Sub Load_Cbo_Thang(ByVal combo As ComboBox)
        combo.Items.Clear()
        For m As Integer = 1 To 12
            combo.Items.Add(m)
        Next
        combo.SelectedIndex = Today.Month - 1
    End Sub

    ''' <summary>A form's keys: Enter moves to the next field, Escape closes the form.</summary>
    Public Sub Key_F(ByVal frm As Form, ByVal e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Escape
                frm.Close()
        End Select
    End Sub

    Public Sub Progress_On()
        Application.UseWaitCursor = True
        Cursor.Current = Cursors.WaitCursor
    End Sub

    Public Sub Progress_Off()
        Application.UseWaitCursor = False
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>Clears the search filter of the grid view of that name on the open forms, so that every row of it shows.</summary>
    Public Sub Timkiem_View(ByVal viewName As String)
        For Each g As GridControl In OpenGrids()
            If g.MainView.Name = viewName Then CType(g.MainView, GridView).ActiveFilter.Clear()
        Next
    End Sub

    ''' <summary>Runs the query into the grid of that name (on the open forms, else a new one) and hands back its view.</summary>
    Public Sub fill_to_Grid_vw(ByVal sql As String, ByRef view As GridView, ByVal gridName As String)
        Dim t As New DataTable
        Using da As New SqlDataAdapter(sql, SqlConn)
            da.Fill(t)
        End Using
        Dim g As GridControl = OpenGrids().FirstOrDefault(Function(x) x.Name = gridName)
        If g Is Nothing AndAlso Not FilledGrids.TryGetValue(gridName, g) Then g = New GridControl With {.Name = gridName}
        FilledGrids(gridName) = g
        g.DataSource = t
        view = CType(g.MainView, GridView)
    End Sub

    ''' <summary>A field of every record of a recordset into a text box, joined by the separator (a comma when none is given); no records leave the box as it is.</summary>
    Public Sub nf_Ren_Dong_Grid_Text_Edit(ByVal edit As DevExpress.XtraEditors.TextEdit, ByVal rs As ADODB.Recordset, ByVal field As String, ByVal separator As String)
        Dim values As New List(Of String)
        If rs.RecordCount > 0 Then rs.MoveFirst()
        Do While Not rs.EOF
            values.Add(Convert.ToString(rs.Fields(field).Value))
            rs.MoveNext()
        Loop
        If values.Count > 0 Then edit.EditValue = String.Join(If(separator = "", ",", separator), values)
    End Sub

    ''' <summary>The grids fill_to_Grid_vw filled last, by name (those on no form included).</summary>
    Friend ReadOnly FilledGrids As New Dictionary(Of String, GridControl)

    Private Function OpenGrids() As List(Of GridControl)
        Dim found As New List(Of GridControl)
        Dim walk As Action(Of Control) = Sub(c)
                                             If TypeOf c Is GridControl Then found.Add(CType(c, GridControl))
                                             For Each x As Control In c.Controls
                                                 walk(x)
                                             Next
                                         End Sub
        For Each f As Form In Application.OpenForms
            walk(f)
        Next
        Return found
    End Function
End Module

''' <summary>Lookups and recordsets filled from a query.</summary>
Public NotInheritable Class ft
    ''' <summary>The query's rows in the combo: the first column is the value and what it shows; a query the server refuses leaves it empty.</summary>
    Public Shared Sub Lookup(ByVal combo As ComboBox, ByVal sql As String)
        Dim t As New DataTable
        Try
            Using da As New SqlDataAdapter(sql, SqlConn)
                da.Fill(t)
            End Using
        Catch ex As SqlException
            combo.DataSource = Nothing : combo.Text = ""
            Return
        End Try
        combo.DataSource = Nothing : combo.Text = ""
        combo.DisplayMember = t.Columns(0).ColumnName
        combo.ValueMember = t.Columns(0).ColumnName
        combo.DataSource = t
    End Sub

    ''' <summary>The query's rows as a recordset on the caller's connection; Nothing for no query.</summary>
    Public Shared Function get_RecordSet(ByVal sql As String, ByVal cn As SqlConnection) As ADODB.Recordset
        If String.IsNullOrEmpty(sql) Then Return Nothing
        Dim ado As New ADODB.Connection()
        ado.Open("Provider=SQLOLEDB;" & cn.ConnectionString)
        Dim rs As New ADODB.Recordset()
        rs.Open(sql, ado)
        ado.Close()
        Return rs
    End Function
End Class

''' <summary>The choices of a print dialog's option groups, chosen as it opens.</summary>
Public NotInheritable Class Ham
    ''' <summary>The report language: the first option for Vietnamese, the second for any other.</summary>
    Public Shared Sub Get_Mau_Bao_Cao(ByVal opt As DevExpress.XtraEditors.RadioGroup)
        opt.SelectedIndex = If(gNgonNgu = "VI-TNAM", 0, Math.Min(1, opt.Properties.Items.Count - 1))
    End Sub

    Public Shared Sub Get_Mau_In(ByVal opt As DevExpress.XtraEditors.RadioGroup)
        If opt.SelectedIndex < 0 Then opt.SelectedIndex = 0
    End Sub

    Public Shared Sub Get_Kieu_Mot_Nhieu(ByVal opt As DevExpress.XtraEditors.RadioGroup)
        If opt.SelectedIndex < 0 Then opt.SelectedIndex = 0
    End Sub
End Class

Public NotInheritable Class Tool
    ''' <summary>The n-th (from 1) piece of s between the separators; "" past the last.</summary>
    Public Shared Function Prpstring(ByVal s As String, ByVal n As Integer, ByVal separator As String) As String
        Dim parts() As String = Split(s, separator)
        Return If(n >= 1 AndAlso n <= parts.Length, parts(n - 1), "")
    End Function
End Class

''' <summary>Images the program draws for itself.</summary>
Public NotInheritable Class Graphics_Paint
    Public Shared ReadOnly Property CloseButton_16x16 As Image
        Get
            Dim b As New Bitmap(16, 16)
            Using g As Graphics = Graphics.FromImage(b), p As New Pen(Color.Firebrick, 2)
                g.DrawLine(p, 3, 3, 12, 12)
                g.DrawLine(p, 12, 3, 3, 12)
            End Using
            Return b
        End Get
    End Property
End Class

Namespace DM
    ''' <summary>The lookups of the catalogs (customers, units, accounts...).</summary>
    Public NotInheritable Class ccBase
        ''' <summary>A catalog lookup's popup view: read-only columns at their own widths.</summary>
        Public Shared Sub SetDataBindingKhachHang(ByVal view As GridView)
            view.OptionsBehavior.Editable = False
            view.OptionsView.ColumnAutoWidth = False
        End Sub

        Public Shared Sub SetDataBindingThcp(ByVal view As GridView)
            SetDataBindingKhachHang(view)
        End Sub

        ''' <summary>Fills a lookup with a catalog table (from any thread): value and shown text by column number, hidden columns, popup width.</summary>
        Public Shared Sub ccCreateTableLookup(ByVal table As String, ByVal lookup As DevExpress.XtraEditors.GridLookUpEdit, ByVal hidden() As String, ByVal shown() As String, ByVal valueColumn As Integer, ByVal displayColumn As Integer, ByVal width As Integer)
            Dim t As New DataTable
            Using cn As SqlConnection = NewConnection(), da As New SqlDataAdapter("SELECT * FROM [" & table & "]", cn)
                da.Fill(t)
            End Using
            Dim bind As Action = Sub()
                                     lookup.Properties.View.Columns.Clear()
                                     lookup.Properties.ValueMember = t.Columns(valueColumn).ColumnName
                                     lookup.Properties.DisplayMember = t.Columns(displayColumn).ColumnName
                                     lookup.Properties.DataSource = t
                                     For Each c As GridColumn In lookup.Properties.View.Columns
                                         c.Visible = Not hidden.Contains(c.FieldName) AndAlso (shown.Length = 0 OrElse shown.Contains(c.FieldName) OrElse c.FieldName = lookup.Properties.ValueMember)
                                     Next
                                     lookup.DropDownWidth = width
                                 End Sub
            If lookup.InvokeRequired Then lookup.Invoke(bind) Else bind()
        End Sub
    End Class
End Namespace

''' <summary>Keys and dates of the month-processing forms.</summary>
Public Module UiPeriod
    ''' <summary>Enter in a list moves to the next field.</summary>
    Public Sub gbXuLyKeyDown_CBoList(ByVal combo As ComboBox, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>Enter in a text box moves to the next field.</summary>
    Public Sub gbXuLyKeyDown_TextEdit(ByVal edit As TextBox, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>The first and last day of the month a combo shows as yyyyMM.</summary>
    Public Sub capnhatdate(ByVal fromEdit As DevExpress.XtraEditors.TextEdit, ByVal toEdit As DevExpress.XtraEditors.TextEdit, ByVal monthCombo As ComboBox)
        Dim first As New Date(CInt(monthCombo.Text.Substring(0, 4)), CInt(monthCombo.Text.Substring(4, 2)), 1)
        fromEdit.EditValue = first
        toEdit.EditValue = first.AddMonths(1).AddDays(-1)
    End Sub

    ''' <summary>Every account of the chart, comma-separated.</summary>
    Public ReadOnly Property Chuoi_tat_ca_Tai_khoan As String
        Get
            Using da As New SqlDataAdapter("SELECT Tk FROM dmtk ORDER BY Tk", SqlConn)
                Dim t As New DataTable
                da.Fill(t)
                Return String.Join(",", t.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
            End Using
        End Get
    End Property
End Module
