Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports System
''' <summary>
''' The designer half derives from plain Form and declares the filter controls.
''' </summary>
Public NotInheritable Class ColumnFilterEditorForm
    Private bieuthuc As String
    Private loaithuchien As String
    Private kyhieucot As String
End Class
