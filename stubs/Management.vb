' Stand-in for System.Management (WMI), which throws NotImplementedException under Mono.
' It answers the one query the program makes, "SELECT * FROM Win32_DiskDrive", from Linux's
' /sys/block: one object per disk with InterfaceType, Model and SerialNumber ("" where the
' kernel gives none).
Namespace Global.System.Management

    Public Class ManagementObjectSearcher
        Private ReadOnly consulta As String

        Public Sub New(ByVal queryString As String)
            consulta = queryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim discos As New Global.System.Collections.Generic.List(Of ManagementObject)
            ' Any query that does not name Win32_DiskDrive throws NotSupportedException here,
            ' whereas the real searcher runs any WQL query.
            If consulta.IndexOf("Win32_DiskDrive", StringComparison.OrdinalIgnoreCase) < 0 Then
                Throw New NotSupportedException(consulta)
            End If
            For Each bloque As String In Global.System.IO.Directory.GetDirectories("/sys/block")
                Dim dispositivo As String = Global.System.IO.Path.Combine(bloque, "device")
                ' Only block devices backed by hardware have a device link (not loop or ram).
                If Not Global.System.IO.Directory.Exists(dispositivo) Then Continue For
                Dim disco As New ManagementObject
                disco.propiedades("InterfaceType") = Subsistema(dispositivo)
                disco.propiedades("Model") = Leer(Global.System.IO.Path.Combine(dispositivo, "model"))
                Dim serie As String = Leer(Global.System.IO.Path.Combine(dispositivo, "serial"))
                If serie = "" Then serie = Leer(Global.System.IO.Path.Combine(bloque, "serial"))
                disco.propiedades("SerialNumber") = serie
                discos.Add(disco)
            Next
            Return New ManagementObjectCollection(discos)
        End Function

        Private Shared Function Leer(ByVal archivo As String) As String
            If Not Global.System.IO.File.Exists(archivo) Then Return ""
            Try
                Return Global.System.IO.File.ReadAllText(archivo).Trim()
            Catch ex As Global.System.IO.IOException
                Return ""
            End Try
        End Function

        ' The bus the disk hangs from, as its modalias names it: "virtio:d0000...", "scsi:t-0x00".
        Private Shared Function Subsistema(ByVal dispositivo As String) As String
            Dim alias_ As String = Leer(Global.System.IO.Path.Combine(dispositivo, "modalias"))
            If alias_.IndexOf(":"c) < 0 Then Return ""
            Return alias_.Substring(0, alias_.IndexOf(":"c)).ToUpperInvariant()
        End Function
    End Class

    ''' <summary>
    ''' This collection is only enumerable. Unlike the real collection, it has no Count and does not
    ''' implement ICollection.
    ''' </summary>
    Public Class ManagementObjectCollection
        Implements Global.System.Collections.Generic.IEnumerable(Of ManagementObject)

        Private ReadOnly objetos As Global.System.Collections.Generic.List(Of ManagementObject)

        Friend Sub New(ByVal lista As Global.System.Collections.Generic.List(Of ManagementObject))
            objetos = lista
        End Sub

        Public Function GetEnumerator() As Global.System.Collections.Generic.IEnumerator(Of ManagementObject) Implements Global.System.Collections.Generic.IEnumerable(Of ManagementObject).GetEnumerator
            Return objetos.GetEnumerator()
        End Function

        Private Function GetEnumeratorNoGenerico() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return objetos.GetEnumerator()
        End Function
    End Class

    Public Class ManagementObject
        Friend ReadOnly propiedades As New Global.System.Collections.Generic.Dictionary(Of String, Object)

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                ' An unknown property name throws KeyNotFoundException here, while the real
                ' indexer throws ManagementException.
                Return propiedades(propertyName)
            End Get
        End Property
    End Class

End Namespace
