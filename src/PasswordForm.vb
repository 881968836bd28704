Public Class PasswordForm

End Class
