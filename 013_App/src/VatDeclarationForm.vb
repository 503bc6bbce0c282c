Imports ADODB
Imports System.Data.SqlClient
Imports Infragistics.Win
Partial Public Class VatDeclarationForm
    ''' <summary>
    ''' Handlers are attached only after InitializeComponent, because every control is Nothing until
    ''' it runs, and AddHandler on Nothing would throw.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.KeyDown, AddressOf VatDeclarationForm_KeyDown
        AddHandler Me.Load, AddressOf VatDeclarationForm_Load
        AddHandler TxtTTVND.ValueChanged, AddressOf TxtTTVND_ValueChanged
        AddHandler TxtTTVNDTT.ValueChanged, AddressOf TxtTTVNDTT_ValueChanged
        AddHandler TxtTHUEVND.Click, AddressOf TxtTHUEVND_Click
        AddHandler TxtTHUEVND.ValueChanged, AddressOf TxtTHUEVND_ValueChanged
        AddHandler TxtTS_GTGT.Click, AddressOf TxtTS_GTGT_Click
        AddHandler TxtTS_GTGT.ValueChanged, AddressOf TxtTS_GTGT_ValueChanged
        AddHandler CmdOk.Enter, AddressOf CmdOk_Enter
        AddHandler CmdOk.Click, AddressOf CmdOk_Click
        AddHandler CmdOk.Leave, AddressOf CmdOk_Leave
    End Sub


End Class
