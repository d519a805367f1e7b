Imports System.Linq
''' <summary>
''' The database steps of the jobs, behind the licence gate, against the SQL Server stand-in.
''' </summary>
<Collection("Entorno")>
Public Class BaseDatosTests
    Private ReadOnly e As Entorno
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own Form1 and repeats the
    ''' constructor's setup.
    ''' </summary>
    Private ReadOnly f As New Form1

    Public Sub New(ByVal entorno As Entorno)
        e = entorno
        ' Both catalogs use the correct password. Tests that need a failure swap in a connection
        ' string built with "otra".
        Fijar(f, "strCnnBDAut", e.Cadena("BDAut"))
        modstrCnnBDSEG = e.Cadena("BDSeg")
        Fijar(f, "strClaveLicencia", "000123")
        mLicAutPc = "000001"
        Llamar(f, "Crea_controles")
    End Sub

    <Fact>
    Public Sub PruebaConexionBDAut_AbreConLaContrasenaYDaElErrorSinElla()
        ' An empty string means the connection opened. Otherwise the server's error text comes
        ' back, here a login failure for sa.
        Assert.Equal("", Llamar(f, "PruebaConexion_BDAut", "", "", ""))

        Fijar(f, "strCnnBDAut", e.Cadena("BDAut", "otra"))
        Assert.StartsWith("Login failed for user 'sa'.", CStr(Llamar(f, "PruebaConexion_BDAut", "", "", "")))
    End Sub

    <Fact>
    Public Sub LeerLicencia_SinRenglonDeLicencia_NoAutoriza()
        ' Seeded with "1" so that the "0" afterwards comes from Leer_Licencia, which also shows no
        ' box.
        Fijar(f, "strActSft", "1")

        Assert.Empty(Mensajes(Sub() Llamar(f, "Leer_Licencia")))
        Assert.Equal("0", Campo(f, "strActSft"))
    End Sub

    <Fact>
    Public Sub LeerParametros_LeeLaColumnaUnoDeSegPrm()
        ' SegPrm is emptied and given one row, so the read sees "1" at column index 1.
        e.Sql("BDSeg", "DELETE FROM SegPrm")
        e.Sql("BDSeg", "INSERT INTO SegPrm VALUES (@p0, @p1)", "0001", "1")

        Assert.Empty(Mensajes(Sub() Llamar(f, "Leer_Parametros")))
        Assert.Equal("1", modActSft)
        Assert.True(Campo(f, "bolExisteRegistro"))
    End Sub

    <Fact>
    Public Sub LeerParametros_SinConexionConBDSeg_LoDiceYNoAutoriza()
        modstrCnnBDSEG = e.Cadena("BDSeg", "otra")
        modActSft = "1"

        ' With the wrong password the read fails: exactly one box appears, starting with the
        ' compatibility text, and modActSft drops from "1" to "0".
        Dim textos As List(Of String) = Mensajes(Sub() Llamar(f, "Leer_Parametros"))

        Assert.StartsWith("Este software no es compatible con la versión de Seguridad.", textos.Single())
        Assert.Equal("0", modActSft)
    End Sub

    <Fact>
    Public Sub GrabarAct_GuardaElIntento()
        e.Sql("BDAut", "DELETE FROM AutAct")
        Fijar(f, "intSis", 5)
        ' Dates are day/month/year, so "01/12/2026" is stored as 20261201 and "11/12/2026" as
        ' 20261211.
        Fijar(f, "strVerFecPc", "01/12/2026")
        Fijar(f, "strVerFecSS", "11/12/2026")
        Fijar(f, "strVerNumPc", "1.0.0.0")
        Fijar(f, "strVerNumSS", "2.0.0.0")
        Fijar(f, "intDias", 10)

        ' Asigna_Campos runs first and strSta is set after it. Grabar_Act then inserts the single
        ' AutAct row.
        Llamar(f, "Asigna_Campos")
        Fijar(f, "strSta", "0")
        Llamar(f, "Grabar_Act")

        Dim fila As Object() = e.Sql("BDAut", "SELECT * FROM AutAct").Single()
        ' Column 0 begins with today's yyyyMMdd and a space. Only that prefix is compared, because
        ' the rest differs from run to run.
        Assert.StartsWith(Today.ToString("yyyyMMdd "), CStr(fila(0)))
        ' The last column joins the licence key "000123" and the PC licence "000001".
        Assert.Equal({"000123", "000001", "RFC", "20261201", "20261211", "10", "0", "1.0.0.0", "2.0.0.0", "000123000001"}, fila.Skip(1).Select(Function(v) CStr(v)))
    End Sub

    <Fact>
    Public Sub ActualizarVersionAut_CambiaVersionYFechaDelSistema()
        e.Sql("BDAut", "DELETE FROM AutAut")
        ' Two rows that differ only in the last two digits of the key.
        e.Sql("BDAut", "INSERT INTO AutAut VALUES (@p0, @p1, @p2)", "00012300000120", "1.0.0.0", "20260101")
        e.Sql("BDAut", "INSERT INTO AutAut VALUES (@p0, @p1, @p2)", "00012300000114", "1.0.0.0", "20260101")
        Fijar(f, "intSis", 5)
        Fijar(f, "strVerNumSS", "2.0.0.0")
        Fijar(f, "strVerFecSS", "11/12/2026")

        Llamar(f, "Actualizar_VersionAut")

        Assert.Equal({"00012300000114 1.0.0.0 20260101", "00012300000120 2.0.0.0 20261211"},
                     e.Sql("BDAut", "SELECT * FROM AutAut ORDER BY AutAut_Cve").Select(Function(r) String.Join(" ", r)))
    End Sub
End Class
