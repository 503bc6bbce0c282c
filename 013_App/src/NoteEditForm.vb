Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Windows.Forms.MessageBoxButtons
Imports System.Windows.Forms.MessageBoxIcon
Imports System.Data.DataRowState

Public Class NoteEditForm

#Region "Load Form"

    ''' <summary>
    ''' Handlers are attached after InitializeComponent, once the save button and text editor exist.
    ''' </summary>
    Sub New()
        InitializeComponent()
        AddHandler CmdSave.Click, AddressOf CmdSave_Click
        AddHandler TxtDienGiai2.KeyDown, AddressOf TxtDienGiai2_KeyDown
    End Sub
#End Region


End Class
