Imports ADODB

Partial Public Class TaxListForm

    Private dbConnection As Connection

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Load, key-down and close handlers are attached here, once per form instance.
        AddHandler Me.FormClosed, AddressOf TaxListForm_FormClosed
        AddHandler Me.KeyDown, AddressOf TaxListForm_KeyDown
        AddHandler Me.Load, AddressOf TaxListForm_Load
    End Sub

End Class
