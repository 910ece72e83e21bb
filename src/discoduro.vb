''' <summary>
''' Datos de un disco duro leidos por WMI (Win32_DiskDrive).
''' </summary>
Public Class discoduro
    Public Property Tipo As String
    Public Property Modelo As String
    Public Property Serial As String
End Class
