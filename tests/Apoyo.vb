Imports System.Linq
Imports System.IO.Compression
Imports System.Reflection
Imports System.Reflection.Emit
Imports System.Security.Cryptography
Imports System.Text

Public Module Apoyo
    ''' <summary>
    ''' Only instance members of any visibility are found, and static members are not, so every
    ''' helper below works only on instance fields and methods.
    ''' </summary>
    Private Const Miembros As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    ''' <summary>
    ''' Matches the field name without regard to case. If no field matches, GetField returns Nothing
    ''' and GetValue then throws NullReferenceException.
    ''' </summary>
    Public Function Campo(ByVal obj As Object, ByVal nombre As String) As Object
        Return obj.GetType().GetField(nombre, Miembros Or BindingFlags.IgnoreCase).GetValue(obj)
    End Function

    Public Sub Fijar(ByVal obj As Object, ByVal nombre As String, ByVal valor As Object)
        ' Unlike Campo, this lookup does not ignore case, so the name must match the field's case
        ' exactly.
        obj.GetType().GetField(nombre, Miembros).SetValue(obj, valor)
    End Sub

    Public Function Llamar(ByVal obj As Object, ByVal metodo As String, ParamArray args As Object()) As Object
        Try
            ' Looking up by name alone throws AmbiguousMatchException when the method is
            ' overloaded. args must match the parameter list in count and order.
            Return obj.GetType().GetMethod(metodo, Miembros).Invoke(obj, args)
        Catch ex As TargetInvocationException
            ' Invoke wraps anything the called method throws, so the inner exception is rethrown
            ' and tests see the method's own exception type.
            Throw ex.InnerException
        End Try
    End Function

    ' One line of the program's data files, encrypted as EncDecMD5 decrypts it.
    Public Function Cifrar(ByVal texto As String) As String
        Using md5 As New MD5CryptoServiceProvider, des As New TripleDESCryptoServiceProvider
            ' MD5 gives a 16-byte hash, which TripleDES accepts as a two-part key.
            des.Key = md5.ComputeHash(Encoding.UTF8.GetBytes("LorvoVio.EncDecMD5"))
            ' ECB needs no IV, and the default PKCS7 padding fills out the last 8-byte block. The
            ' Base64 result is what DecryptPassword turns back into texto.
            des.Mode = CipherMode.ECB
            Dim datos As Byte() = Encoding.UTF8.GetBytes(texto)
            Return Convert.ToBase64String(des.CreateEncryptor().TransformFinalBlock(datos, 0, datos.Length))
        End Using
    End Function

    ' Runs accion and answers each message box it shows: OK, or respuesta where it asks Yes or No.
    ' Returns the texts of the boxes in the order shown.
    Public Function Mensajes(ByVal accion As Action, Optional ByVal respuesta As DialogResult = DialogResult.Yes) As List(Of String)
        Dim textos As New List(Of String)
        ' This is a Windows Forms timer, so Tick runs on the UI thread. The modal loop of
        ' MessageBox.Show keeps dispatching it, which lets boxes be answered while accion is still
        ' blocked inside Show.
        Using reloj As New Timer
            reloj.Interval = 50
            AddHandler reloj.Tick, Sub()
                                       ' ToArray takes a snapshot because closing a box removes it
                                       ' from OpenForms while the loop is running.
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                           ' Only a visible box that has not been answered yet is
                                           ' handled, so a box that is still closing on the next
                                           ' tick is not counted twice.
                                           If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                                               ' The text and button set are read from the box's
                                               ' private fields by name, through Campo.
                                               textos.Add(CStr(Campo(f, "msgbox_text")))
                                               ' Setting DialogResult ends the modal loop. Any
                                               ' button set other than YesNo, such as OKCancel,
                                               ' gets OK.
                                               f.DialogResult = If(CType(Campo(f, "msgbox_buttons"), MessageBoxButtons) = MessageBoxButtons.YesNo, respuesta, DialogResult.OK)
                                           End If
                                       Next
                                   End Sub
            reloj.Start()
            ' accion runs on this thread. When it returns, leaving the Using block disposes the
            ' timer, so boxes shown afterwards go unanswered.
            accion()
        End Using
        Return textos
    End Function

    ' A program file whose FileVersion is version, dated fecha.
    Public Sub Programa(ByVal ruta As String, ByVal version As String, ByVal fecha As Date)
        Dim nombre As New AssemblyName(Path.GetFileNameWithoutExtension(ruta))
        Directory.CreateDirectory(Path.GetDirectoryName(ruta))
        ' Save access lets the dynamic assembly be written to disk in ruta's folder.
        Dim ab As AssemblyBuilder = AppDomain.CurrentDomain.DefineDynamicAssembly(nombre, AssemblyBuilderAccess.Save, Path.GetDirectoryName(ruta))
        ab.SetCustomAttribute(New CustomAttributeBuilder(GetType(AssemblyFileVersionAttribute).GetConstructor({GetType(String)}), {version}))
        ' Builds the Win32 version resource from the attributes set so far, so this call must
        ' follow SetCustomAttribute. That resource is where the file version is read from outside
        ' .NET metadata.
        ab.DefineVersionInfoResource()
        ' The module's file name equals the assembly's, so Save writes a single file that holds
        ' both the manifest and the module.
        ab.DefineDynamicModule(Path.GetFileName(ruta), Path.GetFileName(ruta))
        ab.Save(Path.GetFileName(ruta))
        ' Set after Save, because writing the file would otherwise leave the write time at the
        ' current moment.
        File.SetLastWriteTime(ruta, fecha)
    End Sub

    ' An Instalar.msi for the Windows Installer stand-in: its program, the zip of the files (paths
    ' under Program Files) and the zip's offset.
    Public Sub Paquete(ByVal msi As String, ByVal archivos As Dictionary(Of String, String))
        Dim exe As Byte() = File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Instalar.exe"))
        Directory.CreateDirectory(Path.GetDirectoryName(msi))
        Dim zip As New MemoryStream
        ' leaveOpen True keeps the MemoryStream usable after the archive is disposed, and disposal
        ' is when the zip's central directory gets written.
        Using archivo As New ZipArchive(zip, ZipArchiveMode.Create, True)
            ' Each key is a path inside the zip, and each value is the source file on disk.
            For Each a As KeyValuePair(Of String, String) In archivos
                Dim entrada As ZipArchiveEntry = archivo.CreateEntry(a.Key)
                ' Entry dates copy the source files' dates, for example those that Programa sets.
                entrada.LastWriteTime = File.GetLastWriteTime(a.Value)
                Using s As Stream = entrada.Open()
                    Dim datos As Byte() = File.ReadAllBytes(a.Value)
                    s.Write(datos, 0, datos.Length)
                End Using
            Next
        End Using
        ' The output is the exe, then the zip, then an 8-byte Int64 in BitConverter's byte order
        ' giving where the zip begins. With a 40,000-byte exe, the zip starts at offset 40000 and
        ' the last 8 bytes hold 40000.
        Using salida As New FileStream(msi, FileMode.Create)
            salida.Write(exe, 0, exe.Length)
            zip.WriteTo(salida)
            salida.Write(BitConverter.GetBytes(CLng(exe.Length)), 0, 8)
        End Using
    End Sub
End Module
