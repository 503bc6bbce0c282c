Public NotInheritable Class ColumnMergeForm
#Region " Windows Form Designer generated code "

    Dim Ten_The As String
    Dim Ket_Qua_Tach As String
    Dim Cot_Dang_xet As String

#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Attached after InitializeComponent, which creates the lists and buttons; any earlier,
        ' these controls would still be Nothing.
        AddHandler Me.Load, AddressOf ColumnMergeForm_Load
        AddHandler Lst_DsCot_Gop.KeyDown, AddressOf Lst_DsCot_Gop_KeyDown
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler Lst_DsCot_Nguon.KeyDown, AddressOf Lst_DsCot_Nguon_KeyDown
    End Sub

End Class
