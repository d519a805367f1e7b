' Stand-in for SQL Server: a TDS server on 127.0.0.1 that runs each statement on a SQLite file
' per Initial Catalog (Mono.Data.Sqlite). It speaks only what the program's SqlClient sends:
' PRELOGIN (no encryption), LOGIN7 with user sa, SQL batches and the sp_executesql RPC.
' Use: mono SqlServer.exe <port> <sa password> <data folder> <folder of the table scripts>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Mono.Data.Sqlite

Module Program
    Private strPassword, strCarpetaDatos, strCarpetaScripts As String

    Sub Main(ByVal args As String())
        strPassword = args(1)
        strCarpetaDatos = args(2)
        strCarpetaScripts = args(3)
        Directory.CreateDirectory(strCarpetaDatos)

        Dim lsn As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        lsn.Start()
        Console.WriteLine("SQL Server stand-in on 127.0.0.1:" & args(0))
        Do
            Dim cli As TcpClient = lsn.AcceptTcpClient()
            Dim hilo As New Thread(Sub() Atender(cli))
            hilo.IsBackground = True
            hilo.Start()
        Loop
    End Sub

    Private Sub Atender(ByVal cli As TcpClient)
        Dim s As NetworkStream = cli.GetStream()
        Dim cnn As SqliteConnection = Nothing
        Try
            Do
                Dim tipo As Byte
                Dim msg As Byte() = LeerMensaje(s, tipo)
                If msg Is Nothing Then Exit Do
                Select Case tipo
                    Case &H12
                        Enviar(s, RespuestaPrelogin())
                    Case &H10
                        cnn = Login(s, msg)
                        If cnn Is Nothing Then Exit Do
                    Case &H1
                        Dim pos As Integer = BitConverter.ToInt32(msg, 0)
                        Enviar(s, Ejecutar(cnn, Encoding.Unicode.GetString(msg, pos, msg.Length - pos), New Dictionary(Of String, Object), False))
                    Case &H3
                        Enviar(s, Rpc(cnn, msg))
                    ' An attention message gets a DONE reply at once. Each statement here runs to
                    ' completion before the next message is read, so nothing is cancelled, unlike
                    ' SQL Server, which stops the running batch.
                    Case &H6
                        Enviar(s, Fin(&HFD, &H20, 0))
                End Select
            Loop
        Catch ex As IOException
        Finally
            If cnn IsNot Nothing Then cnn.Dispose()
            cli.Close()
        End Try
    End Sub

    ' Un mensaje TDS: paquetes de 8 bytes de encabezado hasta el de estado EOM.
    Private Function LeerMensaje(ByVal s As Stream, ByRef tipo As Byte) As Byte()
        Dim datos As New MemoryStream
        Do
            Dim enc As Byte() = LeerBytes(s, 8)
            If enc Is Nothing Then Return Nothing
            tipo = enc(0)
            Dim cuerpo As Byte() = LeerBytes(s, (CInt(enc(2)) << 8 Or enc(3)) - 8)
            If cuerpo Is Nothing Then Return Nothing
            datos.Write(cuerpo, 0, cuerpo.Length)
            If (enc(1) And 1) = 1 Then Return datos.ToArray()
        Loop
    End Function

    Private Function LeerBytes(ByVal s As Stream, ByVal n As Integer) As Byte()
        Dim buf(n - 1) As Byte
        Dim leidos As Integer = 0
        While leidos < n
            Dim k As Integer = s.Read(buf, leidos, n - leidos)
            If k = 0 Then Return Nothing
            leidos += k
        End While
        Return buf
    End Function

    ' Respuesta tabular (tipo 4) en paquetes de 4096 bytes.
    Private Sub Enviar(ByVal s As Stream, ByVal datos As Byte())
        Dim pos As Integer = 0
        Dim id As Byte = 1
        Do
            Dim n As Integer = Math.Min(4088, datos.Length - pos)
            Dim ultimo As Boolean = pos + n = datos.Length
            Dim enc As Byte() = {4, CByte(If(ultimo, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And &HFF), 0, 0, id, 0}
            s.Write(enc, 0, 8)
            s.Write(datos, pos, n)
            pos += n
            id = CByte((id + 1) And &HFF)
            If ultimo Then Exit Do
        Loop
    End Sub

    ' VERSION, ENCRYPTION (no soportada), INSTOPT, THREADID y MARS.
    Private Function RespuestaPrelogin() As Byte()
        Return {0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 4, 4, 0, 38, 0, 1, &HFF,
                11, 0, 12, &H38, 0, 0, 2, 0, 0, 0, 0, 0, 0}
    End Function

    Private Function Login(ByVal s As Stream, ByVal msg As Byte()) As SqliteConnection
        Dim strUsuario As String = CampoLogin(msg, 40)
        Dim strBase As String = CampoLogin(msg, 68)
        Dim ib As Integer = BitConverter.ToUInt16(msg, 44)
        Dim psw(BitConverter.ToUInt16(msg, 46) * 2 - 1) As Byte
        For i As Integer = 0 To psw.Length - 1
            Dim b As Integer = msg(ib + i) Xor &HA5
            psw(i) = CByte(((b << 4) And &HF0) Or (b >> 4))
        Next
        Dim w As New MemoryStream

        ' Only the login sa is accepted, checked against the password from the command line. SQL
        ' Server checks any login it holds.
        If strUsuario <> "sa" OrElse Encoding.Unicode.GetString(psw) <> strPassword Then
            Errores(w, 18456, 14, "Login failed for user '" & strUsuario & "'.")
            Fin(w, &HFD, 2, 0)
            Enviar(s, w.ToArray())
            Return Nothing
        End If

        Dim strArchivo As String = Path.Combine(strCarpetaDatos, strBase & ".db")
        Dim strScript As String = Path.Combine(strCarpetaScripts, strBase & ".sql")
        ' A catalog that has a script but no .db file is created by running that script at first
        ' login. SQL Server would need the database to exist already.
        If Not File.Exists(strArchivo) AndAlso Not File.Exists(strScript) Then
            Errores(w, 4060, 11, "Cannot open database """ & strBase & """ requested by the login. The login failed.")
            Fin(w, &HFD, 2, 0)
            Enviar(s, w.ToArray())
            Return Nothing
        End If

        Dim cnn As New SqliteConnection("Data Source=" & strArchivo)
        SyncLock GetType(Program)
            Dim nuevo As Boolean = Not File.Exists(strArchivo)
            cnn.Open()
            If nuevo Then
                Using cmd As New SqliteCommand(File.ReadAllText(strScript), cnn)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End SyncLock

        ' ENVCHANGE: base de datos, intercalación y tamaño de paquete; LOGINACK; DONE.
        Dim env As New MemoryStream
        ' The packet size is reported as 4096 whatever the client asked for. SQL Server can grant
        ' the size the client requests.
        env.WriteByte(1) : BVarChar(env, strBase) : BVarChar(env, "master")
        Token(w, &HE3, env.ToArray())
        Token(w, &HE3, New Byte() {7, 5, 9, 4, &HD0, 0, &H34, 0})
        env = New MemoryStream
        env.WriteByte(4) : BVarChar(env, "4096") : BVarChar(env, "4096")
        Token(w, &HE3, env.ToArray())
        Dim ack As New MemoryStream
        ack.Write(New Byte() {1, &H74, 0, 0, 4}, 0, 5)
        BVarChar(ack, "Microsoft SQL Server")
        ack.Write(New Byte() {11, 0, 12, &H38}, 0, 4)
        Token(w, &HAD, ack.ToArray())
        Fin(w, &HFD, 0, 0)
        Enviar(s, w.ToArray())
        Return cnn
    End Function

    Private Function CampoLogin(ByVal msg As Byte(), ByVal pos As Integer) As String
        Return Encoding.Unicode.GetString(msg, BitConverter.ToUInt16(msg, pos), BitConverter.ToUInt16(msg, pos + 2) * 2)
    End Function

    ' sp_executesql: @stmt, la declaración de parámetros y los parámetros.
    Private Function Rpc(ByVal cnn As SqliteConnection, ByVal msg As Byte()) As Byte()
        Dim pos As Integer = BitConverter.ToInt32(msg, 0)
        Dim largo As Integer = BitConverter.ToUInt16(msg, pos)
        Dim strProc As String
        If largo = &HFFFF Then
            strProc = If(BitConverter.ToUInt16(msg, pos + 2) = 10, "sp_executesql", "")
            pos += 4
        Else
            strProc = Encoding.Unicode.GetString(msg, pos + 2, largo * 2)
            pos += 2 + largo * 2
        End If
        pos += 2

        Dim strSql As String = Nothing
        Dim prms As New Dictionary(Of String, Object)
        Dim intNum As Integer = 0
        While pos < msg.Length
            Dim strNombre As String = Encoding.Unicode.GetString(msg, pos + 1, msg(pos) * 2)
            pos += 1 + msg(pos) * 2 + 1
            Dim valor As Object = LeerValor(msg, pos)
            If intNum = 0 Then
                strSql = CStr(valor)
            ElseIf intNum > 1 Then
                prms(strNombre) = valor
            End If
            intNum += 1
        End While

        ' Any procedure other than sp_executesql gets error 2812, even when SQLite could run it.
        ' SQL Server runs any stored procedure that exists.
        If strProc.ToLowerInvariant() <> "sp_executesql" Then
            Dim w As New MemoryStream
            Errores(w, 2812, 16, "Could not find stored procedure '" & strProc & "'.")
            Fin(w, &HFE, 2, 0)
            Return w.ToArray()
        End If
        Return Ejecutar(cnn, strSql, prms, True)
    End Function

    ' TYPE_INFO y valor de un parámetro: cadenas, enteros y bits.
    Private Function LeerValor(ByVal msg As Byte(), ByRef pos As Integer) As Object
        Dim tipo As Byte = msg(pos)
        Select Case tipo
            Case &HE7, &HA7, &HEF, &HAF
                Dim maximo As Integer = BitConverter.ToUInt16(msg, pos + 1)
                pos += 8
                Dim datos As Byte()
                If maximo = &HFFFF Then
                    If BitConverter.ToUInt64(msg, pos) = UInt64.MaxValue Then
                        pos += 8
                        Return DBNull.Value
                    End If
                    pos += 8
                    Dim plp As New MemoryStream
                    Do
                        Dim trozo As Integer = BitConverter.ToInt32(msg, pos)
                        pos += 4
                        If trozo = 0 Then Exit Do
                        plp.Write(msg, pos, trozo)
                        pos += trozo
                    Loop
                    datos = plp.ToArray()
                Else
                    Dim n As Integer = BitConverter.ToUInt16(msg, pos)
                    pos += 2
                    If n = &HFFFF Then Return DBNull.Value
                    datos = New Byte(n - 1) {}
                    Array.Copy(msg, pos, datos, 0, n)
                    pos += n
                End If
                If tipo = &HE7 OrElse tipo = &HEF Then Return Encoding.Unicode.GetString(datos)
                Return Encoding.GetEncoding(1252).GetString(datos)
            Case &H26, &H68
                Dim n As Integer = msg(pos + 2)
                pos += 3
                Dim valor As Long = 0
                For i As Integer = n - 1 To 0 Step -1
                    valor = (valor << 8) Or msg(pos + i)
                Next
                pos += n
                If n = 0 Then Return DBNull.Value
                If tipo = &H68 Then Return valor <> 0
                If n = 4 Then Return CInt(valor)
                Return valor
            Case Else
                ' Parameter types beyond strings, integers and bits are refused here. SQL Server
                ' accepts them.
                Throw New NotSupportedException("TDS type " & tipo.ToString("X2"))
        End Select
    End Function

    ' Ejecuta en SQLite y arma la respuesta: COLMETADATA y ROW por columna NVARCHAR, DONE con la
    ' cuenta de renglones, o ERROR.
    Private Function Ejecutar(ByVal cnn As SqliteConnection, ByVal strSql As String, ByVal prms As Dictionary(Of String, Object), ByVal rpc As Boolean) As Byte()
        Dim w As New MemoryStream
        Dim tokDone As Byte = CByte(If(rpc, &HFF, &HFD))
        Dim intEstado As Integer = 0
        Try
            ' The statement text goes to SQLite unchanged, so SQL Server syntax that SQLite lacks
            ' comes back as an error instead of running.
            Using cmd As New SqliteCommand(strSql, cnn)
                For Each p As KeyValuePair(Of String, Object) In prms
                    cmd.Parameters.AddWithValue(p.Key, p.Value)
                Next
                Using rdr As SqliteDataReader = cmd.ExecuteReader()
                    Do
                        If rdr.FieldCount > 0 Then
                            Dim meta As New MemoryStream
                            meta.Write(BitConverter.GetBytes(CUShort(rdr.FieldCount)), 0, 2)
                            For i As Integer = 0 To rdr.FieldCount - 1
                                ' Every column is described as NVARCHAR, and each value is sent as
                                ' its invariant-culture text. SQL Server sends each column with
                                ' its own type.
                                meta.Write(New Byte() {0, 0, 0, 0, 1, 0, &HE7, &H40, &H1F, 9, 4, &HD0, 0, &H34}, 0, 14)
                                BVarChar(meta, rdr.GetName(i))
                            Next
                            w.WriteByte(&H81)
                            meta.WriteTo(w)
                            Dim n As Long = 0
                            While rdr.Read()
                                w.WriteByte(&HD1)
                                For i As Integer = 0 To rdr.FieldCount - 1
                                    If rdr.IsDBNull(i) Then
                                        w.Write(New Byte() {&HFF, &HFF}, 0, 2)
                                    Else
                                        Dim b As Byte() = Encoding.Unicode.GetBytes(Convert.ToString(rdr.GetValue(i), Globalization.CultureInfo.InvariantCulture))
                                        w.Write(BitConverter.GetBytes(CUShort(b.Length)), 0, 2)
                                        w.Write(b, 0, b.Length)
                                    End If
                                Next
                                n += 1
                            End While
                            Fin(w, tokDone, &H11, n, &HC1)
                        End If
                    Loop While rdr.NextResult()
                    If rdr.RecordsAffected >= 0 Then Fin(w, tokDone, &H11, rdr.RecordsAffected)
                End Using
            End Using
        Catch ex As SqliteException
            ' Every SQLite failure is reported as number 50000, class 16, with SQLite's message.
            ' SQL Server gives each kind of error its own number.
            Errores(w, 50000, 16, ex.Message)
            intEstado = 2
        End Try
        If rpc Then
            Token(w, &H79, BitConverter.GetBytes(0), False)
            Fin(w, &HFE, intEstado, 0)
        Else
            Fin(w, &HFD, intEstado, 0)
        End If
        Return w.ToArray()
    End Function

    Private Sub Errores(ByVal w As Stream, ByVal intNumero As Integer, ByVal intClase As Byte, ByVal strMensaje As String)
        Dim e As New MemoryStream
        e.Write(BitConverter.GetBytes(intNumero), 0, 4)
        e.WriteByte(1) : e.WriteByte(intClase)
        Dim b As Byte() = Encoding.Unicode.GetBytes(strMensaje)
        e.Write(BitConverter.GetBytes(CUShort(strMensaje.Length)), 0, 2)
        e.Write(b, 0, b.Length)
        BVarChar(e, "127.0.0.1") : BVarChar(e, "")
        e.Write(BitConverter.GetBytes(1), 0, 4)
        Token(w, &HAA, e.ToArray())
    End Sub

    Private Function Fin(ByVal tok As Byte, ByVal intEstado As Integer, ByVal n As Long) As Byte()
        Dim w As New MemoryStream
        Fin(w, tok, intEstado, n)
        Return w.ToArray()
    End Function

    ' DONE, DONEPROC o DONEINPROC: estado, comando y cuenta de renglones.
    Private Sub Fin(ByVal w As Stream, ByVal tok As Byte, ByVal intEstado As Integer, ByVal n As Long, Optional ByVal intCmd As Integer = 0)
        w.WriteByte(tok)
        w.Write(BitConverter.GetBytes(CUShort(intEstado)), 0, 2)
        w.Write(BitConverter.GetBytes(CUShort(intCmd)), 0, 2)
        w.Write(BitConverter.GetBytes(n), 0, 8)
    End Sub

    Private Sub Token(ByVal w As Stream, ByVal tok As Byte, ByVal datos As Byte(), Optional ByVal conLargo As Boolean = True)
        w.WriteByte(tok)
        If conLargo Then w.Write(BitConverter.GetBytes(CUShort(datos.Length)), 0, 2)
        w.Write(datos, 0, datos.Length)
    End Sub

    Private Sub BVarChar(ByVal w As Stream, ByVal str As String)
        w.WriteByte(CByte(str.Length))
        Dim b As Byte() = Encoding.Unicode.GetBytes(str)
        w.Write(b, 0, b.Length)
    End Sub
End Module
