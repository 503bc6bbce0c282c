Imports System.Data.SqlClient

''' <summary>
''' The designer part supplies the XtraForm base, and Visual Basic lets this part omit Partial.
''' </summary>
Public NotInheritable Class PrintOptionsForm2
    Dim cnn As SqlConnection

    Dim Ngay_ct1 As Date
    Dim Thang As Date
    Dim Ngay_ct2 As Date

    Dim sTitle As String
    Dim nam_tc As String
    Dim thang_tc As String
    Dim ngay_ct1_tc As String
    Dim ngay_ct2_tc As String
    Dim print_tc As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
