Public Class listusu

End Class
