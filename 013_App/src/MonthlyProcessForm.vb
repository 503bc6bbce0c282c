Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' Controls and the Dispose override are declared in the designer-generated partial of this class.
''' </summary>
Public NotInheritable Class MonthlyProcessForm

End Class
