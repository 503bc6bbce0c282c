Imports System.Data.SqlClient

Public NotInheritable Class AccountPrintForm5

      ''' <summary>
      ''' These fields are shared by every handler and live as long as the form, so a value set in
      ''' one event is still there in the next.
      ''' </summary>
      Dim Cnn As SqlConnection
      Dim Cm As SqlCommand
      Dim Sql As String
      Dim Sql1 As String
      Dim SqlIn As String
      Dim Sql_Where As String
      Dim Sql_String As String
      Dim Sql_Key As String
      Dim Groups As String
      Dim Groups_id As String
      Dim Sub_Groups As String
      Dim DbName As String
      Dim D_NgayCT As Date
      Dim T_NgayCT As Date
      Dim D_NgayCT1 As Date
      Dim sDbName As String
      Dim Ty_Gia As String
      Dim S_Ma_Dtpn As String
      Dim S_Ma_Tiep_Thi As String
      Dim s_manhom1 As String
      Dim Alert_Search As String
      Dim dsTaiKhoan As String
      Dim s_sdchitiet_view As String
      Dim s_TruCkVaoPsNo As String
      Dim s_InCacTaiKhoanCon As String
      Dim s_InCacTkcuoinam As String
      Dim s_Ma_Nhom_Dtpn As String
      Dim s_manhom As String
      Dim s_kieu_nhom As String
      Dim i_So_So_Du As Integer
      Dim luc_load As Boolean
      Dim bGheptaikhoan As Boolean
      Dim bInChitietTknd As Boolean

      ''' <summary>
      ''' Handlers are attached here rather than through Handles clauses, so adding a Handles
      ''' clause for any of these events would make its handler run twice.
      ''' </summary>
      Public Sub New()
          InitializeComponent()
          ' This must stay after InitializeComponent, which creates the controls; AddHandler on
          ' a control that is still Nothing throws.
          AddHandler Me.FormClosed, AddressOf AccountPrintForm5_FormClosed
          AddHandler Me.Load, AddressOf AccountPrintForm5_Load
          AddHandler NgayInText.KeyDown, AddressOf NgayInText_KeyDown
          AddHandler DenNgayText.KeyDown, AddressOf DenNgayText_KeyDown
          AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
          AddHandler MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
          AddHandler TuNgayText.KeyDown, AddressOf TuNgayText_KeyDown
          AddHandler ExitButton.Click, AddressOf ExitButton_Click
          AddHandler PrintButton.Click, AddressOf PrintButton_Click
          AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
          AddHandler ChooseAccountsButton.Click, AddressOf ChooseAccountsButton_Click
          AddHandler InCatkConOption.CheckedChanged, AddressOf InCatkConOption_CheckedChanged
          AddHandler IntatcatkcnOption.CheckedChanged, AddressOf IntatcatkcnOption_CheckedChanged
          AddHandler IntheoDstkOption.CheckedChanged, AddressOf IntheoDstkOption_CheckedChanged
      End Sub
End Class
