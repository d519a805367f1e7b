''' <summary>
''' The start (Sub Main -> Form1_Load) up to the licence gate, and the rules of the classes it calls.
''' </summary>
<Collection("Entorno")>
Public Class ArranqueTests
    Private ReadOnly e As Entorno
    Private ReadOnly strUtileria As String

    Public Sub New(ByVal entorno As Entorno)
        e = entorno
        strUtileria = e.Pf & "\Utilerias SIERRA\Autorizar Licencia\ZalvirioKey.exe"
        Directory.CreateDirectory(Path.GetDirectoryName(strUtileria))
        File.WriteAllText(strUtileria, "")
    End Sub

    <Fact>
    Public Sub SubMain_SinSsDat_MuestraLaNegativaYCierra()
        Dim textos As List(Of String) = Mensajes(Sub() Form1.Main())

        Assert.Equal({"No localizó el archivo ss.dat" & Chr(13) & "Comuniquese a Orbela..."}, textos)
        Assert.True(mBolValUtiKeyDoc = False)
    End Sub

    <Fact>
    Public Sub ValidarUtiKeyDoc_SinUtileriaDeLicencia_LoDiceYPideCerrar()
        File.Delete(strUtileria)

        Dim textos As List(Of String) = Mensajes(Sub() Call New claseValidaUtiKeyDoc().ValidarUtiKeyDoc())

        Assert.Equal({"No tiene instalada la utileria Autoriza Licencia."}, textos)
        Assert.True(mBolValUtiKeyDoc)
    End Sub

    <Fact>
    Public Sub InstalarPswSS_SinSsDat_NoFijaNada()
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
        Dim strLinea As String = "000123Cliente Ejemplo, S.A. de C.V." & StrDup(50, "1")

        Assert.Equal(strLinea, New EncDecMD5().DecryptPassword(Cifrar(strLinea)))
    End Sub

    <Fact>
    Public Sub ValidarAutorizaciones_NiegaSinClaveOSinSistemas()
        Dim claValAut As New claseValidarAutorizaciones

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
End Class
