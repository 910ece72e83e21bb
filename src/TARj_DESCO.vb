Public Class TARj_DESCO

End Class
