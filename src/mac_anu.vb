Public Class mac_anu

End Class
