Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.IO
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Imports an outside data file into a table and builds a coded answer list, one row per Ma_BN with
''' one column per selected question, for export to a spreadsheet.
''' </summary>
Public NotInheritable Class ImportForm
    Dim strDATAFILE As String
    Dim strDataFile_new As String
    Dim Mahoa1 As String
    Dim Mahoa As String
    Dim MathamSo As String

    Dim strBangCheDo3 As String
    Dim Con As SqlConnection
    Dim fileRefused As Boolean

    Public Sub New()
        InitializeComponent()
        ' Handlers for these controls are attached here, after InitializeComponent has created
        ' them, because they have no Handles clause.
        AddHandler BrowsePathButton.Click, AddressOf BrowsePathButton_Click
        AddHandler AppendTypeOption.SelectedIndexChanged, AddressOf AppendTypeOption_SelectedIndexChanged
        AddHandler TargetListBox.KeyDown, AddressOf TargetListBox_KeyDown
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub

#Region "Pjc"

#Region " Section_Form "
#Region " -------------------------------------------------------------- Sub Create_Form "

    Private Sub Create_Form()

    End Sub
#End Region

#Region " -------------------------------------------------------------- Sub Add_RowFirstGrid "

#End Region

#Region " -------------------------------------------------------------- Sub Init_Frm_Grid "

#End Region
#End Region

#Region " Section_Event_Form "
#Region " -------------------------------------------------------------- Sub Form_SizeChanged "

    Private Sub Form_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region " -------------------------------------------------------------- Sub Form_PreviewKeyDown "

#End Region

#Region " -------------------------------------------------------------- Sub Form_FormClosing "

    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Con IsNot Nothing Then Con.Dispose()

    End Sub
#End Region

#Region " -------------------------------------------------------------- Sub Form_Load "

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        strLastDirectory = System.IO.Directory.GetCurrentDirectory
        Txttendatabase.Text = ConnectionStrings.DatabaseName : TableNameTextBox.Text = "_OTHER_CATEGORIES"
        Con = NewConnection(Txttendatabase.Text)
        LoadQuestions()

    End Sub
#End Region

#Region " -------------------------------------------------------------- Opt_Typedata_Selected_Changed  "

    Private Sub Opt1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileTypeOption.SelectedIndexChanged

    End Sub

#End Region

#End Region

#Region " Section_Process_Work "

#Region " ------------------------------------------------------------------------Press_PreviewKey_Grid1----------------------------------------------------------------------- "
    Private Sub Press_PreviewKey_Grid1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyDown
        If e.KeyCode = Keys.Delete AndAlso ListBox1.SelectedItem IsNot Nothing Then ListBox1.Items.Remove(ListBox1.SelectedItem)
    End Sub

    Private Sub TargetListBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete AndAlso TargetListBox.SelectedItem IsNot Nothing Then TargetListBox.Items.Remove(TargetListBox.SelectedItem)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        OkButton.Focus()
    End Sub

    Private Sub BrowsePathButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Using d As New OpenFileDialog With {.Filter = {"Văn bản (*.txt)|*.txt", "CSV (*.csv)|*.csv", "XML (*.xml)|*.xml"}(FileTypeOption.SelectedIndex) & "|*.*|*.*", .InitialDirectory = strLastDirectory}
            If d.ShowDialog(Me) = DialogResult.OK Then PathTextBox.Text = d.FileName : strLastDirectory = Path.GetDirectoryName(d.FileName)
        End Using
    End Sub

    ''' <summary>Keeping or clearing the old rows is for a table that is there already.</summary>
    Private Sub AppendTypeOption_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        UseExistingTableCheck.Checked = True
    End Sub

#End Region

#Region " --------------------------------------------------------------------------Process_Data------------------------------------------------------------------------ "

#Region " ---------------------------------------------------------------------Subcreate_Table_tempo_Insert--------------------------------------------------------- "
    ''' <summary>
    ''' The file's rows into the table named, as ExportForm writes them: tab-separated text, comma-separated
    ''' or XML (FileTypeOption), the column names first. The table is made anew from the file's columns (as
    ''' text) unless UseExistingTableCheck keeps it, its old rows then cleared or kept (AppendTypeOption).
    ''' A file without Ma_BN is refused with a message (fileRefused).
    ''' </summary>
    Private Sub Subcreate_Table_tempo_Insert(ByVal STR As String)
        Dim t As New DataTable, table As String = QuoteSqlName(TableNameTextBox.Text)
        If FileTypeOption.SelectedIndex = 2 Then
            t.ReadXml(STR)
        Else
            Using p As New FileIO.TextFieldParser(STR, System.Text.Encoding.UTF8) With {.Delimiters = {If(FileTypeOption.SelectedIndex = 1, ",", vbTab)}, .HasFieldsEnclosedInQuotes = FileTypeOption.SelectedIndex = 1}
                For Each c In p.ReadFields() : t.Columns.Add(c) : Next
                While Not p.EndOfData : t.Rows.Add(p.ReadFields()) : End While
            End Using
        End If
        If Not t.Columns.Contains("Ma_BN") Then
            MsgBox("Tệp " & STR & " không có cột Ma_BN: không nhập.", MsgBoxStyle.Exclamation)
            fileRefused = True
            Return
        End If
        Dim cols = t.Columns.Cast(Of DataColumn)().Select(Function(c) QuoteSqlName(c.ColumnName))
        If Not UseExistingTableCheck.Checked Then
            AccessSQLReport("IF OBJECT_ID(" & QuoteSqlText(TableNameTextBox.Text) & ") IS NOT NULL DROP TABLE " & table, "", 0, Name)
            AccessSQLReport("CREATE TABLE " & table & " (" & String.Join(", ", cols.Select(Function(c) c & " nvarchar(255) NULL")) & ")", "", 0, Name)
        ElseIf AppendTypeOption.SelectedIndex = 0 Then
            AccessSQLReport("DELETE FROM " & table, "", 0, Name)
        End If
        ProgressBar.Properties.Maximum = t.Rows.Count : ProgressBar.Position = 0
        For Each r As DataRow In t.Rows
            Using cmd As New SqlCommand("INSERT INTO " & table & " (" & String.Join(", ", cols) & ") VALUES (" & String.Join(", ", cols.Select(Function(c, i) "@p" & i)) & ")", Con)
                For i = 0 To t.Columns.Count - 1
                    cmd.Parameters.AddWithValue("@p" & i, r(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
            ProgressBar.Position += 1
        Next
        ProgressLabel.Text = "Đã nhập " & t.Rows.Count & " dòng vào " & table
    End Sub

    ''' <summary>
    ''' Opens the database named, takes the file into the table when one is named, and makes the temporary
    ''' list [_OTHER_LIST] anew, dropping what the SELECT INTOs below create; nothing more once the file is refused.
    ''' </summary>
    Private Sub CreateTabletemp()
        If Con IsNot Nothing Then Con.Dispose()
        Con = NewConnection(Txttendatabase.Text)
        fileRefused = False
        If PathTextBox.Text <> "" Then Subcreate_Table_tempo_Insert(PathTextBox.Text)
        If fileRefused Then Return
        For Each t In {"_lenhlaymabn", "_MAHOA_LIST", "_OTHER_LIST"}
            AccessSQLReport("IF OBJECT_ID('" & t & "') IS NOT NULL DROP TABLE [" & t & "]", "", 0, Name)
        Next
        AccessSQLReport("CREATE TABLE [_OTHER_LIST] (Ma_BN nvarchar(255) NULL)", "", 0, Name)
        LoadQuestions()
    End Sub

    ''' <summary>The temporary list: each Ma_BN of the table once.</summary>
    Private Sub INSERTwwwwwwww()
        AccessSQLReport("INSERT INTO [_OTHER_LIST] (Ma_BN) SELECT DISTINCT Ma_BN FROM " & QuoteSqlName(TableNameTextBox.Text), "", 0, Name)
    End Sub

    ''' <summary>The questions (MA_CAUHOI) of [_OTHER_CATEGORIES] that have a column of their answers there, while the list is empty.</summary>
    Private Sub LoadQuestions()
        If ListBox1.Items.Count > 0 Then Return
        Using cmd As New SqlCommand("SELECT DISTINCT MA_CAUHOI FROM [_OTHER_CATEGORIES] WHERE MA_CAUHOI IN (SELECT COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = '_OTHER_CATEGORIES') ORDER BY MA_CAUHOI", Con), r = cmd.ExecuteReader()
            While r.Read()
                ListBox1.Items.Add(New ListBoxItem(r(0)))
            End While
        End Using
    End Sub

    ''' <summary>Runs a statement on the form's database (the calls name no other), with no time limit when timeout is 0.</summary>
    Private Sub AccessSQLReport(ByVal sql As String, ByVal database As String, ByVal timeout As Integer, ByVal caller As String)
        Using cmd As New SqlCommand(sql, Con) With {.CommandTimeout = timeout}
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The database of the coded list, in brackets for its three-part name.</summary>
    Private ReadOnly Property Servername As String
        Get
            Return QuoteSqlName(Txttendatabase.Text)
        End Get
    End Property

    ''' <summary>The grid that the coded list is shown in: the form has none, the workbook holds it.</summary>
    Private ReadOnly Property CopyDatafromSQLtoGRID As Object
        Get
            Return Nothing
        End Get
    End Property
#End Region

#Region " ----------------------------------------------------------------------------------SubXuatBangExcel------------------------------------------------------- "
    Private Function Subupdate_to_SQL() As String
    End Function
#End Region
#Region " ------------------------------------------------------------------------------SUb cmd THUC HIEN MA HOA LAI TOAN BO LENH------------------------------------------------------------------------------ "
    ''' <summary>
    ''' The steps run in a fixed order. The temporary list is created and filled before
    ''' [_lenhlaymabn] numbers it, and that table must exist before the join that reads it.
    ''' </summary>
    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ConnectData()
        Dim lenh As String = ""
        Dim bangcandoi As String = ""
        Dim lenhcrt As String = ""
        Dim answer As Integer
        Dim Strxoa As String = ""
        Dim I As Integer
        strXacdinhbangcanxuatdenexcel()
        ' Servername fills the database part of this three-part name, and the two dots leave the
        ' schema to the default.
        Strxoa = Servername & ".." & "[_lenhlaymabn]"

        CreateTabletemp()
        If fileRefused Then Return ' the refusal ends the import
        Call INSERTwwwwwwww()
        ' ROW_NUMBER, ordered by Ma_BN, is padded to six digits, so row 42 becomes 000042. Past
        ' 999999 rows RIGHT keeps only the last six digits, so row 1000000 gives 000000 again.
        ' SELECT INTO creates the table and fails if it already exists.
        lenh = "SELECT Ma_BN , " _
             & " RIGHT('000000' + CAST(ROW_NUMBER() " _
             & " OVER (ORDER BY Ma_BN) AS VARCHAR(64)), 6) as MaBN into " & "[_lenhlaymabn]" _
             & " FROM [_OTHER_LIST]"
        Call AccessSQLReport(lenh, "", 0, Me.Name)
        lenh = ""
        lenh = " Select x1.*"
        ' When TargetListBox is empty, every question in ListBox1 becomes one output column.
        If TargetListBox.Items.Count = 0 Then
            For i = 0 To ListBox1.Items.Count - 1
                If i = 0 Then
                    ' Item i is joined under the alias b0, b1 and so on, and its column is named
                    ' after the item itself. A question listed twice therefore gives a duplicate
                    ' column name, and SELECT INTO fails.
                    lenh = lenh & ", b" & i & "." & QuoteSqlName(ListBox1.Items.Item(i).Value) & " as " & QuoteSqlName(ListBox1.Items.Item(i).Value)
                Else
                    lenh = lenh & ", b" & i & "." & QuoteSqlName(ListBox1.Items.Item(i).Value) & " as " & QuoteSqlName(ListBox1.Items.Item(i).Value)
                End If
            Next
            ' The inner join keeps only the Ma_BN values that also appear in [_OTHER_CATEGORIES], each once;
            ' each question's join takes that question's row, so each patient stays one row.
            lenh = lenh & " into [_MAHOA_LIST] FROM " & Strxoa & " as x1 inner join (SELECT DISTINCT Ma_BN FROM [_OTHER_CATEGORIES])" & " as x2 on x1.Ma_BN = x2.Ma_BN"
            For i = 0 To ListBox1.Items.Count - 1
                lenh = lenh & " left join [_OTHER_CATEGORIES]" & " as b" & i & " on [x1].[Ma_BN] = b" & i & ".[Ma_BN]"
                lenh = lenh & " and b" & i & ".[MA_CAUHOI] =" & QuoteSqlText(ListBox1.Items.Item(i).Value)
            Next
            AccessSQLReport(lenh, "", 0, Me.Name)
            bangcandoi = "_MAHOA_LIST"
        Else

            If TargetListBox.Items.Count > 0 Then
            End If
        End If
        Call ExportGridTOExcel_Version2003(CopyDatafromSQLtoGRID, "[" & bangcandoi & "]", "73", "1", "1", "1", "1", "1", "", "")


    End Sub

#End Region

#End Region

#Region " ----------------------------------------------------------------------------------SUB CMDTHOAT------------------------------------------------------- "
    Private Sub CmdThoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Brackets a name and doubles any closing bracket inside it, so a]b becomes [a]]b] and stays
    ''' one identifier.
    ''' </summary>
    Private Shared Function QuoteSqlName(ByVal value As Object) As String
        Return "[" & Convert.ToString(value).Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Quotes a text value and doubles any embedded apostrophes, so O'Hara becomes 'O''Hara'.
    ''' </summary>
    Private Shared Function QuoteSqlText(ByVal value As Object) As String
        Return "'" & Convert.ToString(value).Replace("'", "''") & "'"
    End Function

#End Region
#End Region


#Region "*Section_Private_Function"


#Region "-------------------------Function Creare_Database  --------------------------"


#End Region
#Region " Sub CreateJoinDatabase "

#End Region

#End Region

#Region " ----------------------------------------------------------------------------------SUBISCHECKED------------------------------------------------------- "
    Private Sub Checkbox_Checkedchange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseExistingTableCheck.CheckedChanged
        AppendTypeOption.Enabled = UseExistingTableCheck.Checked
    End Sub
#End Region
#End Region
End Class
