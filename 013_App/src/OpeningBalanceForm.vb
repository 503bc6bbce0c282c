Imports System.Data.SqlClient
Public NotInheritable Class OpeningBalanceForm
    ''' <summary>
    ''' Form-level state shared by every handler below; values left by one click stay set for the
    ''' next.
    ''' </summary>
    Dim cnStr As SqlConnection
    Dim cmdTmp As SqlCommand
    Dim type_db As String
    Dim msql As String
    Dim sSQl As String
    Dim mnam As String
    Dim mthang As String
    Dim mtungay As Date
    Dim mdenngay As Date
    Dim tendata As String
    Dim path As String
    Dim database As String
    Dim da As SqlDataAdapter
    Dim dt_Matk As DataTable

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because the controls are created there; attaching earlier
        ' would hit Nothing and throw.
        AddHandler Me.FormClosing, AddressOf OpeningBalanceForm_FormClosing
        AddHandler Me.Load, AddressOf OpeningBalanceForm_Load
        AddHandler Grid.KeyDown, AddressOf Grid_KeyDown
        AddHandler txt_thang.SelectedIndexChanged, AddressOf txt_thang_SelectedIndexChanged
        AddHandler txt_thang.KeyDown, AddressOf txt_thang_KeyDown
        AddHandler ProcessBalanceButton.Click, AddressOf ProcessBalanceButton_Click
        AddHandler ImportButton.Click, AddressOf ImportButton_Click
        AddHandler DeleteOldButton.Click, AddressOf DeleteOldButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler LoadGridButton.Click, AddressOf LoadGridButton_Click
    End Sub
End Class
