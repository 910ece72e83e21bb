Public Class select_establecimiento

End Class
