Option Strict Off
Option Explicit On 

Imports System.IO
Imports System.IO.File
Imports System.Security.Cryptography
Imports System.Resources
Imports System.Globalization.CultureInfo
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.ServiceProcess
Imports System.Net.Sockets
Imports ComponentAce.Compression.ZipForge
Imports System.Math
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Declaraciones "

    ''' <summary>
    ''' strPathSvrSql, strPathSvrSqlSft and strPathSvrSqlUti are Strings and start as Nothing. The
    ''' &amp; operator treats Nothing as an empty string, so joining an unassigned one into a path
    ''' drops that segment without raising an error. Path.Combine with a Nothing argument throws
    ''' ArgumentNullException instead.
    ''' </summary>
    Private strPathSvrSql As String
    Private strPathSvrSqlSft As String
    Private strPathSvrSqlUti As String
    ''' <summary>
    ''' If this String reaches a SqlConnection while still Nothing, the connection string is empty.
    ''' Open then throws InvalidOperationException rather than trying to reach any server.
    ''' </summary>
    Private strCnnBDAut As String

    ''' <summary>
    ''' The str prefix does not match the declared type: this field holds a RegistroLicencia, not
    ''' text.
    ''' </summary>
    Private strRegistroLicencia As RegistroLicencia
    ''' <summary>
    ''' Until assigned, strVerSft, strVector and strDatos are Nothing. VB's = operator treats
    ''' Nothing and "" as equal, so strDatos = "" is True before assignment. strDatos.Length still
    ''' throws NullReferenceException.
    ''' </summary>
    Private strVerSft As String
    Private strVector As String
    Private strDatos As String

    ''' <summary>
    ''' While this reader is open, its connection cannot run another command unless multiple
    ''' active result sets are enabled in the connection string. Close it before that connection
    ''' is reused.
    ''' </summary>
    Private darSeg As SqlDataReader

    ''' <summary>
    ''' As with darSeg, an open darLic blocks further commands on its connection until it is
    ''' closed.
    ''' </summary>
    Private darLic As SqlDataReader
    ''' <summary>
    ''' strLic, strLicencia, strLicPc and strLicenciaSS are distinct String fields, and assigning
    ''' one leaves the others as they were.
    ''' </summary>
    Private strLic As String

    ''' <summary>
    ''' strVerFecSS and strVerFecPc are Strings, so comparing them with &lt; or &gt; works character
    ''' by character: "10" sorts before "9". Text holding dates or version numbers has to be parsed
    ''' before it can be compared by value.
    ''' </summary>
    Private strVerFecSS As String
    Private strVerFecPc As String
    Private strPrg As String
    Private strPf As String
    Private strPathWget As String
    ''' <summary>
    ''' FileVersionInfo.GetVersionInfo throws FileNotFoundException for a missing file. For a file
    ''' without a version resource, properties such as FileVersion come back as Nothing, so they
    ''' must be checked before string members are called on them.
    ''' </summary>
    Private info As FileVersionInfo
    ''' <summary>
    ''' A FileInfo caches the file's attributes on first use. Exists and Length keep reporting that
    ''' state until Refresh is called, even if the file is later written, replaced or deleted.
    ''' Reading Length for a file that does not exist throws FileNotFoundException.
    ''' </summary>
    Private Arch As System.IO.FileInfo

    Private strZip As String

    ''' <summary>
    ''' Boolean fields start False, so bolErrTransf and ExisteCarpeta read False until something
    ''' sets them.
    ''' </summary>
    Private bolErrTransf As Boolean
    Private ExisteCarpeta As Boolean

    ''' <summary>
    ''' Fec1 and Fec2 likewise start at DateTime.MinValue, so a span between an assigned and an
    ''' unassigned one is hundreds of thousands of days.
    ''' </summary>
    Private Fec1 As DateTime
    ''' <summary>
    ''' Subtracting Fec1 from Fec2 gives a TimeSpan whose Days part truncates toward zero. A gap of
    ''' one day and 23 hours reports 1 in Days but about 1.96 in TotalDays. If Fec2 is the earlier
    ''' value, both results are negative.
    ''' </summary>
    Private Fec2 As DateTime
    Private strPrm As String

    ''' <summary>
    ''' bolExisteRegistro also starts False, so a test of it made before assignment takes the False
    ''' branch.
    ''' </summary>
    Private bolExisteRegistro As Boolean
    ''' <summary>
    ''' In VB.NET the trailing As Integer applies to all five names, so each is an Integer
    ''' starting at 0 rather than an Object.
    ''' </summary>
    Private intSis, intMax, intTipo, intKont, intSel As Integer
    ''' <summary>
    ''' Every name in this list is a String and starts as Nothing. Calling a member such as Trim
    ''' or Substring on one before it is assigned throws NullReferenceException.
    ''' </summary>
    Private strFue, strDes, strPath, strTem, strActSft, strClaveLicencia, strLicencia, strArchivo As String
    Private strSistema As String
    Private strMensaje As String
    ''' <summary>
    ''' strLicenciaTemporal is a LicenciaTemporal, not a String.
    ''' </summary>
    Private strLicenciaTemporal As LicenciaTemporal
    Private strArch As String

    Private strPathFtp As String
    ''' <summary>
    ''' With Option Strict Off, member access on an Object field is late-bound. A misspelt
    ''' member on Respuesta compiles and fails only when that line runs.
    ''' </summary>
    Private Respuesta As Object

    ''' <summary>
    ''' Date fields start at Date.MinValue, 1 January of year 1, until assigned. Subtracting an
    ''' unassigned one from today gives a span of more than 700,000 days, not zero.
    ''' </summary>
    Private datHoy As Date
    ''' <summary>
    ''' Date values such as datAnt and datAct compare chronologically with &lt;, &gt; and =, unlike
    ''' date text held in Strings. No Date is earlier than Date.MinValue, so a field that is still
    ''' unassigned never wins a latest-of comparison against an assigned one.
    ''' </summary>
    Private datAnt As Date
    Private datAct As Date
    ''' <summary>
    ''' Version text held as a String compares character by character, so "1.10" sorts before "1.9".
    ''' System.Version compares part by part, which makes 1.10 the later of the two.
    ''' </summary>
    Private strVerNumPc As String
    ''' <summary>
    ''' strFecHoy, strFecAnt and strFecAct are Strings. Converting such text to a Date with CDate or
    ''' Date.Parse follows the current culture. The same day and month digits can therefore parse as
    ''' different dates, or fail to parse, on machines with different regional settings.
    ''' </summary>
    Private strFecHoy As String
    Private strFecAnt As String
    Private strFecAct As String
    Private strCveCli As String
    Private strLicPc As String
    Private strSftAct As String
    Private strSta As String
    Private strSistemaAnt As String
    Private strVerSO As String
    Private strSftVer As String
    ''' <summary>
    ''' intDia, intDias, intI and intSisAut are all Integer and all start at 0.
    ''' </summary>
    Private intDia, intDias, intI, intSisAut As Integer


    Private strPathSsDat As String
    Private strAutorizacionesSS As String
    Private strLicenciaSS As String
    Private strNombreFiscalSS As String
    Private strSftSS As String
    Private strNomSvr As String
    Private strCnx As String
    ''' <summary>
    ''' StrCveLicZalvirio, strCveLicPc and strNumSis are all String under the one As clause.
    ''' </summary>
    Private StrCveLicZalvirio, strCveLicPc, strNumSis As String
    Private strCve As String
    Private strVerAut As String
    Private strVecAutsp As String
    ''' <summary>
    ''' Until assigned, datFecAut holds Date.MinValue. That value formats as an ordinary-looking
    ''' date in year 1, not as a blank.
    ''' </summary>
    Private datFecAut As Date
    Private strPsw As String

    Private strVerMsi As String
    Private strVerAutX As String
    Private strFecAutX As String

    ''' <summary>
    ''' StreamReader.ReadLine returns Nothing once the end of the stream is reached. A read loop
    ''' that stores each line here must test for Nothing before using the value. An empty line comes
    ''' back as "", not Nothing.
    ''' </summary>
    Private strLinea As String
    Private strVerNumSS As String
    ''' <summary>
    ''' A reader or writer kept in a field holds its file handle open until Close or Dispose is
    ''' called. The file stays locked against other writers until then.
    ''' </summary>
    Private objStreamReader As StreamReader
    ''' <summary>
    ''' objDesencriptado and objEncriptado are Object, so calls through them are resolved at run
    ''' time, as with Respuesta.
    ''' </summary>
    Private objDesencriptado As Object
    ''' <summary>
    ''' A StreamWriter buffers its output. Text written through objStreamWriter reaches the file
    ''' only on Flush, Close or Dispose. If the process ends before any of these runs, the file can
    ''' be left short.
    ''' </summary>
    Private objStreamWriter As StreamWriter
    Private objEncriptado As Object

#End Region

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents means assigning a new control to one of these fields moves every
    ''' Handles-bound handler from the old instance to the new one.
    ''' </summary>
    Friend WithEvents btn39 As System.Windows.Forms.Button
    ''' <summary>
    ''' Each two-digit suffix from 01 to 39 names one row of five controls: a Button btnNN and the
    ''' Labels lblDiaNN, lblSsNN, lblPcNN and lblSisNN. These are separate fields, not an array.
    ''' Code that works on row n by its number has to map n to these names itself.
    ''' </summary>
    Friend WithEvents lblDia39 As System.Windows.Forms.Label
    Friend WithEvents lblSs39 As System.Windows.Forms.Label
    Friend WithEvents lblPc39 As System.Windows.Forms.Label
    Friend WithEvents lblSis39 As System.Windows.Forms.Label
    Friend WithEvents btn38 As System.Windows.Forms.Button
    Friend WithEvents lblDia38 As System.Windows.Forms.Label
    Friend WithEvents lblSs38 As System.Windows.Forms.Label
    Friend WithEvents lblPc38 As System.Windows.Forms.Label
    Friend WithEvents lblSis38 As System.Windows.Forms.Label
    Friend WithEvents btn37 As System.Windows.Forms.Button
    Friend WithEvents lblDia37 As System.Windows.Forms.Label
    Friend WithEvents lblSs37 As System.Windows.Forms.Label
    Friend WithEvents lblPc37 As System.Windows.Forms.Label
    Friend WithEvents lblSis37 As System.Windows.Forms.Label
    Friend WithEvents btn36 As System.Windows.Forms.Button
    Friend WithEvents lblDia36 As System.Windows.Forms.Label
    Friend WithEvents lblSs36 As System.Windows.Forms.Label
    Friend WithEvents lblPc36 As System.Windows.Forms.Label
    ''' <summary>
    ''' btnActTodo has no numeric suffix and belongs to none of the numbered rows declared around
    ''' it.
    ''' </summary>
    Friend WithEvents btnActTodo As System.Windows.Forms.Button
    ''' <summary>
    ''' A StatusBar displays its Panels only while ShowPanels is True. Otherwise it shows its own
    ''' Text as a single strip, and text set on panels such as Licencia or Nombre is not visible.
    ''' </summary>
    Friend WithEvents sbaPrincipal As System.Windows.Forms.StatusBar
    Friend WithEvents Licencia As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Nombre As System.Windows.Forms.StatusBarPanel
    ''' <summary>
    ''' Inside this class the name Version refers to this StatusBarPanel field, not to
    ''' System.Version. That type has to be written out in full here.
    ''' </summary>
    Friend WithEvents Version As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Conexion As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Servidor As System.Windows.Forms.StatusBarPanel
    ''' <summary>
    ''' A StatusBarPanel's text is cut off at its Width unless AutoSize is set to Contents or
    ''' Spring. A long value shown in a fixed-width panel loses its end.
    ''' </summary>
    Friend WithEvents LicPc As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lblSistAut As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblSis36 As System.Windows.Forms.Label
    ''' <summary>
    ''' An IContainer disposes every component added to it when it is itself disposed. Any
    ''' non-visual component registered with it is therefore released together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PicLogo As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Controls placed in a GroupBox belong to that box's Controls collection, not the form's.
    ''' Me.Controls("name") returns Nothing for them, while Me.Controls.Find(name, True) also
    ''' searches nested containers. Their Location is measured from the box's corner, not the
    ''' form's.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' One ToolTip instance serves any number of controls. Each control's text is set with
    ''' SetToolTip and read back with GetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblSs01 As System.Windows.Forms.Label
    Friend WithEvents lblPc01 As System.Windows.Forms.Label
    Friend WithEvents lblSis01 As System.Windows.Forms.Label
    Friend WithEvents lblSs02 As System.Windows.Forms.Label
    Friend WithEvents lblPc02 As System.Windows.Forms.Label
    Friend WithEvents lblSis02 As System.Windows.Forms.Label
    Friend WithEvents lblSs03 As System.Windows.Forms.Label
    Friend WithEvents lblPc03 As System.Windows.Forms.Label
    Friend WithEvents lblSis03 As System.Windows.Forms.Label
    Friend WithEvents lblSs04 As System.Windows.Forms.Label
    Friend WithEvents lblPc04 As System.Windows.Forms.Label
    Friend WithEvents lblSis04 As System.Windows.Forms.Label
    Friend WithEvents lblSs05 As System.Windows.Forms.Label
    Friend WithEvents lblPc05 As System.Windows.Forms.Label
    Friend WithEvents lblSis05 As System.Windows.Forms.Label
    Friend WithEvents lblSs06 As System.Windows.Forms.Label
    Friend WithEvents lblPc06 As System.Windows.Forms.Label
    Friend WithEvents lblSis06 As System.Windows.Forms.Label
    Friend WithEvents lblSs07 As System.Windows.Forms.Label
    Friend WithEvents lblPc07 As System.Windows.Forms.Label
    Friend WithEvents lblSis07 As System.Windows.Forms.Label
    Friend WithEvents lblSs08 As System.Windows.Forms.Label
    ''' <summary>
    ''' Casing varies across the grid (lblpc08 beside lblPc09). VB identifiers are
    ''' case-insensitive, so lblPc08 names this same field.
    ''' </summary>
    Friend WithEvents lblpc08 As System.Windows.Forms.Label
    Friend WithEvents lblSis08 As System.Windows.Forms.Label
    Friend WithEvents lblSs09 As System.Windows.Forms.Label
    Friend WithEvents lblPc09 As System.Windows.Forms.Label
    Friend WithEvents lblSis09 As System.Windows.Forms.Label
    Friend WithEvents lblSs10 As System.Windows.Forms.Label
    Friend WithEvents lblpc10 As System.Windows.Forms.Label
    Friend WithEvents lblSis10 As System.Windows.Forms.Label
    Friend WithEvents lblDia01 As System.Windows.Forms.Label
    Friend WithEvents lblDia02 As System.Windows.Forms.Label
    Friend WithEvents lblDia03 As System.Windows.Forms.Label
    Friend WithEvents lblDia05 As System.Windows.Forms.Label
    Friend WithEvents lblDia06 As System.Windows.Forms.Label
    Friend WithEvents lblDia07 As System.Windows.Forms.Label
    Friend WithEvents lblDia08 As System.Windows.Forms.Label
    Friend WithEvents lblDia09 As System.Windows.Forms.Label
    Friend WithEvents lblDia10 As System.Windows.Forms.Label
    Friend WithEvents btn01 As System.Windows.Forms.Button
    Friend WithEvents btn02 As System.Windows.Forms.Button
    Friend WithEvents btn03 As System.Windows.Forms.Button
    Friend WithEvents btn04 As System.Windows.Forms.Button
    Friend WithEvents btn05 As System.Windows.Forms.Button
    Friend WithEvents btn06 As System.Windows.Forms.Button
    Friend WithEvents btn07 As System.Windows.Forms.Button
    Friend WithEvents btn08 As System.Windows.Forms.Button
    Friend WithEvents btn09 As System.Windows.Forms.Button
    Friend WithEvents btn10 As System.Windows.Forms.Button
    ''' <summary>
    ''' lblDia04 is declared after btn10 rather than beside lblDia03. Field order has no effect on
    ''' layout, which comes from each control's Location, Size and parent.
    ''' </summary>
    Friend WithEvents lblDia04 As System.Windows.Forms.Label
    ''' <summary>
    ''' PBar1.Value must stay within Minimum and Maximum, which default to 0 and 100. Assigning 101
    ''' or -1 throws ArgumentOutOfRangeException, so a value derived from a count has to be scaled
    ''' first. For example, 7 of 20 steps done gives 7 * 100 / 20 = 35.
    ''' </summary>
    Friend WithEvents PBar1 As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' A ToolBar raises one ButtonClick event for all of its buttons, because ToolBarButton has no
    ''' Click event of its own. A handler tells the buttons apart by comparing e.Button with fields
    ''' such as ToolBarButton1, ToolBarButton8 and Exhibir.
    ''' </summary>
    Friend WithEvents tbaPrincipal As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Exhibir As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' A ToolBarButton's ImageIndex picks an image from its ToolBar's ImageList by position.
    ''' Reordering or removing images in the list changes which picture each index shows.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btn20 As System.Windows.Forms.Button
    Friend WithEvents lblDia20 As System.Windows.Forms.Label
    Friend WithEvents lblSs20 As System.Windows.Forms.Label
    Friend WithEvents lblPc20 As System.Windows.Forms.Label
    Friend WithEvents lblSis20 As System.Windows.Forms.Label
    Friend WithEvents btn19 As System.Windows.Forms.Button
    Friend WithEvents lblDia19 As System.Windows.Forms.Label
    Friend WithEvents lblSs19 As System.Windows.Forms.Label
    Friend WithEvents lblpc19 As System.Windows.Forms.Label
    Friend WithEvents lblSis19 As System.Windows.Forms.Label
    Friend WithEvents btn18 As System.Windows.Forms.Button
    Friend WithEvents lblDia18 As System.Windows.Forms.Label
    Friend WithEvents lblSs18 As System.Windows.Forms.Label
    Friend WithEvents lblpc18 As System.Windows.Forms.Label
    Friend WithEvents lblSis18 As System.Windows.Forms.Label
    Friend WithEvents btn17 As System.Windows.Forms.Button
    Friend WithEvents lblDia17 As System.Windows.Forms.Label
    Friend WithEvents lblSs17 As System.Windows.Forms.Label
    Friend WithEvents lblpc17 As System.Windows.Forms.Label
    Friend WithEvents lblSis17 As System.Windows.Forms.Label
    Friend WithEvents btn16 As System.Windows.Forms.Button
    Friend WithEvents lblDia16 As System.Windows.Forms.Label
    Friend WithEvents lblSs16 As System.Windows.Forms.Label
    Friend WithEvents lblpc16 As System.Windows.Forms.Label
    Friend WithEvents lblSis16 As System.Windows.Forms.Label
    Friend WithEvents btn15 As System.Windows.Forms.Button
    Friend WithEvents lblDia15 As System.Windows.Forms.Label
    Friend WithEvents lblSs15 As System.Windows.Forms.Label
    Friend WithEvents lblPc15 As System.Windows.Forms.Label
    Friend WithEvents lblSis15 As System.Windows.Forms.Label
    Friend WithEvents btn14 As System.Windows.Forms.Button
    Friend WithEvents lblDia14 As System.Windows.Forms.Label
    Friend WithEvents lblSs14 As System.Windows.Forms.Label
    Friend WithEvents lblpc14 As System.Windows.Forms.Label
    Friend WithEvents lblSis14 As System.Windows.Forms.Label
    Friend WithEvents btn13 As System.Windows.Forms.Button
    Friend WithEvents lblDia13 As System.Windows.Forms.Label
    Friend WithEvents lblSs13 As System.Windows.Forms.Label
    Friend WithEvents lblpc13 As System.Windows.Forms.Label
    Friend WithEvents lblSis13 As System.Windows.Forms.Label
    Friend WithEvents btn12 As System.Windows.Forms.Button
    Friend WithEvents lblDia12 As System.Windows.Forms.Label
    Friend WithEvents lblSs12 As System.Windows.Forms.Label
    Friend WithEvents lblpc12 As System.Windows.Forms.Label
    Friend WithEvents lblSis12 As System.Windows.Forms.Label
    Friend WithEvents btn11 As System.Windows.Forms.Button
    Friend WithEvents lblDia11 As System.Windows.Forms.Label
    Friend WithEvents lblSs11 As System.Windows.Forms.Label
    Friend WithEvents lblPc11 As System.Windows.Forms.Label
    Friend WithEvents lblSis11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btn30 As System.Windows.Forms.Button
    Friend WithEvents lblDia30 As System.Windows.Forms.Label
    Friend WithEvents lblSs30 As System.Windows.Forms.Label
    Friend WithEvents lblpc30 As System.Windows.Forms.Label
    Friend WithEvents lblSis30 As System.Windows.Forms.Label
    Friend WithEvents btn29 As System.Windows.Forms.Button
    Friend WithEvents lblDia29 As System.Windows.Forms.Label
    Friend WithEvents lblSs29 As System.Windows.Forms.Label
    Friend WithEvents lblPc29 As System.Windows.Forms.Label
    Friend WithEvents lblSis29 As System.Windows.Forms.Label
    Friend WithEvents btn28 As System.Windows.Forms.Button
    Friend WithEvents lblDia28 As System.Windows.Forms.Label
    Friend WithEvents lblSs28 As System.Windows.Forms.Label
    Friend WithEvents lblpc28 As System.Windows.Forms.Label
    Friend WithEvents lblSis28 As System.Windows.Forms.Label
    Friend WithEvents btn27 As System.Windows.Forms.Button
    Friend WithEvents lblDia27 As System.Windows.Forms.Label
    Friend WithEvents lblSs27 As System.Windows.Forms.Label
    Friend WithEvents lblPc27 As System.Windows.Forms.Label
    Friend WithEvents lblSis27 As System.Windows.Forms.Label
    Friend WithEvents btn26 As System.Windows.Forms.Button
    Friend WithEvents lblDia26 As System.Windows.Forms.Label
    Friend WithEvents lblSs26 As System.Windows.Forms.Label
    Friend WithEvents lblpc26 As System.Windows.Forms.Label
    Friend WithEvents lblSis26 As System.Windows.Forms.Label
    Friend WithEvents btn25 As System.Windows.Forms.Button
    Friend WithEvents lblDia25 As System.Windows.Forms.Label
    Friend WithEvents lblSs25 As System.Windows.Forms.Label
    Friend WithEvents lblpc25 As System.Windows.Forms.Label
    Friend WithEvents lblSis25 As System.Windows.Forms.Label
    Friend WithEvents btn24 As System.Windows.Forms.Button
    Friend WithEvents lblDia24 As System.Windows.Forms.Label
    Friend WithEvents lblSs24 As System.Windows.Forms.Label
    Friend WithEvents lblpc24 As System.Windows.Forms.Label
    Friend WithEvents lblSis24 As System.Windows.Forms.Label
    Friend WithEvents btn23 As System.Windows.Forms.Button
    Friend WithEvents lblDia23 As System.Windows.Forms.Label
    Friend WithEvents lblSs23 As System.Windows.Forms.Label
    Friend WithEvents lblpc23 As System.Windows.Forms.Label
    Friend WithEvents lblSis23 As System.Windows.Forms.Label
    Friend WithEvents btn22 As System.Windows.Forms.Button
    Friend WithEvents lblDia22 As System.Windows.Forms.Label
    Friend WithEvents lblSs22 As System.Windows.Forms.Label
    Friend WithEvents lblpc22 As System.Windows.Forms.Label
    Friend WithEvents lblSis22 As System.Windows.Forms.Label
    Friend WithEvents btn21 As System.Windows.Forms.Button
    Friend WithEvents lblDia21 As System.Windows.Forms.Label
    Friend WithEvents lblSs21 As System.Windows.Forms.Label
    Friend WithEvents lblpc21 As System.Windows.Forms.Label
    Friend WithEvents lblSis21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btn32 As System.Windows.Forms.Button
    Friend WithEvents lblDia32 As System.Windows.Forms.Label
    Friend WithEvents lblSs32 As System.Windows.Forms.Label
    Friend WithEvents lblpc32 As System.Windows.Forms.Label
    Friend WithEvents lblSis32 As System.Windows.Forms.Label
    Friend WithEvents btn31 As System.Windows.Forms.Button
    Friend WithEvents lblDia31 As System.Windows.Forms.Label
    Friend WithEvents lblSs31 As System.Windows.Forms.Label
    Friend WithEvents lblPc31 As System.Windows.Forms.Label
    Friend WithEvents lblSis31 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btn33 As System.Windows.Forms.Button
    Friend WithEvents lblDia33 As System.Windows.Forms.Label
    Friend WithEvents lblSs33 As System.Windows.Forms.Label
    Friend WithEvents lblPc33 As System.Windows.Forms.Label
    Friend WithEvents btn34 As System.Windows.Forms.Button
    Friend WithEvents lblDia34 As System.Windows.Forms.Label
    Friend WithEvents lblSs34 As System.Windows.Forms.Label
    Friend WithEvents lblPc34 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblSis33 is declared after lblPc34, out of row order. As with lblDia04, this changes nothing
    ''' at run time.
    ''' </summary>
    Friend WithEvents lblSis33 As System.Windows.Forms.Label
    Friend WithEvents lblSis34 As System.Windows.Forms.Label
    Friend WithEvents btn35 As System.Windows.Forms.Button
    Friend WithEvents lblDia35 As System.Windows.Forms.Label
    Friend WithEvents lblSs35 As System.Windows.Forms.Label
    Friend WithEvents lblPc35 As System.Windows.Forms.Label
    ''' <summary>
    ''' Rows 36 to 39 are declared near the top of this region rather than after row 35. Only the
    ''' names and the parent and position properties tie a control to its row, not where its field
    ''' is declared.
    ''' </summary>
    Friend WithEvents lblSis35 As System.Windows.Forms.Label

#End Region

End Class
