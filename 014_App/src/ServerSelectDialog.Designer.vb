<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServerSelectDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.CmdThoat = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.CmdList = New Infragistics.Win.Misc.UltraButton()
        Me.Txt_Ten_Server = New System.Windows.Forms.ComboBox()
        Me.Lst_database = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SuspendLayout()
        Me.CmdOK.Name = "CmdOK"
        Me.CmdThoat.Name = "CmdThoat"
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.CmdList.Name = "CmdList"
        Me.Txt_Ten_Server.Name = "Txt_Ten_Server"
        Me.Lst_database.Name = "Lst_database"
        Me.GroupBox1.Name = "GroupBox1"
        Me.Controls.Add(Me.CmdOK)
        Me.Controls.Add(Me.CmdThoat)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.CmdList)
        Me.Controls.Add(Me.Txt_Ten_Server)
        Me.Controls.Add(Me.Lst_database)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ServerSelectDialog"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents CmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdThoat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CmdList As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Txt_Ten_Server As System.Windows.Forms.ComboBox
    Friend WithEvents Lst_database As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
