' Stand-in for ComponentAce ZipForge (not served by NuGet): only the members that Form1 calls,
' handing on to System.IO.Compression.
Imports System.IO
Imports System.IO.Compression

Namespace Global.ComponentAce.Compression.ZipForge

    Public Class ZipForge
        Private zipArchivo As ZipArchive

        Public Property FileName As String
        Public Property BaseDir As String

        Public Sub OpenArchive(ByVal modo As FileMode)
            zipArchivo = New ZipArchive(New FileStream(FileName, modo), ZipArchiveMode.Read)
        End Sub

        ' Extrae a BaseDir las entradas cuyo nombre cumple la máscara (comodines * y ?).
        Public Sub ExtractFiles(ByVal mascara As String)
            For Each entrada As ZipArchiveEntry In zipArchivo.Entries
                If entrada.Name <> "" AndAlso entrada.Name Like mascara Then
                    Dim destino As String = Path.Combine(BaseDir, entrada.FullName)
                    Directory.CreateDirectory(Path.GetDirectoryName(destino))
                    entrada.ExtractToFile(destino, True)
                End If
            Next
        End Sub

        Public Sub CloseArchive()
            If zipArchivo IsNot Nothing Then
                zipArchivo.Dispose()
                zipArchivo = Nothing
            End If
        End Sub
    End Class

End Namespace
