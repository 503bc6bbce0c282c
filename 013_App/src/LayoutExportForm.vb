Partial Public NotInheritable Class LayoutExportForm

End Class
