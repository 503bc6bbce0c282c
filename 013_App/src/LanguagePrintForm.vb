Imports ADODB

Public NotInheritable Class LanguagePrintForm
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' This dialog holds an ADODB connection, not the SqlClient connection the other print dialog
    ''' uses.
    ''' </summary>
    Dim cnn As Connection

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
