' Lets a user mark months for the value returned by N() as locked or as open for editing, writing
' one row per chosen month into BrariTor_ThangDaoDong_Khoa or BrariTor_ThangDaoDong_Cho_Sua over
' Data_BaoCao.DKBC1.Connection. The two selectable lists are filled from the recordsets
' A27_ThangDaoDong_Khoa and A27_ThangDaoDong_ChoSua through Load_Language, which runs as the form
' loads and again whenever Fensabex_Language raises Language_Changed. Each action button makes a
' checking pass that queries each selected month and may ask a Yes/No question, then asks once for
' confirmation, and only then makes a writing pass followed by an audit call to
' LuuInBrariTorDACID. A list item's position j stands for month j + 1, so the order of the loaded
' recordset decides the month numbers written.
Imports System
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Public NotInheritable Class LockPermissionForm
#Region "connect"
    Dim SqlConn As SqlConnection
    ''' <summary>
    ''' Shared by every query and insert in the form; each step assigns a new command here before
    ''' running it, so no step depends on what an earlier step left in the field.
    ''' </summary>
    Dim SqlCmd As SqlCommand
#End Region


#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' InitializeComponent creates the list boxes, check boxes and buttons that the Load handlers
    ''' caption and fill, so it has to run before the form is shown.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
#End Region

    ''' <summary>
    ''' Language_Changed lives on Fensabex_Language, outside this form. Detaching here stops it from
    ''' keeping the closed form alive and calling Load_Language on it.
    ''' </summary>
    Private Sub LockPermissionForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler Fensabex_Language.Language_Changed, AddressOf Load_Language
    End Sub

    ''' <summary>
    ''' Captions are set only here, each from a pair of strings passed to KH0_l.N1Cuibap_KM4;
    ''' Load_Language reloads the two month lists but does not reset these texts.
    ''' </summary>
    Private Sub LockPermissionForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.LockButton.Enabled = True
        Me.ExitButton.Enabled = True
        Me.Text = KH0_l.N1Cuibap_KM4("Cập nhật dữ liệu", "Dooulieeu caapj nhaatj")
        TitleLabel.Text = KH0_l.N1Cuibap_KM4("Chọn năm dư liệu muốn mở/khóa để nhập thêm", "Chojnj namw dooulieeu muoons nhaapj theemm")
        LockGroup.Text = KH0_l.N1Cuibap_KM4("Chọn tháng cần khóa", "Chojn thas cafn khoas")
        LockActionGroup.Text = KH0_l.N1Cuibap_KM4("Lựa chọn tháng dữ liệu Mở/Khóa", "Lurjwj chojn thas doofuwx lieuj mowr/khoas")
        PendingGroup.Text = KH0_l.N1Cuibap_KM4("Chọn tháng cho sửa chữa", "Chojn thas cho suwar chuax")
        Me.LockButton.Text = KH0_l.N1Cuibap_KM4("Thực thi", "Thorwch thi")
        Me.ExitButton.Text = KH0_l.N1Cuibap_KM4("Thoát", "Thoast")
        ExitButton.Image = Graphics_Paint.CloseButton_16x16
        PendingButton.Image = My.Resources.han_aRefresh
        LockButton.Image = My.Resources.han_apply

        LockYearCheck.Text = KH0_l.N1Cuibap_KM4("Cả năm", "Car narm")
        LockMonth01Check.Text = KH0_l.N1Cuibap_KM4("Tháng 1", "Thas 1")
        LockMonth02Check.Text = KH0_l.N1Cuibap_KM4("Tháng 2", "Thas 2")
        LockMonth03Check.Text = KH0_l.N1Cuibap_KM4("Tháng 3", "Thas 3")
        LockMonth04Check.Text = KH0_l.N1Cuibap_KM4("Tháng 4", "Thas 4")
        LockMonth05Check.Text = KH0_l.N1Cuibap_KM4("Tháng 5", "Thas 5")
        LockMonth06Check.Text = KH0_l.N1Cuibap_KM4("Tháng 6", "Thas 6")
        LockMonth07Check.Text = KH0_l.N1Cuibap_KM4("Tháng 7", "Thas 7")
        LockMonth08Check.Text = KH0_l.N1Cuibap_KM4("Tháng 8", "Thas 8")
        LockMonth09Check.Text = KH0_l.N1Cuibap_KM4("Tháng 9", "Thas 9")
        LockMonth10Check.Text = KH0_l.N1Cuibap_KM4("Tháng 10", "Thas 10")
        LockMonth11Check.Text = KH0_l.N1Cuibap_KM4("Tháng 11", "Thas 11")
        LockMonth12Check.Text = KH0_l.N1Cuibap_KM4("Tháng 12", "Thas 12")

        PendingYearCheck.Text = KH0_l.N1Cuibap_KM4("Cả năm", "Car narm")
        PendingMonth01Check.Text = KH0_l.N1Cuibap_KM4("Tháng 1", "Thas 1")
        PendingMonth02Check.Text = KH0_l.N1Cuibap_KM4("Tháng 2", "Thas 2")
        PendingMonth03Check.Text = KH0_l.N1Cuibap_KM4("Tháng 3", "Thas 3")
        PendingMonth04Check.Text = KH0_l.N1Cuibap_KM4("Tháng 4", "Thas 4")
        PendingMonth05Check.Text = KH0_l.N1Cuibap_KM4("Tháng 5", "Thas 5")
        PendingMonth06Check.Text = KH0_l.N1Cuibap_KM4("Tháng 6", "Thas 6")
        PendingMonth07Check.Text = KH0_l.N1Cuibap_KM4("Tháng 7", "Thas 7")
        PendingMonth08Check.Text = KH0_l.N1Cuibap_KM4("Tháng 8", "Thas 8")
        PendingMonth09Check.Text = KH0_l.N1Cuibap_KM4("Tháng 9", "Thas 9")
        PendingMonth10Check.Text = KH0_l.N1Cuibap_KM4("Tháng 10", "Thas 10")
        PendingMonth11Check.Text = KH0_l.N1Cuibap_KM4("Tháng 11", "Thas 11")
        PendingMonth12Check.Text = KH0_l.N1Cuibap_KM4("Tháng 12", "Thas 12")

        ListHeaderLabel.Text = KH0_l.N1Cuibap_KM4("Những tháng đã chọn (KHÓA)", "Nhuwngx thasng ddax chojn (KHOAS)")
        CancelLockButton.Text = KH0_l.N1Cuibap_KM4("Không Mở Khóa", "Khoong Mowr Khoas")

        PendingNoteLabel.Text = KH0_l.N1Cuibap_KM4("Những tháng đã chọn (KHÔNG CHO SỬA)", "Nhuwngx thasng ddax chojn (KHOONG CHO SUWAR)")
        CancelPendingButton.Text = KH0_l.N1Cuibap_KM4("Không Cho Sửa", "Khoong Cho Suwar")


    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both branches do the same checking and writing; the year branch also unchecks LockYearCheck
    ''' and calls Load_Language, which reloads both lists, while the month branch reloads only
    ''' LockListSecond.
    ''' </summary>
    Private Sub LockButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LockButton.Click
        ' Pe_Thang counts the selected months seen in the checking pass, and a count of zero stops
        ' the handler before the writing pass.
        Dim i, j, Pe_Thang As Integer
        Pe_Thang = 0
        ' The year box itself writes nothing; it only changes which items are selected through
        ' LockYearCheck_CheckedChanged, and this branch still works from SelectedIndices.
        If LockYearCheck.Checked = True Then
            If LockListSecond.Items.Count <> 0 Then
                For j = 0 To LockListSecond.Items.Count - 1
                    ' Only selected positions are processed, and position j means month j + 1:
                    ' selecting positions 0 and 2 checks, and later writes, months 1 and 3.
                    If LockListSecond.SelectedIndices.Contains(j) = True Then
                        Dim mThang As String
                        Dim mCheck_Thang As Object
                        Dim CnTra As SqlConnection = New SqlConnection
                        CnTra = Data_BaoCao.DKBC1.Connection
                        SqlCmd = New SqlCommand("SELECT TOP (1) THANG  FROM BrariTor_ThangDaoDong_Khoa WHERE (NAM_SO = @NAM_SO) AND (THANG = @THANG) AND (ACTIVE = 1)", CnTra)
                        SqlCmd.Parameters.AddWithValue("@NAM_SO", N())
                        SqlCmd.Parameters.AddWithValue("@THANG", j + 1)
                        ' With no active row for that month ExecuteScalar returns Nothing; held in
                        ' a String it stays Nothing, and VB's = treats Nothing as equal to "", so
                        ' the first branch below is taken and no question is asked.
                        mCheck_Thang = SqlCmd.ExecuteScalar
                        mThang = mCheck_Thang
                        If mThang = "" Then
                            ' mDataNow gets two spaces on both paths, so the only difference the
                            ' answer makes is that No leaves the handler.
                            Data_BaoCao.mDataNow = "  "
                        Else
                            ' No is the default button; answering No returns before the writing
                            ' pass, so no month from this click has been inserted, even ones
                            ' checked earlier in the loop.
                            Dim result As DialogResult = MessageBox.Show(KH0_l.N1Cuibap_KM4("Tháng đã khóa, bạn muốn khóa lại ?", "Thas ddax khoas, baajn muoons khoas laji?"), "BrariTor", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                            If result = DialogResult.No Then
                                Exit Sub
                            End If
                            Data_BaoCao.mDataNow = "  "
                        End If
                        Pe_Thang = Pe_Thang + 1
                    End If
                Next
                ' One OK/Cancel confirmation covers every selected month; Cancel, like No above,
                ' returns before any insert.
                If Pe_Thang <> 0 Then
                    Dim result As DialogResult = MessageBox.Show(KH0_l.N1Cuibap_KM4("Bạn chắc chắn đã chọn tháng muốn khóa chưa ?", "Baajn chawws cheent ddax chojn thas muoons khoas chuwa ?"), "BrariTor", MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                    If result = DialogResult.Cancel Then
                        Exit Sub
                    End If
                Else
                    MessageBox.Show(KH0_l.N1Cuibap_KM4("Bạn chưa chọn tháng, xin hãy chọn lại tháng muốn khóa  ?", "Baajn chuwa chojn thas, xin hasy chojn laji thas muoons khoas?"), "BrariTor", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Else
                ' Reached when the list has no items at all, so there is nothing to select or
                ' write.
                MessageBox.Show(KH0_l.N1Cuibap_KM4("Bạn chưa chọn tháng, xin hãy chọn tháng muốn khóa  ?", "Baajn chuwa chojn thas, xin hasy chojn thas muoons khoas?"), "BrariTor", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The writing pass rereads SelectedIndices; the dialogs shown in between do not change
            ' the selection, so it inserts the same months the checking pass counted.
            If LockListSecond.Items.Count <> 0 Then
                For j = 0 To LockListSecond.Items.Count - 1
                    If LockListSecond.SelectedIndices.Contains(j) = True Then
                        Dim CnTra As SqlConnection = New SqlConnection
                        CnTra = Data_BaoCao.DKBC1.Connection

                        ' Runs once per selected month before each insert, with the same name that
                        ' Data_String_NameTable is then given to produce SoPhieu, so the update
                        ' must stay ahead of building the parameter; two selected months give two
                        ' updates and two inserts.
                        Update_Key_AutoNumber("KH0_THANGDAODONG_KHOA", Data_BaoCao.DKBC1.Connection)
                        SqlCmd = New SqlCommand("insert into BrariTor_ThangDaoDong_Khoa (SoPhieu,Nam_So,Thang,User_ID) values(@SoPhieu,@Nam_So,@Thang,@User_ID)", CnTra)
                        SqlCmd.Parameters.AddWithValue("@SoPhieu", Val_String(Data_String_NameTable("KH0_THANGDAODONG_KHOA")))
                        SqlCmd.Parameters.AddWithValue("@Nam_So", N())
                        SqlCmd.Parameters.AddWithValue("@Thang", j + 1)
                        ' The inserted row carries only SoPhieu, Nam_So, Thang and User_ID; the
                        ' ACTIVE column that the checking query filters on is not set here.
                        SqlCmd.Parameters.AddWithValue("@User_ID", giaidieu.Ten_Nhan_Vien)
                        SqlCmd.ExecuteNonQuery()
                    End If
                Next
                ' Unchecking raises LockYearCheck_CheckedChanged, which deselects the items
                ' without "Khóa"; the loop below then deselects every item.
                LockYearCheck.Checked = False
                For j = 0 To LockListSecond.Items.Count - 1
                    LockListSecond.SetSelected(j, False)
                Next
                Call Load_THANGDAODONG_KHOA()

                ' Load_Language reloads LockListSecond again and PendingListSecond as well, so any
                ' selection in the pending list is also lost.
                Load_Language()


            End If
            ' Each argument except the 2 is wrapped in single quotes before the call; the date
            ' uses d/M/yyyy, so day 5 of month 3 starts as "5/3/" with no leading zeros, and '17'
            ' marks this lock action where PendingButton_Click passes '18'.
            LuuInBrariTorDACID("'" & N().ToString & "'", "'" & Format(Now, "d/M/yyyy").ToString & "'", "'" & Time().ToString & "'", "'17'", 2, "'" & "Khóa " & "'")

        Else
            ' Month branch: same checks and messages as the year branch, using i as the index.
            If LockListSecond.Items.Count <> 0 Then
                For i = 0 To LockListSecond.Items.Count - 1

                    If LockListSecond.SelectedIndices.Contains(i) = True Then
                        Dim mThang As String
                        Dim mCheck_Thang As Object
                        Dim CnTra As SqlConnection = New SqlConnection
                        CnTra = Data_BaoCao.DKBC1.Connection
                        SqlCmd = New SqlCommand("SELECT TOP (1) THANG  FROM BrariTor_ThangDaoDong_Khoa WHERE (NAM_SO = @NAM_SO) AND (THANG = @THANG) AND (ACTIVE = 1)", CnTra)
                        SqlCmd.Parameters.AddWithValue("@NAM_SO", N())
                        SqlCmd.Parameters.AddWithValue("@THANG", i + 1)
                        mCheck_Thang = SqlCmd.ExecuteScalar
                        mThang = mCheck_Thang
                        If mThang = "" Then
                            Data_BaoCao.mDataNow = "  "
                        Else
                            Dim result As DialogResult = MessageBox.Show(KH0_l.N1Cuibap_KM4("Tháng đã khóa, bạn muốn khóa lại ?", "Thas ddax khoas, baajn muoons khoas laji?"), "BrariTor", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                            If result = DialogResult.No Then
                                Exit Sub
                            End If
                            Data_BaoCao.mDataNow = "  "
                        End If

                        Pe_Thang = Pe_Thang + 1
                    End If
                Next
                If Pe_Thang <> 0 Then
                    Dim result As DialogResult = MessageBox.Show(KH0_l.N1Cuibap_KM4("Bạn chắc chắn đã chọn tháng muốn khóa chưa ?", "Baajn chawws cheent ddax chojn thas muoons khoas chuwa ?"), "BrariTor", MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                    If result = DialogResult.Cancel Then
                        Exit Sub
                    End If
                Else
                    MessageBox.Show(KH0_l.N1Cuibap_KM4("Bạn chưa chọn tháng, xin hãy chọn lại tháng muốn khóa  ?", "Baajn chuwa chojn thas, xin hasy chojn laji thas muoons khoas?"), "BrariTor", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

            Else
                MessageBox.Show(KH0_l.N1Cuibap_KM4("Bạn chưa chọn tháng, xin hãy chọn tháng muốn khóa  ?", "Baajn chuwa chojn thas, xin hasy chojn thas muoons khoas?"), "BrariTor", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If LockListSecond.Items.Count <> 0 Then
                For i = 0 To LockListSecond.Items.Count - 1
                    If LockListSecond.SelectedIndices.Contains(i) = True Then
                        Dim CnTra As SqlConnection = New SqlConnection
                        CnTra = Data_BaoCao.DKBC1.Connection

                        Update_Key_AutoNumber("KH0_THANGDAODONG_KHOA", Data_BaoCao.DKBC1.Connection)
                        SqlCmd = New SqlCommand("Insert into BrariTor_ThangDaoDong_Khoa(SoPhieu,Nam_So,Thang,User_ID) values(@SoPhieu,@Nam_So,@Thang,@User_ID)", CnTra)
                        SqlCmd.Parameters.AddWithValue("@SoPhieu", Val_String(Data_String_NameTable("KH0_THANGDAODONG_KHOA")))
                        SqlCmd.Parameters.AddWithValue("@Nam_So", N())
                        SqlCmd.Parameters.AddWithValue("@Thang", i + 1)
                        SqlCmd.Parameters.AddWithValue("@User_ID", giaidieu.Ten_Nhan_Vien)
                        SqlCmd.ExecuteNonQuery()
                    End If
                Next
                ' Only the lock list is cleared and reloaded here; PendingListSecond keeps its
                ' items and selection.
                For i = 0 To LockListSecond.Items.Count - 1
                    LockListSecond.SetSelected(i, False)
                Next
                Call Load_THANGDAODONG_KHOA()
            End If
            ' Same audit call as the year branch, with the same '17' code.
            LuuInBrariTorDACID("'" & N().ToString & "'", "'" & Format(Now, "d/M/yyyy").ToString & "'", "'" & Time().ToString & "'", "'17'", 2, "'" & "Khóa " & "'")

        End If
    End Sub



    ''' <summary>
    ''' Also runs when LockButton_Click sets the box to False after its inserts, which deselects the
    ''' items without "Khóa" before that handler's own deselect loop.
    ''' </summary>
    Private Sub LockYearCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LockYearCheck.CheckedChanged
        Dim aA As String
        For J = 0 To LockListSecond.Items.Count - 1
            ' InStr is 1-based and returns 0 when "Khóa" is absent. Only items without that word
            ' follow the year box, and items containing it keep their current selection. The items
            ' are the captions' strings, so their text is read (a string has no Value).
            aA = InStr(LockListSecond.Items(J).ToString, "Khóa")


            If aA = 0 Then
                LockListSecond.SetSelected(J, LockYearCheck.Checked)
            End If
        Next
    End Sub

#Region "2. khóa"
    ''' <summary>
    ''' Clearing first stops a reload from doubling the items and drops any selection. Each
    ''' recordset row adds one item built from its first two fields, in recordset order, and that
    ''' order fixes which month each position means to LockButton_Click.
    ''' </summary>
    Private Sub Load_THANGDAODONG_KHOA()
        LockListSecond.Items.Clear()

        Dim Cn As New Store, Rd As SqlDataReader, Rs As ADODB.Recordset, Sql As String
        Cn.LoadRecordset(Rs, "A27_ThangDaoDong_Khoa", Data_BaoCao.DKBC1.Connection)

        Do While Not Rs.EOF
            LockListSecond.Items.Add(KH0_l.N1Cuibap_KM4(Rs.Fields(0).Value, Rs.Fields(1).Value))
            Rs.MoveNext()
        Loop
        ' Called once the loop reaches EOF, after every row has been added to the list.
        Cn.CloseRecordset(Rs)


    End Sub
#End Region

    ''' <summary>
    ''' Same two-pass flow as LockButton_Click, but against BrariTor_ThangDaoDong_Cho_Sua with its
    ''' own key counter KH0_THANGDAODONG_CHOSUA. An existing active row raises a Yes/No question
    ''' before anything is written.
    ''' </summary>
    Private Sub PendingButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PendingButton.Click

        Dim i, j, Pe_Thang As Integer
        Pe_Thang = 0
        If PendingYearCheck.Checked = True Then
            If PendingListSecond.Items.Count <> 0 Then
                For j = 0 To PendingListSecond.Items.Count - 1
                    If PendingListSecond.SelectedIndices.Contains(j) = True Then
                        Dim mThang As String
                        Dim mCheck_Thang As Object
                        Dim CnTra As SqlConnection = New SqlConnection
                        CnTra = Data_BaoCao.DKBC1.Connection
                        ' The check is against BrariTor_ThangDaoDong_Cho_Sua only; whether the
                        ' month is locked in BrariTor_ThangDaoDong_Khoa is not queried.
                        SqlCmd = New SqlCommand("SELECT TOP (1) THANG  FROM BrariTor_ThangDaoDong_Cho_Sua WHERE (NAM_SO = @NAM_SO) AND (THANG = @THANG) AND (ACTIVE = 1)", CnTra)
                        SqlCmd.Parameters.AddWithValue("@NAM_SO", N())
                        SqlCmd.Parameters.AddWithValue("@THANG", j + 1)
                        ' As in LockButton_Click, no active row gives Nothing, which compares
                        ' equal to "", so the month passes without a question.
                        mCheck_Thang = SqlCmd.ExecuteScalar
                        mThang = mCheck_Thang
                        If mThang = "" Then
                            Data_BaoCao.mDataNow = "  "
                        Else
                            ' No is the default; answering No leaves before the writing pass, so
                            ' nothing from this click is inserted.
                            Dim result As DialogResult = MessageBox.Show(KH0_l.N1Cuibap_KM4("Tháng này không khóa, cho nhập không ?", "Thas naafy khoong khoas, cho nhaapj khoong?"), "BrariTor", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                            If result = DialogResult.No Then
                                Exit Sub
                            End If
                            Data_BaoCao.mDataNow = "  "
                        End If
                        Pe_Thang = Pe_Thang + 1
                    End If
                Next
                ' A single OK/Cancel confirmation for all selected months; Cancel returns before
                ' any insert.
                If Pe_Thang <> 0 Then
                    Dim result As DialogResult = MessageBox.Show(KH0_l.N1Cuibap_KM4("Bạn chắc chắn đã chọn tháng cho nhập chưa ?", "Baajn chawws cheent ddax chojn thas cho nhaapj chuwa ?"), "BrariTor", MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                    If result = DialogResult.Cancel Then
                        Exit Sub
                    End If
                Else
                    MessageBox.Show(KH0_l.N1Cuibap_KM4("Bạn chưa chọn tháng, xin hãy chọn lại tháng muốn nhập liệu  ?", "Baajn chuwa chojn thas, xin hasy chojn laji thas muoons nhaapj lieeuj?"), "BrariTor", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Else
                MessageBox.Show(KH0_l.N1Cuibap_KM4("Bạn chưa chọn tháng, xin hãy chọn tháng muốn cho nhập liệu  ?", "Baajn chuwa chojn thas, xin hasy chojn thas muoons cho nhaapj lieeuj?"), "BrariTor", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If PendingListSecond.Items.Count <> 0 Then
                For j = 0 To PendingListSecond.Items.Count - 1
                    If PendingListSecond.SelectedIndices.Contains(j) = True Then
                        Dim CnTra As SqlConnection = New SqlConnection
                        CnTra = Data_BaoCao.DKBC1.Connection

                        ' Counter KH0_THANGDAODONG_CHOSUA is updated before Data_String_NameTable
                        ' is called with the same name for SoPhieu, once per selected month.
                        Update_Key_AutoNumber("KH0_THANGDAODONG_CHOSUA", Data_BaoCao.DKBC1.Connection)
                        SqlCmd = New SqlCommand("Insert into BrariTor_ThangDaoDong_Cho_Sua(SoPhieu,Nam_So,Thang,User_ID) values(@SoPhieu,@Nam_So,@Thang,@User_ID)", CnTra)
                        SqlCmd.Parameters.AddWithValue("@SoPhieu", Val_String(Data_String_NameTable("KH0_THANGDAODONG_CHOSUA")))
                        SqlCmd.Parameters.AddWithValue("@Nam_So", N())
                        SqlCmd.Parameters.AddWithValue("@Thang", j + 1)
                        SqlCmd.Parameters.AddWithValue("@User_ID", giaidieu.Ten_Nhan_Vien)
                        SqlCmd.ExecuteNonQuery()
                    End If
                Next
                ' Clears the year box and every selection; Load_Language below then refills both
                ' lists.
                PendingYearCheck.Checked = False
                For j = 0 To PendingListSecond.Items.Count - 1
                    PendingListSecond.SetSelected(j, False)
                Next
                Call Load_ThangDaoDong_ChoSua()

                Load_Language()
            End If
            ' '18' marks this action in the audit call; the last argument is the same "Khóa " text
            ' that LockButton_Click passes.
            LuuInBrariTorDACID("'" & N().ToString & "'", "'" & Format(Now, "d/M/yyyy").ToString & "'", "'" & Time().ToString & "'", "'18'", 2, "'" & "Khóa " & "'")

        Else
            ' Month branch: same checks as the year branch, indexed by i.
            If PendingListSecond.Items.Count <> 0 Then
                For i = 0 To PendingListSecond.Items.Count - 1
                    If PendingListSecond.SelectedIndices.Contains(i) = True Then
                        Dim mThang As String
                        Dim mCheck_Thang As Object
                        Dim CnTra As SqlConnection = New SqlConnection
                        CnTra = Data_BaoCao.DKBC1.Connection
                        SqlCmd = New SqlCommand("SELECT TOP (1) THANG  FROM BrariTor_ThangDaoDong_Cho_Sua WHERE (NAM_SO = @NAM_SO) AND (THANG = @THANG) AND (ACTIVE = 1)", CnTra)
                        SqlCmd.Parameters.AddWithValue("@NAM_SO", N())
                        SqlCmd.Parameters.AddWithValue("@THANG", i + 1)
                        mCheck_Thang = SqlCmd.ExecuteScalar
                        mThang = mCheck_Thang
                        If mThang = "" Then
                            Data_BaoCao.mDataNow = "  "
                        Else
                            Dim result As DialogResult = MessageBox.Show(KH0_l.N1Cuibap_KM4("Tháng này không khóa, cho nhập không ?", "Thas naafy khoong khoas, cho nhaapj khoong?"), "BrariTor", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                            If result = DialogResult.No Then
                                Exit Sub
                            End If
                            Data_BaoCao.mDataNow = "  "
                        End If

                        Pe_Thang = Pe_Thang + 1
                    End If
                Next
                If Pe_Thang <> 0 Then
                    Dim result As DialogResult = MessageBox.Show(KH0_l.N1Cuibap_KM4("Bạn chắc chắn đã chọn tháng cho nhập chưa ?", "Baajn chawws cheent ddax chojn thas cho nhaapj chuwa ?"), "BrariTor", MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                    If result = DialogResult.Cancel Then
                        Exit Sub
                    End If
                Else
                    MessageBox.Show(KH0_l.N1Cuibap_KM4("Bạn chưa chọn tháng, xin hãy chọn lại tháng muốn nhập liệu  ?", "Baajn chuwa chojn thas, xin hasy chojn laji thas muoons nhaapj lieeuj?"), "BrariTor", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

            Else
                MessageBox.Show(KH0_l.N1Cuibap_KM4("Bạn chưa chọn tháng, xin hãy chọn tháng muốn cho nhập liệu  ?", "Baajn chuwa chojn thas, xin hasy chojn thas muoons cho nhaapj lieeuj?"), "BrariTor", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Writing pass for the month branch; it runs only after the confirmation was answered
            ' OK.
            If PendingListSecond.Items.Count <> 0 Then
                For i = 0 To PendingListSecond.Items.Count - 1
                    If PendingListSecond.SelectedIndices.Contains(i) = True Then

                        Dim CnTra As SqlConnection = New SqlConnection
                        CnTra = Data_BaoCao.DKBC1.Connection

                        Update_Key_AutoNumber("KH0_THANGDAODONG_CHOSUA", Data_BaoCao.DKBC1.Connection)
                        SqlCmd = New SqlCommand("Insert into BrariTor_ThangDaoDong_Cho_Sua(SoPhieu,Nam_So,Thang,User_ID) values(@SoPhieu,@Nam_So,@Thang,@User_ID)", CnTra)
                        SqlCmd.Parameters.AddWithValue("@SoPhieu", Val_String(Data_String_NameTable("KH0_THANGDAODONG_CHOSUA")))
                        SqlCmd.Parameters.AddWithValue("@Nam_So", N())
                        SqlCmd.Parameters.AddWithValue("@Thang", i + 1)
                        SqlCmd.Parameters.AddWithValue("@User_ID", giaidieu.Ten_Nhan_Vien)
                        SqlCmd.ExecuteNonQuery()

                    End If
                Next
                ' Only the pending list is deselected and reloaded; LockListSecond is left as it
                ' is.
                For i = 0 To PendingListSecond.Items.Count - 1
                    PendingListSecond.SetSelected(i, False)
                Next
                Call Load_ThangDaoDong_ChoSua()
            End If
            ' Same audit call and '18' code as the year branch.
            LuuInBrariTorDACID("'" & N().ToString & "'", "'" & Format(Now, "d/M/yyyy").ToString & "'", "'" & Time().ToString & "'", "'18'", 2, "'" & "Khóa " & "'")

        End If
    End Sub

#Region "4. cho sua"
    ''' <summary>
    ''' Same fill as Load_THANGDAODONG_KHOA but from A27_ThangDaoDong_ChoSua; clearing first avoids
    ''' duplicate items, and row order sets the month number each position means to
    ''' PendingButton_Click.
    ''' </summary>
    Private Sub Load_ThangDaoDong_ChoSua()
        PendingListSecond.Items.Clear()

        Dim Cn As New Store, Rd As SqlDataReader, Rs As ADODB.Recordset, Sql As String
        Cn.LoadRecordset(Rs, "A27_ThangDaoDong_ChoSua", Data_BaoCao.DKBC1.Connection)

        Do While Not Rs.EOF
            PendingListSecond.Items.Add(KH0_l.N1Cuibap_KM4(Rs.Fields(0).Value, Rs.Fields(1).Value))
            Rs.MoveNext()
        Loop
        Cn.CloseRecordset(Rs)


    End Sub
#End Region

    ''' <summary>
    ''' Up and Left send Shift+Tab, Down and Right send Tab; SendKeys delivers them to the active
    ''' window, so the arrow keys move focus to the previous or next control in tab order.
    ''' </summary>
    Private Sub PendingListFirst_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles PendingListFirst.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                SendKeys.Send("+{TAB}")
            Case Keys.Down
                SendKeys.Send("{TAB}")
            Case Keys.Left
                SendKeys.Send("+{TAB}")
            Case Keys.Right
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Same arrow-to-Tab mapping as PendingListFirst_KeyDown, for LockListFirst.
    ''' </summary>
    Private Sub LockListFirst_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles LockListFirst.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                SendKeys.Send("+{TAB}")
            Case Keys.Down
                SendKeys.Send("{TAB}")
            Case Keys.Left
                SendKeys.Send("+{TAB}")
            Case Keys.Right
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Sets mDataNow to the same two-space value the checking passes use, then closes without
    ''' querying or writing anything.
    ''' </summary>
    Private Sub CancelLockButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CancelLockButton.Click
        Data_BaoCao.mDataNow = "  "
        Me.Close()
    End Sub
    ''' <summary>
    ''' The month lists in the current language: kept attached to Language_Changed while the form is
    ''' open (FormClosed detaches it), and run once as the form loads.
    ''' </summary>
    Private Sub Load_Language()
        ' The lock list is reloaded before the pending list; each clears its own items first, so
        ' calling this repeatedly never duplicates entries.
        Call Load_THANGDAODONG_KHOA()
        Call Load_ThangDaoDong_ChoSua()
    End Sub

    ''' <summary>
    ''' A second handler on MyBase.Load, separate from the caption handler; the direct call fills
    ''' both lists at once instead of waiting for the first Language_Changed.
    ''' </summary>
    Private Sub LockPermissionForm_LoadLanguage(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        AddHandler Fensabex_Language.Language_Changed, AddressOf Load_Language
        Load_Language()
    End Sub

End Class
