Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data.Odbc
Imports System.Windows.Forms
Imports System.Drawing
Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpressionCalculatorForm
    Inherits DevExpress.XtraEditors.XtraForm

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

    Friend WithEvents CompanyCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExpressionInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ResultInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExpressionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DecimalInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        CompanyCodeLabel = New LabelControl() : ExpressionLabel = New LabelControl() : ExpressionInput = New TextEdit()
        LabelControl2 = New LabelControl() : DecimalInput = New TextEdit() : ResultInput = New TextEdit() : OkButton = New SimpleButton()
        SuspendLayout()
        CompanyCodeLabel.Bounds = New Rectangle(12, 10, 300, 20)
        CompanyCodeLabel.Text = "MÁY TÍNH BIỂU THỨC"
        ExpressionLabel.Bounds = New Rectangle(12, 40, 70, 20)
        ExpressionLabel.Text = "Biểu thức"
        ExpressionInput.Bounds = New Rectangle(90, 37, 300, 21)
        LabelControl2.Bounds = New Rectangle(12, 68, 70, 20)
        LabelControl2.Text = "Số lẻ"
        DecimalInput.Bounds = New Rectangle(90, 65, 50, 21)
        DecimalInput.Text = "2"
        ResultInput.Bounds = New Rectangle(150, 65, 150, 21)
        ResultInput.ReadOnly = True
        OkButton.Bounds = New Rectangle(310, 63, 80, 25)
        OkButton.Text = "Tính"
        AcceptButton = OkButton
        ClientSize = New Size(402, 100)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Máy tính biểu thức"
        Controls.AddRange(New Control() {CompanyCodeLabel, ExpressionLabel, ExpressionInput, LabelControl2, DecimalInput, ResultInput, OkButton})
        Name = "ExpressionCalculatorForm"
        ResumeLayout(False)
    End Sub
End Class
