''' <summary>What the report dialogs (ReportPrintForm9) read about the program, the login and their source form.</summary>
Public Module UiReport
    ''' <summary>The print templates' object of the report dialogs; none is loaded.</summary>
    Public objmauins As Object

    Public Sub _focus(ByVal f As Form)
        If f IsNot Nothing AndAlso f.Visible Then f.Activate()
    End Sub

    ''' <summary>A shared catalog may be used unless the setting of that name (HT_ThietLap) is "0".</summary>
    Public Function danhmuc_chung_forvungmien_access_allow_or_not(ByVal templates As Object, ByVal key As String) As Boolean
        Return FGetSetting(SqlConn, key) <> "0"
    End Function

    ''' <summary>
    ''' The filter, sort and grouping scripts for a source grid's fields (";"-separated), where ";#@n#!;"
    ''' stands for the n-th field's value: no filter, the first field's order, no grouping.
    ''' </summary>
    Public Function gom_nhom_script(ByVal fields As String, ByVal columnTypes As String) As String()
        Return {"", "[" & fields.Split(";"c)(0) & "]", ""}
    End Function

    ''' <summary>The filter a dialog's choices make, in DataView syntax: each combo with a value on its value column.</summary>
    Public Function get_dieu_kien_loc_dữ_liệu_form(ByVal f As Form) As String
        Dim where As String = " and 1=1"
        For Each c In f.Controls.Cast(Of Control)().SelectMany(Function(x) x.Controls.Cast(Of Control)().Concat({x})).OfType(Of Infragistics.Win.UltraWinGrid.UltraCombo)()
            If c.Value IsNot Nothing AndAlso c.Value.ToString() <> "" AndAlso c.ValueMember <> "" Then where &= " and [" & c.ValueMember & "] = '" & c.Value.ToString().Replace("'", "''") & "'"
        Next
        Return where
    End Function
End Module

''' <summary>The login's data: page_id names the user's restricted page (17: no own filter); 0 for every user here.</summary>
Public NotInheritable Class get_data_dang_nhap
    Public Shared ReadOnly Property table As DataTable
        Get
            Dim t As New DataTable
            t.Columns.Add("page_id", GetType(Integer))
            t.Rows.Add(0)
            Return t
        End Get
    End Property
End Class

''' <summary>The program's language texts and its company folders.</summary>
Public NotInheritable Class fr
    ''' <summary>A text by its key: the setting of that name (HT_ThietLap), "" when none.</summary>
    Public Shared Function GetLanguage(ByVal key As String) As String
        Return FGetSetting(SqlConn, key)
    End Function

    Public NotInheritable Class ICP
        ''' <summary>The company's folder: the database's own under the user's application data.</summary>
        Public Shared ReadOnly Property LinkpathCongty As String
            Get
                Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "App", G.NameDtbHienHanh)
            End Get
        End Property
    End Class
End Class

''' <summary>
''' The source grid that ReportPrintForm9 filters (loadform's our_grid) for the contract ledger: the
''' voucher lines that carry a contract in the dialog's period (cls), read again as the dialog sets
''' its filter (" and [column] = 'value'" ...) and its order.
''' </summary>
Public Class ReportGrid
    Inherits DataGridView
    Private _filter As String = "", _sort As String = ""
    Public Property GroupByString As String = ""

    Public Property RowFilter As String
        Get
            Return _filter
        End Get
        Set(ByVal value As String)
            _filter = value : Reload()
        End Set
    End Property

    Public Property SortString As String
        Get
            Return _sort
        End Get
        Set(ByVal value As String)
            _sort = value : Reload()
        End Set
    End Property

    Private Sub Reload()
        Dim t As New DataTable
        Using cmd As New SqlClient.SqlCommand("SELECT * FROM (SELECT ngay_ct AS Ngay_ct, so_ct AS So_ct, so_hop_dong AS So_hop_dong, ma_kh AS Ma_kh, tk_no AS ma_tk, tk_co AS TK_Co, so_tien AS So_tien, dien_giai AS Dien_giai FROM Ct " &
                                              "WHERE so_hop_dong IS NOT NULL AND ngay_ct >= @p0 AND ngay_ct < @p1) r WHERE 1=1" & _filter & If(_sort = "", "", " ORDER BY " & _sort), SqlConn)
            cmd.Parameters.AddWithValue("@p0", New Date(cls.tu_nam, cls.tu_thang, cls.tu_ngay))
            cmd.Parameters.AddWithValue("@p1", New Date(cls.den_nam, cls.den_thang, cls.den_ngay).AddDays(1))
            Call New SqlClient.SqlDataAdapter(cmd).Fill(t)
        End Using
        DataSource = t
    End Sub
End Class
