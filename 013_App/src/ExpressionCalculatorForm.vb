Imports System.Data.Odbc
Imports DevExpress.XtraEditors
''' <summary>
''' Sealed; the designer partial supplies controls, disposal and the XtraForm base.
''' </summary>
Public NotInheritable Class ExpressionCalculatorForm

End Class
