''' <summary>
''' Cifra y descifra con DES, de clave fija, los valores de los archivos de configuracion *.dp.
''' El texto cifrado sale en Base64, en una sola linea, porque los archivos se leen con ReadLine.
''' </summary>
Public Class encriptador

    Private ReadOnly clave() As Byte = System.Text.Encoding.ASCII.GetBytes("Sf1N3t.d")
    Private ReadOnly vector() As Byte = System.Text.Encoding.ASCII.GetBytes("vLnX2009")

    Public Function EncriptarCadena(ByVal cadena As String) As String
        Dim des As New System.Security.Cryptography.DESCryptoServiceProvider
        Dim datos() As Byte = System.Text.Encoding.UTF8.GetBytes(If(cadena, ""))
        Return Convert.ToBase64String(des.CreateEncryptor(clave, vector).TransformFinalBlock(datos, 0, datos.Length))
    End Function

    ''' <summary>
    ''' Un archivo vacio se lee como Nothing y da "".
    ''' </summary>
    Public Function DesEncriptarCadena(ByVal cadena As String) As String
        If cadena = "" Then Return ""
        Dim des As New System.Security.Cryptography.DESCryptoServiceProvider
        Dim datos() As Byte = Convert.FromBase64String(cadena)
        Return System.Text.Encoding.UTF8.GetString(des.CreateDecryptor(clave, vector).TransformFinalBlock(datos, 0, datos.Length))
    End Function

End Class
