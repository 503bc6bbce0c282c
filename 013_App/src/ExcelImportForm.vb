Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports ADODB
''' <summary>
''' Base class Form and all controls come from the designer part.
''' </summary>
Public Class ExcelImportForm
    Dim DbOLE As Connection

End Class
