Public Module Module1

    ' Registros que Form1 declara; ningún procedimiento usa sus miembros.
    Public Class RegistroVersion
    End Class

    Public Class RegistroTem
    End Class

    Public Class RegistroLicencia
    End Class

    Public Class LicenciaTemporal
    End Class

    ' Validación de utilerías y licencia
    Public mBolValUtiKeyDoc As Boolean
    Public mExisteLicSS As Boolean
    Public mFecVal As Date

    ' Servidor y credenciales (ss.dat)
    Public mPathUrl As String
    Public mSvr As String
    Public mPswUsr As String
    Public mPswSft As String
    Public mPswUti As String
    Public mPswSql As String

    ' Servidor SQL y seguridad
    Public modPswSql As String
    Public modstrCnnBDSEG As String
    Public modSvrSql As String
    Public modNomSvrSql As String
    Public modAccBD As String
    Public modActSft As String

    ' Licencia
    Public modAutorizaciones As String
    Public modAutorizacionesDemo As String
    Public modClaveLicencia As String
    Public modCnx As String
    Public modCnr As String
    Public modLicPc As String
    Public mLicAutPc As String
    Public mSta As String
    Public mCod As String
    Public mCve As String

    ' Carpeta Program Files, como la toma Form1_Load
    Public Function CarpetaProgramas() As String
        Dim strPf As String

        strPf = Environment.GetEnvironmentVariable("processor_architecture")
        If strPf = "AMD64" Then
            strPf = Environment.GetEnvironmentVariable("programfiles(x86)")
        Else
            strPf = Environment.GetEnvironmentVariable("programfiles")
        End If
        Return strPf
    End Function

    ' Carpeta de licencias, en la unidad de SierraDocs
    Public modPathLics As String = Mid(CurDir(), 1, 2) & "\SierraLics"

End Module
