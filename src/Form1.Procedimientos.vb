' Builds the form's per-system lookup tables and provides the helpers the rest of the form relies
' on for configuration, services and the security database. Crea_controles fills parallel arrays
' indexed 1 to 39, so one index ties together a button, its labels, a local folder, an executable
' name, two server paths and a three-letter code. It must run before any code reads those arrays.
' The other routines read and decrypt the SQL server settings file, query and control Windows
' services through ServiceController, build SQL literals, test the security database connection
' and read the update flag from the SegPrm table.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.ServiceProcess

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Procedimientos"
    ''' <summary>
    ''' Fills every per-system array in the same slot order, from 1 to 39, and leaves slot 0 unset.
    ''' Code elsewhere can take one index, such as the one for a pressed button, and read the
    ''' matching label, path, executable and code from each array. Adding or reordering a system
    ''' means changing the same slot in every block here, and also in Tabla_Ref, which keys on the
    ''' same numbers.
    ''' </summary>
    Private Sub Crea_controles()

        ' Control para cada botón
        btnSis(1) = btn01
        ' Slot i of btnSis holds the button for system i. These references let later code reach a
        ' button by number instead of by its designer field name.
        btnSis(2) = btn02
        btnSis(3) = btn03
        btnSis(4) = btn04
        btnSis(5) = btn05
        btnSis(6) = btn06
        btnSis(7) = btn07
        btnSis(8) = btn08
        btnSis(9) = btn09
        btnSis(10) = btn10
        btnSis(11) = btn11
        btnSis(12) = btn12
        btnSis(13) = btn13
        btnSis(14) = btn14
        btnSis(15) = btn15
        btnSis(16) = btn16
        btnSis(17) = btn17
        btnSis(18) = btn18
        btnSis(19) = btn19
        btnSis(20) = btn20
        btnSis(21) = btn21
        btnSis(22) = btn22
        btnSis(23) = btn23
        btnSis(24) = btn24
        btnSis(25) = btn25
        btnSis(26) = btn26
        btnSis(27) = btn27
        btnSis(28) = btn28
        btnSis(29) = btn29
        btnSis(30) = btn30
        btnSis(31) = btn31
        btnSis(32) = btn32
        btnSis(33) = btn33
        btnSis(34) = btn34
        btnSis(35) = btn35
        btnSis(36) = btn36
        btnSis(37) = btn37
        btnSis(38) = btn38
        btnSis(39) = btn39

        ' Asigna path en PC de desarrollo para cada sistema
        strPathSis(1) = "\Programas ALTAVIA\Ventas Pos"
        ' These are relative local folders that start with a backslash, so they have to be joined
        ' to a drive or root folder before use. Slot 33 and slot 34 sit under a separate utilities
        ' folder, unlike the rest.
        strPathSis(2) = "\Programas ALTAVIA\Análisis de Ventas"
        strPathSis(3) = "\Programas ALTAVIA\Cliente Frecuente"
        strPathSis(4) = "\Programas ALTAVIA\Certificados"
        strPathSis(5) = "\Programas ALTAVIA\Facturación Rfc"
        strPathSis(6) = "\Programas ALTAVIA\Comunicación Remota"
        strPathSis(7) = "\Programas ALTAVIA\Clubes Sociales y Deportivos"
        strPathSis(8) = "\Programas ALTAVIA\Brazaletes"
        strPathSis(9) = "\Programas ALTAVIA\Identificación de Depósitos"
        strPathSis(10) = "\Programas ALTAVIA\Auditoria de Ventas"
        strPathSis(11) = "\Programas ALTAVIA\Costos"
        strPathSis(12) = "\Programas ALTAVIA\Inventarios"
        strPathSis(13) = "\Programas ALTAVIA\Compras"
        strPathSis(14) = "\Programas ALTAVIA\Interfase Argus"
        strPathSis(15) = "\Programas ALTAVIA\Análisis de Rendimiento"
        strPathSis(16) = "\Programas ALTAVIA\Programación de Producción"
        strPathSis(17) = "\Programas ALTAVIA\Ordenes de Compra"
        strPathSis(18) = "\Programas ALTAVIA\Facturación"
        strPathSis(19) = "\Programas ALTAVIA\Presupuestos"
        strPathSis(20) = "\Programas ALTAVIA\Auditoria de Operación"
        strPathSis(21) = "\Programas ALTAVIA\Contabilidad"
        strPathSis(22) = "\Programas ALTAVIA\Cheques Póliza"
        strPathSis(23) = "\Programas ALTAVIA\Cuentas por Cobrar"
        strPathSis(24) = "\Programas ALTAVIA\Cuentas por Pagar"
        strPathSis(25) = "\Programas ALTAVIA\Conciliación Bancaria"
        strPathSis(26) = "\Programas ALTAVIA\Nomina"
        strPathSis(27) = "\Programas ALTAVIA\Activos Fijos"
        strPathSis(28) = "\Programas ALTAVIA\Análisis Financiero"
        strPathSis(29) = "\Programas ALTAVIA\Entradas y Salidas"
        strPathSis(30) = "\Programas ALTAVIA\Seguridad"
        strPathSis(31) = "\Programas ALTAVIA\Administrador Altavia"
        strPathSis(32) = "\Programas ALTAVIA\Control de Servicios"
        strPathSis(33) = "\Utilerias ALTAVIA\Autorizar Licencia"
        strPathSis(34) = "\Utilerias ALTAVIA\Utilerias de Base de Datos SQL"
        strPathSis(35) = "\Programas ALTAVIA\Diot"
        strPathSis(36) = "\Programas ALTAVIA\Asesoria Telefónica"
        strPathSis(37) = "\Programas ALTAVIA\Ventas"
        strPathSis(38) = "\Programas ALTAVIA\Solicitud de Licencias"
        strPathSis(39) = "\Programas ALTAVIA\Solicitud Modificación al Software"

        ' Control para cada lbl de Pc
        lblVerPc(1) = lblPc01
        ' The designer field names differ in case (lblPc08 against lblpc08). VB identifiers are
        ' case-insensitive, so each still binds to its own control.
        lblVerPc(2) = lblPc02
        lblVerPc(3) = lblPc03
        lblVerPc(4) = lblPc04
        lblVerPc(5) = lblPc05
        lblVerPc(6) = lblPc06
        lblVerPc(7) = lblPc07
        lblVerPc(8) = lblpc08
        lblVerPc(9) = lblPc09
        lblVerPc(10) = lblpc10
        lblVerPc(11) = lblPc11
        lblVerPc(12) = lblpc12
        lblVerPc(13) = lblpc13
        lblVerPc(14) = lblpc14
        lblVerPc(15) = lblPc15
        lblVerPc(16) = lblpc16
        lblVerPc(17) = lblpc17
        lblVerPc(18) = lblpc18
        lblVerPc(19) = lblpc19
        lblVerPc(20) = lblPc20
        lblVerPc(21) = lblpc21
        lblVerPc(22) = lblpc22
        lblVerPc(23) = lblpc23
        lblVerPc(24) = lblpc24
        lblVerPc(25) = lblpc25
        lblVerPc(26) = lblpc26
        lblVerPc(27) = lblPc27
        lblVerPc(28) = lblpc28
        lblVerPc(29) = lblPc29
        lblVerPc(30) = lblpc30
        lblVerPc(31) = lblPc31
        lblVerPc(32) = lblpc32
        lblVerPc(33) = lblPc33
        lblVerPc(34) = lblPc34
        lblVerPc(35) = lblPc35
        lblVerPc(36) = lblPc36
        lblVerPc(37) = lblPc37
        lblVerPc(38) = lblPc38
        lblVerPc(39) = lblPc39

        ' Control para cada lbl de versión en servidor
        lblVerSs(1) = lblSs01
        ' Slot i of lblVerSs is the label for the version found on the server for system i. It is
        ' the server-side partner of lblVerPc in the same slot.
        lblVerSs(2) = lblSs02
        lblVerSs(3) = lblSs03
        lblVerSs(4) = lblSs04
        lblVerSs(5) = lblSs05
        lblVerSs(6) = lblSs06
        lblVerSs(7) = lblSs07
        lblVerSs(8) = lblSs08
        lblVerSs(9) = lblSs09
        lblVerSs(10) = lblSs10
        lblVerSs(11) = lblSs11
        lblVerSs(12) = lblSs12
        lblVerSs(13) = lblSs13
        lblVerSs(14) = lblSs14
        lblVerSs(15) = lblSs15
        lblVerSs(16) = lblSs16
        lblVerSs(17) = lblSs17
        lblVerSs(18) = lblSs18
        lblVerSs(19) = lblSs19
        lblVerSs(20) = lblSs20
        lblVerSs(21) = lblSs21
        lblVerSs(22) = lblSs22
        lblVerSs(23) = lblSs23
        lblVerSs(24) = lblSs24
        lblVerSs(25) = lblSs25
        lblVerSs(26) = lblSs26
        lblVerSs(27) = lblSs27
        lblVerSs(28) = lblSs28
        lblVerSs(29) = lblSs29
        lblVerSs(30) = lblSs30
        lblVerSs(31) = lblSs31
        lblVerSs(32) = lblSs32
        lblVerSs(33) = lblSs33
        lblVerSs(34) = lblSs34
        lblVerSs(35) = lblSs35
        lblVerSs(36) = lblSs36
        lblVerSs(37) = lblSs37
        lblVerSs(38) = lblSs38
        lblVerSs(39) = lblSs39

        ' Control para cada lbl de dia del mes (día de actualización en PC)
        lblDias(1) = lblDia01
        ' Slot i of lblDias is the label for the day of the month on which system i was updated on
        ' this PC.
        lblDias(2) = lblDia02
        lblDias(3) = lblDia03
        lblDias(4) = lblDia04
        lblDias(5) = lblDia05
        lblDias(6) = lblDia06
        lblDias(7) = lblDia07
        lblDias(8) = lblDia08
        lblDias(9) = lblDia09
        lblDias(10) = lblDia10
        lblDias(11) = lblDia11
        lblDias(12) = lblDia12
        lblDias(13) = lblDia13
        lblDias(14) = lblDia14
        lblDias(15) = lblDia15
        lblDias(16) = lblDia16
        lblDias(17) = lblDia17
        lblDias(18) = lblDia18
        lblDias(19) = lblDia19
        lblDias(20) = lblDia20
        lblDias(21) = lblDia21
        lblDias(22) = lblDia22
        lblDias(23) = lblDia23
        lblDias(24) = lblDia24
        lblDias(25) = lblDia25
        lblDias(26) = lblDia26
        lblDias(27) = lblDia27
        lblDias(28) = lblDia28
        lblDias(29) = lblDia29
        lblDias(30) = lblDia30
        lblDias(31) = lblDia31
        lblDias(32) = lblDia32
        lblDias(33) = lblDia33
        lblDias(34) = lblDia34
        lblDias(35) = lblDia35
        lblDias(36) = lblDia36
        lblDias(37) = lblDia37
        lblDias(38) = lblDia38
        lblDias(39) = lblDia39

        ' Nombre de archivo ejecutable por cada botón
        strSis(1) = "ZalvirioPosN.exe"
        ' Slot i of strSis is the executable file name for system i. It is paired with the same
        ' slot of strPathSis for the local copy and of the server path arrays for the remote copy.
        strSis(2) = "ZalvirioAnv.exe"
        strSis(3) = "ZalvirioVip.exe"
        strSis(4) = "ZalvirioCer.exe"
        strSis(5) = "ZalvirioRfc.exe"
        strSis(6) = "ZalvirioCnr.exe"
        strSis(7) = "ZalvirioCsd.exe"
        strSis(8) = "ZalvirioBra.exe"
        strSis(9) = "ZalvirioIde.exe"
        strSis(10) = "ZalvirioAvt.exe"
        strSis(11) = "ZalvirioPru.exe"
        strSis(12) = "ZalvirioInv.exe"
        strSis(13) = "ZalvirioCom.exe"
        strSis(14) = "ZalvirioIar.exe"
        strSis(15) = "ZalvirioAnr.exe"
        strSis(16) = "ZalvirioPdp.exe"
        strSis(17) = "ZalvirioOrd.exe"
        strSis(18) = "ZalvirioFac.exe"
        strSis(19) = "ZalvirioPre.exe"
        strSis(20) = "ZalvirioAud.exe"
        strSis(21) = "ZalvirioCnt.exe"
        strSis(22) = "ZalvirioChp.exe"
        strSis(23) = "ZalvirioCxc.exe"
        strSis(24) = "ZalvirioCxp.exe"
        strSis(25) = "ZalvirioCba.exe"
        strSis(26) = "ZalvirioNom.exe"
        strSis(27) = "ZalvirioAct.exe"
        strSis(28) = "ZalvirioAnf.exe"
        strSis(29) = "ZalvirioEys.exe"
        strSis(30) = "ZalvirioSeg.exe"
        strSis(31) = "ZalvirioSis.exe"
        strSis(32) = "ZalvirioPol.exe"
        strSis(33) = "ZalvirioKey.exe"
        strSis(34) = "ZalvirioIbd.exe"
        strSis(35) = "ZalvirioDot.exe"
        strSis(36) = "ZalvirioTel.exe"
        strSis(37) = "ZalvirioVen.exe"
        strSis(38) = "ZalvirioLic.exe"
        strSis(39) = "ZalvirioSol.exe"

        ' Path del servidor para cada software
        strPathSs(1) = "/AltaviaSoftware/Ventas%20Pos/"
        ' This is the same folder list as strPathSsFtp, but spaces are written as %20, so the text
        ' can be placed straight into a URL. Accented letters are left unencoded. Both arrays end
        ' in a slash, so a file name from strSis can be appended directly, for example
        ' strPathSs(11) & strSis(11) gives "/AltaviaSoftware/Costos/ZalvirioPru.exe".
        strPathSs(2) = "/AltaviaSoftware/Análisis%20de%20Ventas/"
        strPathSs(3) = "/AltaviaSoftware/Cliente%20Frecuente/"
        strPathSs(4) = "/AltaviaSoftware/Certificados/"
        strPathSs(5) = "/AltaviaSoftware/Facturación%20Rfc/"
        strPathSs(6) = "/AltaviaSoftware/Comunicación%20Remota/"
        strPathSs(7) = "/AltaviaSoftware/Clubes%20Sociales%20y%20Deportivos/"
        strPathSs(8) = "/AltaviaSoftware/Brazaletes/"
        strPathSs(9) = "/AltaviaSoftware/Identificación%20De%20Depósitos/"
        strPathSs(10) = "/AltaviaSoftware/Auditoria%20de%20Ventas/"
        strPathSs(11) = "/AltaviaSoftware/Costos/"
        strPathSs(12) = "/AltaviaSoftware/Inventarios/"
        strPathSs(13) = "/AltaviaSoftware/Compras/"
        strPathSs(14) = "/AltaviaSoftware/Interfase%20Argus/"
        strPathSs(15) = "/AltaviaSoftware/Análisis%20de%20Rendimiento/"
        strPathSs(16) = "/AltaviaSoftware/Programación%20de%20Producción/"
        strPathSs(17) = "/AltaviaSoftware/Ordenes%20de%20Compra/"
        strPathSs(18) = "/AltaviaSoftware/Facturación/"
        strPathSs(19) = "/AltaviaSoftware/Presupuestos/"
        strPathSs(20) = "/AltaviaSoftware/Auditoria%20de%20Operación/"
        strPathSs(21) = "/AltaviaSoftware/Contabilidad/"
        strPathSs(22) = "/AltaviaSoftware/Cheques%20Póliza/"
        strPathSs(23) = "/AltaviaSoftware/Cuentas%20por%20Cobrar/"
        strPathSs(24) = "/AltaviaSoftware/Cuentas%20por%20Pagar/"
        strPathSs(25) = "/AltaviaSoftware/Conciliación%20Bancaria/"
        strPathSs(26) = "/AltaviaSoftware/Nomina/"
        strPathSs(27) = "/AltaviaSoftware/Activos%20Fijos/"
        strPathSs(28) = "/AltaviaSoftware/Análisis%20Financiero/"
        strPathSs(29) = "/AltaviaSoftware/Entradas%20y%20Salidas/"
        strPathSs(30) = "/AltaviaSoftware/Seguridad/"
        strPathSs(31) = "/AltaviaSoftware/Administrador%20Altavia/"
        strPathSs(32) = "/AltaviaSoftware/Control%20de%20Servicios/"
        strPathSs(33) = "/AltaviaUtilerias/Autorizar%20Licencia/"
        strPathSs(34) = "/AltaviaUtilerias/Utilerias%20de%20Base%20de%20Datos%20SQL/"
        strPathSs(35) = "/AltaviaSoftware/Diot/"
        strPathSs(36) = "/AltaviaSoftware/Asesoria%20Telefónica/"
        strPathSs(37) = "/AltaviaSoftware/Ventas/"
        strPathSs(38) = "/AltaviaSoftware/Solicitud%20de%20Licencias/"
        strPathSs(39) = "/AltaviaSoftware/Solicitud%20Modificación%20al%20Software/"

        ' Path del servidor FTP para cada software
        strPathSsFtp(1) = "/AltaviaSoftware/Ventas Pos/"
        ' Here the server folders keep literal spaces, for calls that take a plain path rather
        ' than a URL. Any edit to one slot here has to be mirrored in strPathSs.
        strPathSsFtp(2) = "/AltaviaSoftware/Análisis de Ventas/"
        strPathSsFtp(3) = "/AltaviaSoftware/Cliente Frecuente/"
        strPathSsFtp(4) = "/AltaviaSoftware/Certificados/"
        strPathSsFtp(5) = "/AltaviaSoftware/Facturación Rfc/"
        strPathSsFtp(6) = "/AltaviaSoftware/Comunicación Remota/"
        strPathSsFtp(7) = "/AltaviaSoftware/Clubes Sociales y Deportivos/"
        strPathSsFtp(8) = "/AltaviaSoftware/Brazaletes/"
        strPathSsFtp(9) = "/AltaviaSoftware/Identificación de Depósitos/"
        strPathSsFtp(10) = "/AltaviaSoftware/Auditoria de Ventas/"
        strPathSsFtp(11) = "/AltaviaSoftware/Costos/"
        strPathSsFtp(12) = "/AltaviaSoftware/Inventarios/"
        strPathSsFtp(13) = "/AltaviaSoftware/Compras/"
        strPathSsFtp(14) = "/AltaviaSoftware/Interfase Argus/"
        strPathSsFtp(15) = "/AltaviaSoftware/Análisis de Rendimiento/"
        strPathSsFtp(16) = "/AltaviaSoftware/Programación de Producción/"
        strPathSsFtp(17) = "/AltaviaSoftware/Ordenes de Compra/"
        strPathSsFtp(18) = "/AltaviaSoftware/Facturación/"
        strPathSsFtp(19) = "/AltaviaSoftware/Presupuestos/"
        strPathSsFtp(20) = "/AltaviaSoftware/Auditoria de Operación/"
        strPathSsFtp(21) = "/AltaviaSoftware/Contabilidad/"
        strPathSsFtp(22) = "/AltaviaSoftware/Cheques Póliza/"
        strPathSsFtp(23) = "/AltaviaSoftware/Cuentas por Cobrar/"
        strPathSsFtp(24) = "/AltaviaSoftware/Cuentas por Pagar/"
        strPathSsFtp(25) = "/AltaviaSoftware/Conciliación Bancaria/"
        strPathSsFtp(26) = "/AltaviaSoftware/Nomina/"
        strPathSsFtp(27) = "/AltaviaSoftware/Activos Fijos/"
        strPathSsFtp(28) = "/AltaviaSoftware/Análisis Financiero/"
        strPathSsFtp(29) = "/AltaviaSoftware/Entradas y Salidas/"
        strPathSsFtp(30) = "/AltaviaSoftware/Seguridad/"
        strPathSsFtp(31) = "/AltaviaSoftware/Administrador Altavia/"
        strPathSsFtp(32) = "/AltaviaSoftware/Control de Servicios/"
        strPathSsFtp(33) = "/AltaviaUtilerias/Autorizar Licencia/"
        strPathSsFtp(34) = "/AltaviaUtilerias/Utilerias de Base de Datos SQL/"
        strPathSsFtp(35) = "/AltaviaSoftware/Diot/"
        strPathSsFtp(36) = "/AltaviaSoftware/Asesoria Telefónica/"
        strPathSsFtp(37) = "/AltaviaSoftware/Ventas/"
        strPathSsFtp(38) = "/AltaviaSoftware/Solicitud de Licencias/"
        strPathSsFtp(39) = "/AltaviaSoftware/Solicitud Modificación al Software/"

        ' Slot i of lblSis is the label that shows the name of system i.
        lblSis(1) = lblSis01
        lblSis(2) = lblSis02
        lblSis(3) = lblSis03
        lblSis(4) = lblSis04
        lblSis(5) = lblSis05
        lblSis(6) = lblSis06
        lblSis(7) = lblSis07
        lblSis(8) = lblSis08
        lblSis(9) = lblSis09
        lblSis(10) = lblSis10
        lblSis(11) = lblSis11
        lblSis(12) = lblSis12
        lblSis(13) = lblSis13
        lblSis(14) = lblSis14
        lblSis(15) = lblSis15
        lblSis(16) = lblSis16
        lblSis(17) = lblSis17
        lblSis(18) = lblSis18
        lblSis(19) = lblSis19
        lblSis(20) = lblSis20
        lblSis(21) = lblSis21
        lblSis(22) = lblSis22
        lblSis(23) = lblSis23
        lblSis(24) = lblSis24
        lblSis(25) = lblSis25
        lblSis(26) = lblSis26
        lblSis(27) = lblSis27
        lblSis(28) = lblSis28
        lblSis(29) = lblSis29
        lblSis(30) = lblSis30
        lblSis(31) = lblSis31
        lblSis(32) = lblSis32
        lblSis(33) = lblSis33
        lblSis(34) = lblSis34
        lblSis(35) = lblSis35
        lblSis(36) = lblSis36
        lblSis(37) = lblSis37
        lblSis(38) = lblSis38
        lblSis(39) = lblSis39

        ' Código de cada sistema
        strSft(1) = "POS"
        ' Slot i of strSft is the three-letter code for system i, and it matches the suffix of the
        ' executable in strSis. For example, slot 12 is "INV" and its executable is
        ' ZalvirioInv.exe.
        strSft(2) = "ANV"
        strSft(3) = "VIP"
        strSft(4) = "CER"
        strSft(5) = "RFC"
        strSft(6) = "CNR"
        strSft(7) = "CSD"
        strSft(8) = "BRA"
        strSft(9) = "IDE"
        strSft(10) = "AVT"
        strSft(11) = "PRU"
        strSft(12) = "INV"
        strSft(13) = "COM"
        strSft(14) = "IAR"
        strSft(15) = "ANR"
        strSft(16) = "PDP"
        strSft(17) = "ORD"
        strSft(18) = "FAC"
        strSft(19) = "PRE"
        strSft(20) = "AUD"
        strSft(21) = "CNT"
        strSft(22) = "CHP"
        strSft(23) = "CXC"
        strSft(24) = "CXP"
        strSft(25) = "CBA"
        strSft(26) = "NOM"
        strSft(27) = "ACT"
        strSft(28) = "ANF"
        strSft(29) = "EYS"
        strSft(30) = "SEG"
        strSft(31) = "SIS"
        strSft(32) = "POL"
        strSft(33) = "KEY"
        strSft(34) = "IBD"
        strSft(35) = "DOT"
        strSft(36) = "TEL"
        strSft(37) = "VEN"
        strSft(38) = "LIC"
        strSft(39) = "SOL"

    End Sub

    ''' <summary>
    ''' Gets PBar1 ready for a stepped run from 0 up to intMax. intMax has to be set before this is
    ''' called, because Maximum is read from it here.
    ''' </summary>
    Private Sub Parametros_ProgressBar()
        'Carga las propiedades que tendrá el PBar1.
        '   .Min e .Max determinan los valores máximos y mínimos de la barra.
        PBar1.Visible = True
        ' Setting Value to 0 after Maximum keeps the bar from holding a value left over from an
        ' earlier run.
        PBar1.Minimum = 0
        PBar1.Maximum = intMax
        'Valor inicialmente 0.
        PBar1.Value = 0
        'Valor de incremento en cada paso.
        PBar1.Step = 1
    End Sub

    ''' <summary>
    ''' Turns a string into an SQL literal for building command text. Blank or whitespace-only input
    ''' becomes the unquoted keyword NULL. Any other input has each single quote doubled, is trimmed
    ''' and is then wrapped in quotes. For example, " O'Hara " becomes 'O''Hara'. Passing Nothing
    ''' raises an exception at strValor.Trim.
    ''' </summary>
    Private Function PreparaStr(ByVal strValor As String) As String
        'Prepara dato tipo string para ejecutar comandos SQL
        '******************************************************
        'strValor: Dato tipo String
        '******************************************************
        If strValor.Trim = "" Then
            Return "NULL"
        End If
        ' Doubling each quote keeps an embedded apostrophe from ending the literal early. Trimming
        ' comes after the doubling, so the quotes in the middle of the text are not affected.
        strValor = Replace(strValor, "'", "''")
        Return "'" & strValor.Trim & "'"
    End Function


    ''' <summary>
    ''' Maps the system number in intSis to the value stored in intSel, which the security system
    ''' uses. Each test exits once it matches. When intSis is 30, 31, 33 or 34, or any value outside
    ''' 1 to 39, no branch matches and intSel keeps its earlier value, so callers should set intSel
    ''' before calling if they need a known default.
    ''' </summary>
    Private Sub Tabla_Ref()
        'Valida sistemas / tablas en Sistema de Seguridad
        '************************************************
        If intSis = 1 Then      '->Ventas PV
            ' The mapping does not follow slot order. For example, intSis 21 gives intSel 1 and
            ' intSis 1 gives 25, so each pair has to be looked up here rather than worked out.
            intSel = 25         'tablas PV - 25
            Exit Sub
        End If
        If intSis = 2 Then      '->Registro de Ventas (03 ). - Sistema ANV
            intSel = 17         'tablas ANV - 17
            Exit Sub
        End If
        If intSis = 3 Then      '->Masterccard Visa (04A )  - Sistema VIP
            intSel = 18         'tablas VIP - 18
            Exit Sub
        End If
        If intSis = 4 Then      '->Certificados - Sistema CER
            intSel = 28         'tablas CER - 28
            Exit Sub
        End If
        If intSis = 5 Then      '->Crédito al consumo='Facturación RFC
            intSel = 20         'tablas RFC -20
            Exit Sub
        End If
        If intSis = 6 Then      '->Comunicación Remota (4C )-Sistema CNR
            intSel = 27         'tablas CNR - 27
            Exit Sub
        End If
        If intSis = 7 Then      '->Clubes Sociales - Sistema CSD
            intSel = 21         'tablas CSD - 21
            Exit Sub
        End If
        If intSis = 8 Then      '->Control de Brazaletes - Sistema BRA
            intSel = 10         'tablas BRA - 10
            Exit Sub
        End If
        If intSis = 9 Then      '->Identificación de Depósitos Bancarios- Sistema IDE
            intSel = 24         'tablas IDE - 24
            Exit Sub
        End If
        If intSis = 10 Then      '->Auditoría de Ventas (02 ) - Sistema AVT
            intSel = 30         'tablas AVT - 30
            Exit Sub
        End If
        If intSis = 11 Then      '->Costos(09) - Sistema PRU
            intSel = 11          'tablas PRU - 11
            Exit Sub
        End If
        If intSis = 12 Then      '->Inventarios (05 ) - Sistema INV
            intSel = 14          'tablas INV - 14
            Exit Sub
        End If
        If intSis = 13 Then       '->Compras Activos - Sistema COM
            intSel = 12           'tablas COM - 12
            Exit Sub
        End If
        If intSis = 14 Then       '->Interfase Argus A/B y Mastersoft - Sistema IAR
            intSel = 15           'tablas IAR - 15
            Exit Sub
        End If
        If intSis = 15 Then       '->Análisis de Rendimiento (06 y 07 )  - Sistema ANR
            intSel = 23           'tablas ANR - 23
            Exit Sub
        End If
        If intSis = 16 Then       '->Programación de la Producción(11 ) - Sistema PDP
            intSel = 22           'tablas PDP - 22
            Exit Sub
        End If
        If intSis = 17 Then       '->Ordenes de compra - Sistema ORD
            intSel = 13           'tablas ORD - 13
            Exit Sub
        End If
        If intSis = 18 Then       '->Facturación  Generar CFD'S y Reportes. - Sistema FAC
            intSel = 19           'tablas FAC - 19
            Exit Sub
        End If
        If intSis = 19 Then       '->Presupuestos Ingresos, Costos y Gastos - Sistema PRE
            intSel = 16           'tablas PRE - 16
            Exit Sub
        End If
        If intSis = 20 Then       '->Auditoria de Operación - Sistema AUD
            intSel = 29           'tablas AUD - 29
            Exit Sub
        End If
        If intSis = 21 Then       '->Catálogos de Contabilidad - Sistema CNT
            intSel = 1            'tablas CNT - 1
            Exit Sub
        End If
        If intSis = 22 Then       '->Cheques y Pólizas, Catálogos y Operación - Sistema CHP
            intSel = 2            'tablas - CHP 2
            Exit Sub
        End If
        If intSis = 23 Then       '->Cuentas por cobrar - Sistema CXC
            intSel = 3            'tablas - CXC 3
            Exit Sub
        End If
        If intSis = 24 Then       '-> Cuentas por pagar - Sistema CXP
            intSel = 4            'tablas - CXP 4
            Exit Sub
        End If
        If intSis = 25 Then       '->Conciliación bancaria - Sistema CBA
            intSel = 5           'tablas - CBA 5
            Exit Sub
        End If
        If intSis = 26 Then       '->Nóminas - Sistema NOM
            intSel = 6            'tablas - NOM 6
            Exit Sub
        End If
        If intSis = 27 Then       '->Activos Fijos - Sistema ACT
            intSel = 8            'tablas - ACT 8
            Exit Sub
        End If
        If intSis = 28 Then       '->Análisis de Estados Financieros - Sistema ANF
            intSel = 9            'tablas - ANF 9
            Exit Sub
        End If
        If intSis = 29 Then       '->Entradas y Salidas - Sistema EYS
            intSel = 7
            Exit Sub
        End If
        ' Only slots 32 and 35 to 39 are handled beyond 29. Each maps to an intSel one to three
        ' higher than the system number, for example 36 to 37.
        If intSis = 32 Then       '->Control de Servicios
            intSel = 32
            Exit Sub
        End If
        If intSis = 35 Then       '->DIOT
            intSel = 33
            Exit Sub
        End If
        If intSis = 36 Then       '->Asistencia Telefonica
            intSel = 37
            Exit Sub
        End If
        If intSis = 37 Then       '->Ventas
            intSel = 38
            Exit Sub
        End If
        If intSis = 38 Then       '->Solicitud Licencia
            intSel = 39
            Exit Sub
        End If
        If intSis = 39 Then       '->Solicitud Modificación Software
            intSel = 40
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Reads the SQL server settings from the first line of the file named in strSvr. Clearing the
    ''' three fields first means any failure leaves them as empty strings instead of values from an
    ''' earlier call.
    ''' </summary>
    Public Sub Leer_servidor()
        'Leer servidor
        '*************
        modSvrSql = ""
        modAccBD = ""
        modNomSvrSql = ""
        Try
            ' Only the first line is read. It is decrypted through FuncCls.DecryptPassword and
            ' then handled as fixed-width text.
            objStreamReader = New StreamReader(strSvr)
            strLinea = objStreamReader.ReadLine()
            objDesencriptado = FuncCls.DecryptPassword(strLinea)
            strLinea = objDesencriptado.ToString()
            ' Characters 1 to 50 hold the server or instance, and the 6 characters from position
            ' 59 hold modAccBD. Positions 51 to 58 are skipped. Mid returns an empty string when
            ' the line is too short, so a short line gives blank fields rather than an error.
            modSvrSql = Mid(strLinea, 1, 50).Trim
            modAccBD = Mid(strLinea, 59, 6).Trim()
            'Obtiene nombre del servidor SQL
            modNomSvrSql = modSvrSql
            ' Cuts the instance name off at the first backslash, so "SRV01\SQLEXPRESS" leaves
            ' modNomSvrSql as "SRV01". When there is no backslash, the whole server string is
            ' kept.
            For intI = 1 To Len(modNomSvrSql)
                If Mid(modNomSvrSql, intI, 1) = "\" Then
                    'Nombre del servidor
                    modNomSvrSql = Mid(modNomSvrSql, 1, intI - 1)
                    Exit For
                End If
            Next
            objStreamReader.Close()
        Catch objErr As System.Exception
            ' An error from opening, reading or decrypting is swallowed here. The reader is closed
            ' if it was created, and the fields keep whatever values they had reached.
            If objStreamReader IsNot Nothing Then objStreamReader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reports a Windows service state as a code. Stopped returns 1, Running returns 2, and a
    ''' failure to read the status returns 3 and sets bolBan to False. A failure happens, for
    ''' example, when no service has that name. Any other state, such as a pending start or Paused,
    ''' reaches Exit Function and returns the Integer default of 0, so callers have to treat 0 as a
    ''' separate case.
    ''' </summary>
    Public Function VerificarServicioEnEjecucion(ByVal serviceName As String) As Integer
        '****************************************************
        '   Valores que regresa la función:
        '   1 = Servicio detenido.
        '   2 = Servicio arrancado.
        '   3 = El servicio no existe.
        '****************************************************
        Dim srvcVerificador As ServiceProcess.ServiceController = Nothing
        Try
            srvcVerificador = New ServiceProcess.ServiceController(serviceName)
            If srvcVerificador.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                Return 1
            End If
            If srvcVerificador.Status = ServiceProcess.ServiceControllerStatus.Running Then
                Return 2
            Else
                Exit Function
            End If
        Catch ex As Exception
            bolBan = False
            Return 3
        Finally
            ' The controller is disposed on every path, including the early returns, because
            ' Finally runs after each Return.
            If srvcVerificador IsNot Nothing Then srvcVerificador.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Starts the named service on the local machine (".") through the shared controller field.
    ''' Reading Status first fails when the service does not exist, so Start is skipped in that
    ''' case. Every exception is discarded, including the one from starting a service that is
    ''' already running. Start does not wait for the Running state, so callers have to poll with
    ''' VerificarServicioEnEjecucion to confirm.
    ''' </summary>
    Public Sub IniciarServicio(ByVal serv As String)
        'Arranca servicio
        '****************
        controller.MachineName = "."
        controller.ServiceName = serv
        Try
            Dim strResp As String = controller.Status.ToString()
            controller.Start()
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Works like IniciarServicio but calls Stop. It shares the same controller field, and the last
    ''' call decides which service that field points at. Exceptions are discarded, and the method
    ''' returns before the service has finished stopping.
    ''' </summary>
    Public Sub DetenerServicio(ByVal serv As String)
        'Para servicio
        '*************
        controller.MachineName = "."
        controller.ServiceName = serv
        Try
            Dim strResp As String = controller.Status.ToString()
            controller.Stop()
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ' Prueba la conexión a la base de datos de seguridad
    Public Function PruebaConexion_BDSeg(Optional ByVal UserName As String = "", Optional ByVal Password As String = "", Optional ByVal DataSource As String = "") As String

        ' Returns an empty string when the security database can be opened, or when cnnBDSeg is
        ' already open. Otherwise it returns the exception message. The connection uses
        ' modstrCnnBDSEG, so that string has to be built first.
        Dim strTextoErr As String
        If cnnBDSeg.State <> ConnectionState.Open Then
            Try
                cnnBDSeg.ConnectionString = modstrCnnBDSEG
                cnnBDSeg.Open()
                Return ""
            Catch ex As Exception
                strTextoErr = ex.Message
            Finally
                ' Finally runs after Return "" as well, so a successful test still closes and
                ' disposes cnnBDSeg. The test never leaves the shared connection open.
                cnnBDSeg.Close()
                cnnBDSeg.Dispose()
            End Try
        Else
            Return ""
        End If
        ' This line is reached only after the Catch branch, so strTextoErr always holds the error
        ' message here.
        Return strTextoErr
    End Function


    ''' <summary>
    ''' Loads modActSft from the SegPrm row whose key is strClave, and sets bolExisteRegistro to
    ''' show whether that row was found. modActSft stays "0" when no row is found or the column
    ''' cannot be read. Any other failure, such as a connection error or a missing table, shows the
    ''' incompatibility message and closes the form.
    ''' </summary>
    Private Sub Leer_Parametros()
        'Lee valores en tabla de parámetros de seguridad (SegPrm): clave de actualización y login default
        '***********************************************************************************************************
        Try
            modActSft = "0"
            'Link a BD login
            bolExisteRegistro = False
            cnnBDSeg.ConnectionString = modstrCnnBDSEG
            cnnBDSeg.Open()

            strPrm = "SELECT * FROM SegPrm WHERE SegPrm_Cve = @SegPrm_Cve"
            ' A blank key is sent as DBNull. Under SQL's default null comparison rules, "= NULL"
            ' matches no row, so a blank strClave leaves bolExisteRegistro False.
            Dim objCve As Object = If(strClave.Trim = "", DBNull.Value, CObj(strClave.Trim))
            cmdSeg = New SqlCommand(strPrm, cnnBDSeg)
            cmdSeg.Parameters.AddWithValue("@SegPrm_Cve", objCve)
            dapSeg.SelectCommand = New SqlCommand(strPrm, cnnBDSeg)
            dapSeg.SelectCommand.Parameters.AddWithValue("@SegPrm_Cve", objCve)
            ' Only the reader runs here. dapSeg gets the same query and parameter value but is not
            ' executed in this routine.
            darSeg = cmdSeg.ExecuteReader()
            If darSeg.HasRows = True Then
                ' Only the first matching row is read. Its second column (ordinal 1) must be a
                ' non-null string. Otherwise GetString throws and modActSft falls back to "0",
                ' while the row still counts as existing.
                If darSeg.Read() Then
                    Try
                        modActSft = darSeg.GetString(1)
                    Catch objErr As System.Exception
                        modActSft = "0"
                    End Try
                    bolExisteRegistro = True
                End If
            End If
        Catch objError As System.Exception
            Beep()
            MessageBox.Show("Este software no es compatible con la versión de Seguridad." & Chr(13) & "Debe instalar la última versión, y entrar." & Chr(13) & "Función autorizada sólo al Supervisor.", "Proceso no autorizado...", MessageBoxButtons.OK)
            Me.Close()
        Finally
            ' Cleanup runs on success and on failure. The reader is closed before the connection,
            ' and the shared connection is disposed, so later users must set its ConnectionString
            ' again before calling Open, as the routines here do.
            cmdSeg.Dispose()
            dapSeg.Dispose()
            If darSeg IsNot Nothing Then darSeg.Close()
            cnnBDSeg.Close()
            cnnBDSeg.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Shows an information message saying that updates are only available with a support policy.
    ''' Chr(13) alone is used for each line break, and nothing is returned, so the caller decides
    ''' what to do afterwards.
    ''' </summary>
    Private Sub Mensaje_NoAutorizado()
        'Mensaje de actualizaciones no autorizadas
        '******************************************
        Beep()
        MessageBox.Show("*** Actualizaciones disponibles, sólo para clientes con póliza ***" + Chr(13) + _
                    Chr(13) + "Pregunte por nuestra póliza de asesoría, incluye: " + Chr(13) + _
                    "1. Asesoría y capacitación requerida," + Chr(13) + _
                    "2. Actualizaciones al software Net," + Chr(13) + _
                    "3. Cambios de licencia Net." + Chr(13) + _
                    Chr(13) + "Comuniquese a Altavia...", "No está autorizado a actualizar el software Altavia Net...", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

End Class
