<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CustomerCodeForm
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

    Friend WithEvents Label1 As Label
    Friend WithEvents TxtMaSoDen_2 As TextBox
    Friend WithEvents Txtmadi As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CmdLayMaKH As Button
    Friend WithEvents CmdCapNhatMaKH As Button
    Friend WithEvents TxtMaSoDen_1 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Cbo_KieuLayMa As ComboBox
    Friend WithEvents Button1 As Button
    Friend WithEvents _txtTenkh As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtNvCai As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents _txtCaiMoiNangCap As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents _txtAllThongTin As TextBox
End Class
