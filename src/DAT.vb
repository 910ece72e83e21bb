Public Class DAT

End Class
