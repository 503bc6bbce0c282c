Partial Public Class ProgressForm2

End Class
