Public Class KeyForm

End Class
