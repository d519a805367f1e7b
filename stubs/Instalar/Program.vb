' Stand-in for Windows Installer running Instalar.msi: this program, served as Instalar.msi, carries
' its package as a zip appended to itself, followed by the zip's start offset (8 bytes, little-endian).
' Started (with /passive or any other argument) it installs each file of the zip into the Program
' Files folder, by the program's own rule: programfiles(x86) where processor_architecture is
' AMD64, else programfiles. Zip entries are paths under that folder, e.g.
' "Utilerias ALTAVIA/Autorizar Licencia/ZalvirioKey.exe".
Imports System.IO
Imports System.IO.Compression

Module Program
    Function Main(ByVal args As String()) As Integer
        Dim strPf As String = Environment.GetEnvironmentVariable("processor_architecture")
        If strPf = "AMD64" Then
            strPf = Environment.GetEnvironmentVariable("programfiles(x86)")
        Else
            strPf = Environment.GetEnvironmentVariable("programfiles")
        End If

        Dim paquete As Byte() = File.ReadAllBytes(Reflection.Assembly.GetEntryAssembly().Location)
        Dim inicio As Integer = CInt(BitConverter.ToInt64(paquete, paquete.Length - 8))
        Using zip As New ZipArchive(New MemoryStream(paquete, inicio, paquete.Length - 8 - inicio), ZipArchiveMode.Read)
            For Each entrada As ZipArchiveEntry In zip.Entries
                Dim destino As String = Path.Combine(strPf, entrada.FullName)
                Directory.CreateDirectory(Path.GetDirectoryName(destino))
                entrada.ExtractToFile(destino, True)
            Next
        End Using
        Return 0
    End Function
End Module
