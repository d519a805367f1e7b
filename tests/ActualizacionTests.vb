Imports System.Drawing
Imports System.Linq

''' <summary>
''' Refresh versions, update one, install and update all, behind the licence gate: the vendor's
''' files on the web server stand-in, Instalar.msi run by the Windows Installer stand-in and each
''' attempt recorded in the SQL Server stand-in.
''' </summary>
<Collection("Entorno")>
Public Class ActualizacionTests
    ''' <summary>
    ''' xUnit shares one Entorno across the collection named Entorno but builds a new instance, and
    ''' so a new Form1, for each test. The constructor therefore resets the files and BDAut rows
    ''' that earlier tests may have changed.
    ''' </summary>
    Private ReadOnly e As Entorno
    Private ReadOnly f As New Form1
    ''' <summary>
    ''' Visual Basic date literals read month first, so the two dates are ten days apart, the gap
    ''' the days label is expected to show.
    ''' </summary>
    Private ReadOnly Fecha1 As Date = #12/1/2026#
    Private ReadOnly Fecha2 As Date = #12/11/2026#
    Private ReadOnly strKey, strRfc As String

    Public Sub New(ByVal entorno As Entorno)
        e = entorno
        ' strKey and strRfc sit under the ALTAVIA folders, while the utilities created below go
        ' under "Utilerias SIERRA".
        strKey = Path.Combine(e.Pf, "Utilerias ALTAVIA", "Autorizar Licencia", "ZalvirioKey.exe")
        strRfc = Path.Combine(e.Pf, "Programas ALTAVIA", "Facturación Rfc", "ZalvirioRfc.exe")

        ' Lo que la licencia y ss.dat habrían fijado en Form1_Load.
        mSvr = "127.0.0.1:" & e.PuertoWeb
        mPswUsr = "usr" : mPswSft = "sft" : mPswUti = "uti" : mPswSql = Entorno.PswSql
        mPathUrl = "http://" & mSvr
        mLicAutPc = "000001"
        modPathLics = e.Lics
        Fijar(f, "strPf", e.Pf)
        ' The URLs carry user and password before the host, usr:sft for software and usr:uti for
        ' utilities, the same values given to mPswUsr, mPswSft and mPswUti above.
        Fijar(f, "strPathSvrSql", "http://usr:sft@" & mSvr)
        Fijar(f, "strPathSvrSqlSft", "http://usr:sft@" & mSvr)
        Fijar(f, "strPathSvrSqlUti", "http://usr:uti@" & mSvr)
        Fijar(f, "strCnnBDAut", e.Cadena("BDAut"))
        ' This key, followed by mLicAutPc and the selected system, forms the AutAut key that one
        ' of the tests inserts.
        Fijar(f, "strClaveLicencia", "000123")
        ' Autorizados: sistema 5 (tabla 20) y sistema 12 (tabla 14).
        Dim strAut As String = StrDup(50, "0")
        ' Used as a statement, Mid overwrites in place with 1-based positions, so characters 20
        ' and 14 of the fifty zeros become "1".
        Mid(strAut, 20, 1) = "1"
        Mid(strAut, 14, 1) = "1"
        Fijar(f, "strAutorizacionesSS", strAut)

        ' Utilerías que Actualizar_Software pide, y la carpeta del vector de versiones (sistema 31).
        For Each strUti As String In {"Utilerias de Base de Datos SQL/ZalvirioIbd.exe", "Autorizar Licencia/ZalvirioKey.exe"}
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(e.Pf, "Utilerias SIERRA", strUti)))
            File.WriteAllText(Path.Combine(e.Pf, "Utilerias SIERRA", strUti), "")
        Next
        Directory.CreateDirectory(Path.Combine(e.Pf, "Programas ALTAVIA", "Administrador Altavia"))
        ' The two programs are removed so that each test decides whether they exist. The install
        ' test needs ZalvirioRfc.exe absent.
        For Each strPrg As String In {strKey, strRfc}
            If File.Exists(strPrg) Then File.Delete(strPrg)
        Next

        ' vvSft.dat: 32 caracteres por sistema, la fecha en +3 y la versión en +13. El sistema 34,
        ' el último renglón que Exhibir lee, lleva otra fecha.
        Dim strVector As String = ""
        ' Each record is 2 + 10 + 20 = 32 characters, so the 39 systems make 1248 characters and
        ' system 34 starts at character 1057.
        For intSis As Integer = 1 To 39
            strVector &= Format(intSis, "00") & If(intSis = 34, Fecha1, Fecha2).ToString("dd/MM/yyyy") & "2.0.0.0".PadRight(20)
        Next
        Directory.CreateDirectory(Path.Combine(e.Web, "AltaviaSoftware", "Administrador Altavia"))
        File.WriteAllText(Path.Combine(e.Web, "AltaviaSoftware", "Administrador Altavia", "vvSft.dat"), Cifrar(strVector))

        ' Both tables are emptied so that Intentos and the AutAut query see only the rows written
        ' by the running test.
        e.Sql("BDAut", "DELETE FROM AutAct")
        e.Sql("BDAut", "DELETE FROM AutAut")

        ' The controls are created before Deshabilitar_SistemasNoInstalados, which works on them.
        Llamar(f, "Crea_controles")
        Llamar(f, "Deshabilitar_SistemasNoInstalados")
    End Sub

    Private Function Ctl(ByVal nombre As String) As Control
        ' Controls are read from the form field named with a leading underscore. The cast fails if
        ' that field holds no control.
        Return CType(Campo(f, "_" & nombre), Control)
    End Function

    ' Instalar.msi en el servidor, en la carpeta del sistema, con su programa en versión 2.0.0.0.
    Private Sub Publicar(ByVal strCarpetaSvr As String, ByVal strPrg As String)
        ' The entry name is strPrg without the e.Pf root and its separator, e.g. "Programas
        ' ALTAVIA/Facturación Rfc/ZalvirioRfc.exe". The installer program joins this name back
        ' onto its own Program Files folder, so the new file replaces strPrg.
        Dim strNuevo As String = Path.Combine(e.Raiz, "nuevo", Path.GetFileName(strPrg))
        Programa(strNuevo, "2.0.0.0", Fecha2)
        Paquete(Path.Combine(e.Web, strCarpetaSvr, "Instalar.msi"),
                New Dictionary(Of String, String) From {{strPrg.Substring(e.Pf.Length + 1), strNuevo}})
    End Sub

    Private Function Intentos() As List(Of String)
        ' Each attempt becomes one string: software code, status, previous version and current
        ' version. In these tests status 0 follows an install or update, 1 a denial without a
        ' policy and 2 a missing installer.
        Return e.Sql("BDAut", "SELECT AutAct_Sft, AutAct_Sta, AutAct_VerAnt, AutAct_VerAct FROM AutAct").Select(Function(r) String.Join(" ", r)).ToList()
    End Function

    Private Sub Exhibir()
        Dim tba As ToolBar = CType(Ctl("tbaPrincipal"), ToolBar)
        ' Buttons(2) is the toolbar's third button. The click must produce an empty list from
        ' Mensajes.
        Assert.Empty(Mensajes(Sub() Llamar(f, "tbaPrincipal_ButtonClick", tba, New ToolBarButtonClickEventArgs(tba.Buttons(2)))))
    End Sub

    <Fact>
    Public Sub TrasLaLicencia_DeshabilitaLosSistemasNoAutorizados()
        Assert.Equal("6 Sistemas autorizados", Ctl("lblSistAut").Text)
        Assert.True(Ctl("lblSis05").Enabled)
        Assert.True(Ctl("lblSis12").Enabled)
        Assert.True(Ctl("lblSis33").Enabled)
        Assert.False(Ctl("lblSis02").Enabled)
        Assert.False(Ctl("lblPc02").Enabled)
        Assert.False(Ctl("btn05").Enabled)
    End Sub

    <Fact>
    Public Sub Exhibir_MuestraVersionesDiasYLosSistemasPorActualizar()
        Programa(strRfc, "1.0.0.0", Fecha1)
        Programa(Path.Combine(e.Pf, "Programas ALTAVIA", "Inventarios", "ZalvirioInv.exe"), "2.0.0.0", Fecha2)

        Exhibir()

        Assert.Equal("01/12/2026   1.0.0.0", Ctl("lblPc05").Text)
        Assert.Equal("11/12/2026   2.0.0.0", Ctl("lblSs05").Text)
        Assert.Equal("10", Ctl("lblDia05").Text)
        Assert.Equal(Color.Red, Ctl("lblSis05").ForeColor)
        Assert.True(Ctl("btn05").Enabled)

        Assert.Equal("11/12/2026   2.0.0.0", Ctl("lblPc12").Text)
        Assert.Equal("0", Ctl("lblDia12").Text)
        Assert.Equal(Color.Black, Ctl("lblSis12").ForeColor)
        ' System 12's installed version and date match the served ones, so it stays black, its gap
        ' is 0 and its button stays off.
        Assert.False(Ctl("btn12").Enabled)
        Assert.False(Ctl("btn02").Enabled)
    End Sub

    <Fact>
    Public Sub ActualizarUno_InstalaLaNuevaVersionYLaRegistra()
        Programa(strKey, "1.0.0.0", Fecha1)
        Publicar("AltaviaUtilerias/Autorizar Licencia", strKey)
        Exhibir()
        ' The key joins 000123, 000001 and the value of intSel after Exhibir, so the update below
        ' finds a row to change.
        e.Sql("BDAut", "INSERT INTO AutAut VALUES (@p0, @p1, @p2)", "000123000001" & Campo(f, "intSel"), "1.0.0.0", "20261201")

        Dim textos As List(Of String) = Mensajes(Sub() Llamar(f, "btn33_Click", Nothing, EventArgs.Empty))

        ' vbCr and Chr(13) in the install test are the same carriage return.
        Assert.Equal("Software de " & vbCr & "Autorizar Licencia actualizado.", textos.Last())
        Assert.Equal("2.0.0.0", FileVersionInfo.GetVersionInfo(strKey).FileVersion)
        Assert.Equal("11/12/2026   2.0.0.0", Ctl("lblPc33").Text)
        Assert.Equal(Color.Black, Ctl("lblSis33").ForeColor)
        Assert.False(Ctl("btn33").Enabled)
        ' No .bak file may remain next to the program after a successful update.
        Assert.Empty(Directory.GetFiles(Path.GetDirectoryName(strKey), "*.bak"))
        Assert.Equal({"KEY 0 2.0.0.0 2.0.0.0"}, Intentos())
        ' The row now holds the served version and Fecha2 written as yyyyMMdd.
        Assert.Equal("2.0.0.0 20261211", String.Join(" ", e.Sql("BDAut", "SELECT AutAut_VerAut, AutAut_FecAut FROM AutAut").Single()))
    End Sub

    <Fact>
    Public Sub ActualizarUno_SinInstaladorEnElServidor_RestauraElAnterior()
        Programa(strKey, "1.0.0.0", Fecha1)
        File.Delete(Path.Combine(e.Web, "AltaviaUtilerias", "Autorizar Licencia", "Instalar.msi"))
        Exhibir()

        Dim textos As List(Of String) = Mensajes(Sub() Llamar(f, "btn33_Click", Nothing, EventArgs.Empty))

        Assert.StartsWith("No hay conexión por internet", textos.Last())
        Assert.Equal("1.0.0.0", FileVersionInfo.GetVersionInfo(strKey).FileVersion)
        Assert.Empty(Directory.GetFiles(Path.GetDirectoryName(strKey), "*.bak"))
        ' Split(" "c)(1) takes the status column, 2 here.
        Assert.Equal("2", Intentos().Single().Split(" "c)(1))
    End Sub

    <Fact>
    Public Sub ActualizarUno_SinPoliza_LoNiegaYLoRegistra()
        Programa(strRfc, "1.0.0.0", Fecha1)
        Exhibir()

        Dim textos As List(Of String) = Mensajes(Sub() Llamar(f, "btn05_Click", Nothing, EventArgs.Empty))

        Assert.StartsWith("*** Actualizaciones disponibles, sólo para clientes con póliza ***", textos.Last())
        Assert.Equal("1.0.0.0", FileVersionInfo.GetVersionInfo(strRfc).FileVersion)
        Assert.StartsWith("RFC 1 ", Intentos().Single())
    End Sub

    <Fact>
    Public Sub Instalar_SoftwareNoInstalado_LoInstalaYLoRegistra()
        Publicar("AltaviaSoftware/Facturación Rfc", strRfc)
        Exhibir()

        ' DialogResult.Yes is passed to Mensajes, and the first message is the prompt about the
        ' missing software, after which the installation is expected to follow.
        Dim textos As List(Of String) = Mensajes(Sub() Llamar(f, "btn05_Click", Nothing, EventArgs.Empty), DialogResult.Yes)

        Assert.StartsWith("No tiene instalado este software.", textos.First())
        Assert.Equal("Software de " & Chr(13) & "Facturación Rfc instalado.", textos.Last())
        Assert.Equal("2.0.0.0", FileVersionInfo.GetVersionInfo(strRfc).FileVersion)
        Assert.Equal({"RFC 0 2.0.0.0 2.0.0.0"}, Intentos())
    End Sub

    <Fact>
    Public Sub ActualizarTodo_SinPoliza_LoNiegaYLoRegistra()
        Exhibir()

        Dim textos As List(Of String) = Mensajes(Sub() Llamar(f, "btnActTodo_Click", Nothing, EventArgs.Empty))

        Assert.StartsWith("*** Actualizaciones disponibles, sólo para clientes con póliza ***", textos.Last())
        Assert.Equal("1", Intentos().Single().Split(" "c)(1))
    End Sub

    <Fact>
    Public Sub ActualizarTodo_UnSistemaHabilitado_InstalaLaNuevaVersion()
        Programa(strRfc, "1.0.0.0", Fecha1)
        Publicar("AltaviaSoftware/Facturación Rfc", strRfc)
        Exhibir()
        ' intSis is set by hand because the process is called directly, without the click handler
        ' that denies updates without a policy.
        Fijar(f, "intSis", 5)

        Assert.Empty(Mensajes(Sub() Llamar(f, "Proceso_ActualizacionTodos")))

        Assert.False(Campo(f, "bolErrTransf"))
        Assert.Equal("2.0.0.0", FileVersionInfo.GetVersionInfo(strRfc).FileVersion)
        Assert.Equal("11/12/2026   2.0.0.0", Ctl("lblPc05").Text)
        Assert.False(Ctl("btn05").Enabled)
        Assert.Empty(Directory.GetFiles(Path.GetDirectoryName(strRfc), "*.bak"))
    End Sub

    <Fact>
    Public Sub Actualizar_SinInstaladorEnElServidor_RestauraElAnterior()
        File.Delete(Path.Combine(e.Web, "AltaviaSoftware", "Facturación Rfc", "Instalar.msi"))
        Exhibir()
        Fijar(f, "intSis", 5)

        For Each strProceso As String In {"Proceso_Actualizacion", "Proceso_ActualizacionTodos"}
            Programa(strRfc, "1.0.0.0", Fecha1)

            Mensajes(Sub() Llamar(f, strProceso))

            Assert.True(Campo(f, "bolErrTransf"))
            Assert.Equal("1.0.0.0", FileVersionInfo.GetVersionInfo(strRfc).FileVersion)
            Assert.Empty(Directory.GetFiles(Path.GetDirectoryName(strRfc), "*.bak"))
        Next
    End Sub

    <Fact>
    Public Sub Actualizar_SinCopiaDeRespaldo_ConservaElPrograma()
        Programa(strRfc, "1.0.0.0", Fecha1)
        File.Delete(Path.Combine(e.Web, "AltaviaSoftware", "Facturación Rfc", "Instalar.msi"))
        Fijar(f, "intSis", 5)

        For Each strProceso As String In {"Proceso_Actualizacion", "Proceso_ActualizacionTodos"}
            ' Un enlace roto con el nombre del respaldo (Zalvir.bak) hace fallar la copia.
            Process.Start("ln", "-s no-existe/Zalvir.bak """ & Path.Combine(Path.GetDirectoryName(strRfc), "Zalvir.bak") & """").WaitForExit()

            Mensajes(Sub() Llamar(f, strProceso))

            Assert.Equal("1.0.0.0", FileVersionInfo.GetVersionInfo(strRfc).FileVersion)
        Next
    End Sub
End Class
