''' <summary>
''' The start (Sub Main -> Form1_Load) up to the licence gate, and the rules of the classes it calls.
''' </summary>
<Collection("Entorno")>
Public Class ArranqueTests
    Private ReadOnly e As Entorno
    Private ReadOnly strUtileria As String

    Public Sub New(ByVal entorno As Entorno)
        e = entorno
        ' The constructor runs for every test, so each test starts with this empty file present.
        ' Its existence alone is what the utility check looks at.
        strUtileria = e.Pf & "\Utilerias SIERRA\Autorizar Licencia\ZalvirioKey.exe"
        Directory.CreateDirectory(Path.GetDirectoryName(strUtileria))
        File.WriteAllText(strUtileria, "")
    End Sub

    <Fact>
    Public Sub SubMain_SinSsDat_MuestraLaNegativaYCierra()
        ' Main ends after the box, so Mensajes returns only that one text. Chr(13) is a lone
        ' carriage return, not a CR LF pair.
        Dim textos As List(Of String) = Mensajes(Sub() Form1.Main())

        Assert.Equal({"No localizó el archivo ss.dat" & Chr(13) & "Comuniquese a Orbela..."}, textos)
        Assert.True(mBolValUtiKeyDoc = False)
    End Sub

    <Fact>
    Public Sub LeerServidor_SinLicSvrKey_DejaElServidorVacio()
        ' A value that must be overwritten, proving the call cleared it rather than leaving it
        ' unchanged.
        modSvrSql = "antes"

        Llamar(New Form1, "Leer_servidor")

        Assert.Equal("", modSvrSql)
    End Sub

    <Fact>
    Public Sub ValidarUtiKeyDoc_SinUtileriaDeLicencia_LoDiceYPideCerrar()
        File.Delete(strUtileria)

        ' Call New runs the method on a fresh instance without keeping that instance.
        Dim textos As List(Of String) = Mensajes(Sub() Call New claseValidaUtiKeyDoc().ValidarUtiKeyDoc())

        Assert.Equal({"No tiene instalada la utileria Autoriza Licencia."}, textos)
        ' The flag ends True here, the opposite of the Sub Main case.
        Assert.True(mBolValUtiKeyDoc)
    End Sub

    <Fact>
    Public Sub InstalarPswSS_SinSsDat_NoFijaNada()
        ' Sentinel values: if they are unchanged after the call, Instalar_PswSS assigned none of
        ' them.
        mSvr = "antes"
        mPswUsr = ""
        mFecVal = #1/2/2003#

        Call New claseInstalarSS().Instalar_PswSS()

        Assert.Equal("antes", mSvr)
        Assert.Equal("", mPswUsr)
        Assert.Equal(#1/2/2003#, mFecVal)
    End Sub

    <Fact>
    Public Sub DecryptPassword_DevuelveElTextoDeLaLinea()
        ' A six-digit key, a name and 50 characters of "1" form a line like those of the data
        ' files. Encrypting it with Cifrar and then decrypting must return it unchanged.
        Dim strLinea As String = "000123Cliente Ejemplo, S.A. de C.V." & StrDup(50, "1")

        Assert.Equal(strLinea, New EncDecMD5().DecryptPassword(Cifrar(strLinea)))
    End Sub

    <Fact>
    Public Sub ValidarAutorizaciones_NiegaSinClaveOSinSistemas()
        Dim claValAut As New claseValidarAutorizaciones

        ' mSta is reset to "1" before each call, so each "0" comes from that call. An empty key
        ' denies, fifty "0" flags deny, and "0001" with a key keeps "1".
        modClaveLicencia = "" : modAutorizaciones = "0101" : mSta = "1"
        claValAut.Validar_Autorizaciones()
        Assert.Equal("0", mSta)

        modClaveLicencia = "000123" : modAutorizaciones = StrDup(50, "0") : mSta = "1"
        claValAut.Validar_Autorizaciones()
        Assert.Equal("0", mSta)

        modClaveLicencia = "000123" : modAutorizaciones = "0001" : mSta = "1"
        claValAut.Validar_Autorizaciones()
        Assert.Equal("1", mSta)
    End Sub

    <Fact>
    Public Sub PictureBox1_AbreElSitioOReportaLaFalla()
        Dim f As New Form1
        Dim pic As PictureBox = CType(Campo(f, "_PictureBox1"), PictureBox)
        ' OnClick is protected on Control, so reflection invokes it to raise the Click handlers as
        ' a real click would.
        Dim clic As Action = Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pic, {EventArgs.Empty})
        Dim strMarca As String = Path.Combine(e.Raiz, "sitio.txt")
        mPathUrl = Path.Combine(e.Raiz, "sitio.sh")
        ' mPathUrl is what the click opens. This script writes a marker file when run, and chmod
        ' makes it executable.
        File.WriteAllText(mPathUrl, "#!/bin/sh" & vbLf & "echo abierto > '" & strMarca & "'" & vbLf)
        Process.Start("chmod", "+x """ & mPathUrl & """").WaitForExit()

        Assert.Empty(Mensajes(clic))
        ' The opened process runs on its own, so the test polls for the marker up to 50 times, 100
        ' ms apart.
        For i As Integer = 1 To 50
            If File.Exists(strMarca) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.True(File.Exists(strMarca))

        ' A path that does not exist makes the click show exactly one box.
        mPathUrl = Path.Combine(e.Raiz, "no-existe")
        Assert.Single(Mensajes(clic))
    End Sub
End Class
