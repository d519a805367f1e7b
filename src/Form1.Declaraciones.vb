' Declares Form1's program entry point, its construction and disposal, and the fields its other
' partial files share. Start-up runs the form on a single-threaded apartment. The constructor
' builds the designer controls, and disposal releases the designer's component container before
' the base form. The fields hold SQL Server connections, commands and adapters, file and network
' paths, forty-slot arrays of buttons, labels and paths, helper class instances, and a service
' controller alongside a service name.
Imports ComponentAce.Compression.Libs.zlib
Imports System.ServiceProcess
Imports System.Threading
Imports System.IO
Imports System.Management
Imports ComponentAce.Compression.ZipForge
Imports System.Data.SqlClient
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as the clipboard
    ''' and common dialogs.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Runs the message loop on the default instance of Form1 and returns when that form
        ' closes.
        Application.Run(My.Forms.Form1)
    End Sub

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose. From a finalizer, disposing
        ' is False and they are skipped, while the base call below runs in either case.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms

#End Region

#Region "DECLARACIONES FORM1"

#Region "Datos de Tipo Sub-Module"

    ''' <summary>
    ''' SqlClient reads "host,port" as a server reached on TCP port 1433.
    ''' </summary>
    Private SvrSql As String = "dbhost.example,1433"

    ''' <summary>
    ''' Created without a connection string, so one must be assigned before Open is called.
    ''' </summary>
    Private cnnBDAut As New SqlConnection
    Private cnnBDSeg As New SqlConnection
    Private strBDAut As String
    Private strXMLDir As String
    Private strVersion As String
    Private strRegAut As String
    Private strRegSeg As String
    Private strRegVer As New Module1.RegistroVersion

    'Restauración del Servidor de Licencia
    Private strVsft As String = "vSft.dat"
    Private strVVsft As String = "vvSft.dat"
    Private blnValSft As Boolean
    Private blnValInst As Boolean
    Private cmdDatos As New System.Data.SqlClient.SqlCommand
    Private dapSeg As New System.Data.SqlClient.SqlDataAdapter
    Private cmdSeg As New System.Data.SqlClient.SqlCommand
    Private dapLic As New System.Data.SqlClient.SqlDataAdapter
    Private cmdLic As New System.Data.SqlClient.SqlCommand
    Private dasLic As New DataSet

    ' Variables y Contantes para verificar si algún programa está abierto.
    Private ZipForge1 As New ComponentAce.Compression.ZipForge.ZipForge
    Private proLoc As New Process
    Private proProc As New Process
    Private regProc As RegistryKey
    Private strTitVen As String

    ' Constantes Utiliz Reg Temp
    Private strRegTem As New Module1.RegistroTem
    Private strPcOld As String
    Private strKS As String
    Private strClave As String = "0001"

#End Region

#Region "Declaraciones de Instanciación de Clases"

#Region "Variables de Tipo Array"
    ''' <summary>
    ''' An upper bound of 39 gives forty slots, indices 0 through 39. Every array in this group uses
    ''' that same bound, and intMaxSis equals it.
    ''' </summary>
    Private btnSis(39) As Button
    Private strPathSis(39) As String
    Private strPathSs(39) As String
    Private strPathSsFtp(39) As String
    Private lblVerPc(39) As Label
    Private lblVerSs(39) As Label
    Private lblDias(39) As Label
    Private lblSis(39) As Label
    Private strSis(39) As String
    Private strSisX(39) As String
    Private strSft(39) As String
    Private intMaxSis As Integer = 39
#End Region

#Region "Variables Globales para Instalar y Actualizar Software desde Form1 y FrmSelect"
    'Declarar el valor del Path 
    Private strCarpFtp As String = "\Utilerias Sierra\Utilerias de Base de Datos SQL\"
    Private strArchFtp As String = "Ftp.dat"
    ''' <summary>
    ''' Mid(CurDir(), 1, 2) keeps the first two characters of the working directory when the form is
    ''' constructed, so "C:\Apps" gives "C:\WinLic\LicSvr.key".
    ''' </summary>
    Private strSvr As String = Mid(CurDir(), 1, 2) & "\WinLic\LicSvr.key"

    'Declarar el valor del Path 
    Private strPathDocs As String = Mid(CurDir(), 1, 2) & "\SierraDocs"
    Private strDirUti As String = "\Utilerias Sierra\Utilerias de Base de Datos SQL\"
    Private strSftMsi As String = "Instalar.msi"
    Private strPathSft As String = "\\SqlServer\c\File Server\SierraSoftware"
    Private strPathVer As String = "\\SqlServer\c\File Server\VersionesDeSoftware"
#End Region

#Region "Definición de Procedimientos para Validar y Actualizar Autorizaciones y Licencias"
    Private claValAut As New claseValidarAutorizaciones
    Private claInstSS As New claseInstalarSS
    Private claInstServZalvirio As New claseInstServSierra
    Private claValUtiKeyDoc As New claseValidaUtiKeyDoc
    Private FuncCls As New EncDecMD5
#End Region

#End Region

#Region "Declaraciones para el Manejo de Thread y Servicios"

    Private bolBan As Boolean = True
    Private strServicio As String = "Servicio Sierra"
    ''' <summary>
    ''' Created with no service name, so its ServiceName must be set before the service is queried
    ''' or controlled. strServicio holds a name for this.
    ''' </summary>
    Private controller As New ServiceController

#End Region

#End Region

End Class
