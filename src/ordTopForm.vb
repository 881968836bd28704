Public Class ordTopForm

End Class
