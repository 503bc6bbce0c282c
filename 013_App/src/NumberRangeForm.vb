Option Strict Off
Option Explicit On

Public NotInheritable Class NumberRangeForm

    ''' <summary>
    ''' The debugger steps over this constructor and its handler wiring.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Wired after InitializeComponent, since the editors, buttons and progress bar are Nothing
        ' until it creates them.
        AddHandler Me.FormClosed, AddressOf Form_FormClosed
        AddHandler Me.Load, AddressOf Form_Load
        AddHandler Me.OkButton.Click, AddressOf OkButton_Click
        AddHandler Me.CancelButton.Click, AddressOf CancelButton_Click
        AddHandler Me.ToNumberEditor.KeyDown, AddressOf ToNumberEditor_KeyDown
        AddHandler Me.FromNumberEditor.KeyDown, AddressOf FromNumberEditor_KeyDown
        AddHandler Me.ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub

    Private connMain As ADODB.Connection

End Class
