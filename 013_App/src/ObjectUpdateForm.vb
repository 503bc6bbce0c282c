Partial Public Class ObjectUpdateForm

End Class
