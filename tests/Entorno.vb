Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.Sockets

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The machine of the tests: a Program Files folder (the environment variable programfiles), the
''' SierraDocs and SierraLics folders on the working directory's "drive", the SQL Server stand-in
''' and a static web server for the vendor's files, both on 127.0.0.1 and started as the README
''' starts them.
''' </summary>
Public Class Entorno
    Implements IDisposable

    ''' <summary>
    ''' The sa password, which Cadena uses unless a test passes another.
    ''' </summary>
    Public Const PswSql As String = "Prueba-Sa1"
    Public ReadOnly Raiz, Pf, Web, Docs, Lics As String
    Public ReadOnly PuertoSql, PuertoWeb As Integer
    Private ReadOnly procSql, procWeb As Process

    Public Sub New()
        ' The process id in the folder name keeps two test runs from sharing a folder.
        Raiz = Path.Combine(Path.GetTempPath(), "LorvoVioTests" & Process.GetCurrentProcess().Id)
        Pf = Path.Combine(Raiz, "pf")
        Web = Path.Combine(Raiz, "web")
        Directory.CreateDirectory(Pf)
        Directory.CreateDirectory(Web)
        ' Code that reads the programfiles variable resolves Program Files to Pf.
        Environment.SetEnvironmentVariable("programfiles", Pf)
        ' CurDir() now returns Raiz, so the two folders below sit under its first two characters,
        ' the prefix the program treats as the drive.
        Directory.SetCurrentDirectory(Raiz)
        Docs = Mid(CurDir(), 1, 2) & "\SierraDocs"
        Lics = Mid(CurDir(), 1, 2) & "\SierraLics"
        Directory.CreateDirectory(Docs)
        Directory.CreateDirectory(Lics)

        Dim dirBin As String = AppDomain.CurrentDomain.BaseDirectory
        ' Both servers are started before waiting on either, so they start up at the same time.
        PuertoSql = PuertoLibre()
        ' The server receives its port, the sa password, a data folder under Raiz and the Sql
        ' folder next to the test binaries, each as a separate quoted argument.
        procSql = Iniciar("mono", """" & Path.Combine(dirBin, "SqlServer.exe") & """ " & PuertoSql & " " & PswSql & " """ & Path.Combine(Raiz, "datos") & """ """ & Path.Combine(dirBin, "Sql") & """")
        PuertoWeb = PuertoLibre()
        ' Serves the files placed in Web, on loopback only.
        procWeb = Iniciar("python3", "-m http.server " & PuertoWeb & " --bind 127.0.0.1 --directory """ & Web & """")
        Esperar(PuertoSql)
        Esperar(PuertoWeb)
    End Sub

    Public Function Cadena(ByVal catalogo As String, Optional ByVal psw As String = PswSql) As String
        ' SqlClient reads "host,port" in Data Source. psw lets a test request a login with a wrong
        ' password.
        Return "Data Source=127.0.0.1," & PuertoSql & ";User ID=sa;Password=" & psw & ";Initial Catalog=" & catalogo
    End Function

    ' Runs one statement through SqlClient and returns its rows.
    Public Function Sql(ByVal catalogo As String, ByVal texto As String, ParamArray valores As Object()) As List(Of Object())
        Dim filas As New List(Of Object())
        Using cnn As New SqlConnection(Cadena(catalogo)), cmd As New SqlCommand(texto, cnn)
            For i As Integer = 0 To valores.Length - 1
                ' Parameters are named by position: the first value is @p0, the second @p1, and so
                ' on.
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            cnn.Open()
            ' ExecuteReader also runs statements that return no rows, such as DELETE or INSERT,
            ' and those give an empty list.
            Using rdr As SqlDataReader = cmd.ExecuteReader()
                While rdr.Read()
                    Dim fila(rdr.FieldCount - 1) As Object
                    ' GetValues fills the row in column order, and a NULL stays DBNull.Value.
                    rdr.GetValues(fila)
                    filas.Add(fila)
                End While
            End Using
        End Using
        Return filas
    End Function

    Private Shared Function PuertoLibre() As Integer
        ' Port 0 lets the system pick a free port. The port is read back and then released for the
        ' server to bind.
        Dim lsn As New TcpListener(IPAddress.Loopback, 0)
        lsn.Start()
        Dim puerto As Integer = CType(lsn.LocalEndpoint, IPEndPoint).Port
        lsn.Stop()
        Return puerto
    End Function

    Private Shared Function Iniciar(ByVal programa As String, ByVal args As String) As Process
        Dim psi As New ProcessStartInfo(programa, args)
        ' False starts the program directly with args rather than through the shell.
        psi.UseShellExecute = False
        Return Process.Start(psi)
    End Function

    Private Shared Sub Esperar(ByVal puerto As Integer)
        ' Up to 100 tries 100 ms apart, about 10 s in total. If the port never opens, the loop
        ' ends quietly and tests fail later when they connect.
        For i As Integer = 1 To 100
            Try
                Using cli As New TcpClient("127.0.0.1", puerto)
                    Exit Sub
                End Using
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        procSql.Kill()
        procWeb.Kill()
        ' The current directory is moved out of Raiz before Raiz is deleted, since a directory in
        ' use cannot be removed on every system.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Raiz, True)
        Directory.Delete(Docs, True)
        Directory.Delete(Lics, True)
        ' The drive prefix itself is removed only when nothing else is left in it.
        If Directory.GetFileSystemEntries(Mid(Raiz, 1, 2)).Length = 0 Then Directory.Delete(Mid(Raiz, 1, 2))
    End Sub
End Class

''' <summary>
''' xUnit creates one Entorno for every class marked Collection("Entorno"), passes it to their
''' constructors and disposes it after the last of their tests.
''' </summary>
<CollectionDefinition("Entorno")>
Public Class ColeccionEntorno
    Implements ICollectionFixture(Of Entorno)
End Class
