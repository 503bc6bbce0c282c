Imports System.Windows.Forms
Imports System.Resources
Imports System.Data.DataRowState
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports System.Data.OleDb

Public Class FormatSettingsForm

#Region "Event"

    ''' <summary>
    ''' Handlers are attached after InitializeComponent, once the controls exist; adding Handles to
    ''' these methods as well would run each handler twice.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        AddHandler Cmd_OK.Click, AddressOf Cmd_OK_Click
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler _txt_KieuDinhDang.SelectedIndexChanged, AddressOf txt_KieuDinhDang_SelectedIndexChanged
    End Sub

#End Region

#Region "Fucntion"

#End Region

End Class
