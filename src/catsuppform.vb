Public Class catsuppform

End Class
