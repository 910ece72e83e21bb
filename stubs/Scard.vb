' Stand-in for the contactless card reader: the PC/SC calls (winscard) and the reader maker's
' library (ScardCL). There is no reader here: a card "lies on the reader" while lector.txt, in
' the working folder, holds its UID bytes in hex ("04 A1 B2 C3"). No file, or an empty one, means
' no card, and SCardConnect then answers SCARD_E_NO_SMARTCARD.
Public Module Scard

    Public Const NUM_READERS As Integer = 10
    Public Const READER_NAME_LENGTH As Integer = 256

    Public Const SCARD_S_SUCCESS As Integer = 0
    Public Const SCARD_SCOPE_USER As Integer = 0
    Public Const SCARD_SHARE_SHARED As Integer = 2
    Public Const SCARD_PROTOCOL_T1 As Integer = 2
    Public Const SCARD_ATTR_ATR_STRING As Integer = &H90303

    Public Const SCARD_E_CANCELLED As Integer = &H80100002
    Public Const SCARD_E_INVALID_HANDLE As Integer = &H80100003
    Public Const SCARD_E_INVALID_PARAMETER As Integer = &H80100004
    Public Const SCARD_E_INVALID_TARGET As Integer = &H80100005
    Public Const SCARD_E_NO_MEMORY As Integer = &H80100006
    Public Const SCARD_F_WAITED_TOO_LONG As Integer = &H80100007
    Public Const SCARD_E_INSUFFICIENT_BUFFER As Integer = &H80100008
    Public Const SCARD_E_UNKNOWN_READER As Integer = &H80100009
    Public Const SCARD_E_TIMEOUT As Integer = &H8010000A
    Public Const SCARD_E_SHARING_VIOLATION As Integer = &H8010000B
    Public Const SCARD_E_NO_SMARTCARD As Integer = &H8010000C
    Public Const SCARD_E_UNKNOWN_CARD As Integer = &H8010000D
    Public Const SCARD_E_CANT_DISPOSE As Integer = &H8010000E
    Public Const SCARD_E_PROTO_MISMATCH As Integer = &H8010000F
    Public Const SCARD_E_NOT_READY As Integer = &H80100010
    Public Const SCARD_E_INVALID_VALUE As Integer = &H80100011
    Public Const SCARD_E_SYSTEM_CANCELLED As Integer = &H80100012
    Public Const SCARD_F_COMM_ERROR As Integer = &H80100013
    Public Const SCARD_F_UNKNOWN_ERROR As Integer = &H80100014
    Public Const SCARD_E_INVALID_ATR As Integer = &H80100015
    Public Const SCARD_E_NOT_TRANSACTED As Integer = &H80100016
    Public Const SCARD_E_READER_UNAVAILABLE As Integer = &H80100017
    Public Const SCARD_P_SHUTDOWN As Integer = &H80100018
    Public Const SCARD_E_PCI_TOO_SMALL As Integer = &H80100019
    Public Const SCARD_E_READER_UNSUPPORTED As Integer = &H8010001A
    Public Const SCARD_E_DUPLICATE_READER As Integer = &H8010001B
    Public Const SCARD_E_CARD_UNSUPPORTED As Integer = &H8010001C
    Public Const SCARD_E_NO_SERVICE As Integer = &H8010001D
    Public Const SCARD_E_SERVICE_STOPPED As Integer = &H8010001E
    Public Const SCARD_E_UNEXPECTED As Integer = &H8010001F
    Public Const SCARD_E_ICC_INSTALLATION As Integer = &H80100020
    Public Const SCARD_E_ICC_CREATEORDER As Integer = &H80100021
    Public Const SCARD_E_UNSUPPORTED_FEATURE As Integer = &H80100022
    Public Const SCARD_E_DIR_NOT_FOUND As Integer = &H80100023
    Public Const SCARD_E_FILE_NOT_FOUND As Integer = &H80100024
    Public Const SCARD_E_NO_DIR As Integer = &H80100025
    Public Const SCARD_E_NO_FILE As Integer = &H80100026
    Public Const SCARD_E_NO_ACCESS As Integer = &H80100027
    Public Const SCARD_E_WRITE_TOO_MANY As Integer = &H80100028
    Public Const SCARD_E_BAD_SEEK As Integer = &H80100029
    Public Const SCARD_E_INVALID_CHV As Integer = &H8010002A
    Public Const SCARD_E_UNKNOWN_RES_MNG As Integer = &H8010002B
    Public Const SCARD_E_NO_SUCH_CERTIFICATE As Integer = &H8010002C
    Public Const SCARD_E_CERTIFICATE_UNAVAILABLE As Integer = &H8010002D
    Public Const SCARD_E_NO_READERS_AVAILABLE As Integer = &H8010002E
    Public Const SCARD_E_COMM_DATA_LOST As Integer = &H8010002F
    Public Const SCARD_W_UNSUPPORTED_CARD As Integer = &H80100065
    Public Const SCARD_W_UNRESPONSIVE_CARD As Integer = &H80100066
    Public Const SCARD_W_UNPOWERED_CARD As Integer = &H80100067
    Public Const SCARD_W_RESET_CARD As Integer = &H80100068
    Public Const SCARD_W_REMOVED_CARD As Integer = &H80100069
    Public Const SCARD_W_SECURITY_VIOLATION As Integer = &H8010006A
    Public Const SCARD_W_WRONG_CHV As Integer = &H8010006B
    Public Const SCARD_W_CHV_BLOCKED As Integer = &H8010006C
    Public Const SCARD_W_EOF As Integer = &H8010006D
    Public Const SCARD_W_CANCELLED_BY_USER As Integer = &H8010006E

    ' ATR of a Mifare Standard 1K card on a contactless reader (PC/SC part 3, card name 00 01).
    Private ReadOnly ATR_MIFARE_1K() As Byte = {&H3B, &H8F, &H80, &H1, &H80, &H4F, &HC, &HA0, &H0, &H0, &H3, &H6, &H3, &H0, &H1, &H0, &H0, &H0, &H0, &H6A}

    ''' <summary>
    ''' Always succeeds with handle 1 whatever the scope, unlike winscard, which fails with
    ''' SCARD_E_NO_SERVICE when the smart card service is not running.
    ''' </summary>
    Public Function SCardEstablishContext(ByVal dwScope As Integer, ByVal pvReserved1 As Integer, ByVal pvReserved2 As Integer, ByRef phContext As Integer) As Integer
        phContext = 1
        Return SCARD_S_SUCCESS
    End Function

    ' The reader names would go into the bytes that follow mszGroups; only the empty list's
    ' terminator can be written through one byte.
    Public Function SCardListReaders(ByVal hContext As Integer, ByRef mszGroups As Byte, ByRef mszReaders As Byte, ByRef pcchReaders As Integer) As Integer
        ' Reports success with an empty list, whereas winscard answers
        ' SCARD_E_NO_READERS_AVAILABLE when no reader is attached.
        If hContext = 0 Then Return SCARD_E_INVALID_HANDLE
        mszReaders = 0
        pcchReaders = 1
        Return SCARD_S_SUCCESS
    End Function

    Public Function SCardConnect(ByVal hContext As Integer, ByVal szReader As String, ByVal dwShareMode As Integer, ByVal dwPreferredProtocols As Integer, ByRef phCard As Integer, ByRef pdwActiveProtocol As Integer) As Integer
        If hContext = 0 Then Return SCARD_E_INVALID_HANDLE
        ' The reader name, share mode and preferred protocols are ignored, and T1 is always
        ' chosen. Winscard rejects a reader name it does not know with SCARD_E_UNKNOWN_READER.
        If TarjetaEnLector().Length = 0 Then Return SCARD_E_NO_SMARTCARD
        phCard = 1
        pdwActiveProtocol = SCARD_PROTOCOL_T1
        Return SCARD_S_SUCCESS
    End Function

    Public Function SCardGetAttrib(ByVal hCard As Integer, ByVal dwAttrId As Integer, ByRef pbAttr As Byte, ByRef pcbAttrLen As Integer) As Integer
        If hCard = 0 Then Return SCARD_E_INVALID_HANDLE
        If dwAttrId <> SCARD_ATTR_ATR_STRING Then Return SCARD_E_UNSUPPORTED_FEATURE
        ' Always returns the same fixed ATR, not one read from the card.
        Return Copiar(ATR_MIFARE_1K, pbAttr, pcbAttrLen, pcbAttrLen)
    End Function

    ' The UID bytes of the card that lies on the reader; none when there is no card.
    Friend Function TarjetaEnLector() As Byte()
        Dim archivo As String = IO.Path.Combine(IO.Directory.GetCurrentDirectory(), "lector.txt")
        If Not IO.File.Exists(archivo) Then Return New Byte() {}
        Dim partes() As String = IO.File.ReadAllText(archivo).Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        Return Array.ConvertAll(partes, Function(p) Convert.ToByte(p, 16))
    End Function

    ' Writes the bytes into the caller's buffer, whose first element came ByRef, as the native
    ' call writes through the pointer it is given.
    Friend Function Copiar(ByVal datos() As Byte, ByRef destino As Byte, ByVal capacidad As Integer, ByRef longitud As Integer) As Integer
        If capacidad < datos.Length Then Return SCARD_E_INSUFFICIENT_BUFFER
        For i As Integer = 0 To datos.Length - 1
            Runtime.CompilerServices.Unsafe.Add(destino, i) = datos(i)
        Next
        longitud = datos.Length
        Return SCARD_S_SUCCESS
    End Function

End Module

Public Module ScardCL

    Public Function SCardCLGetUID(ByVal hCard As Integer, ByRef pbUID As Byte, ByVal ulUIDBufLen As Integer, ByRef pulnByteUID As Integer) As Integer
        If hCard = 0 Then Return SCARD_E_INVALID_HANDLE
        Dim uid() As Byte = TarjetaEnLector()
        If uid.Length = 0 Then Return SCARD_W_REMOVED_CARD
        Return Copiar(uid, pbUID, ulUIDBufLen, pulnByteUID)
    End Function

End Module
