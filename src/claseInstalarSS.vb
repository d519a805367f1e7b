Imports System.IO

''' <summary>
''' Credenciales del servidor, leídas de ss.dat. Una línea cifrada con EncDecMD5 que, descifrada,
''' tiene columnas fijas:
'''   1-50    servidor web (host[:puerto])      -> mSvr
'''   51-70   usuario del servidor              -> mPswUsr
'''   71-90   contraseña del software           -> mPswSft
'''   91-110  contraseña de las utilerías       -> mPswUti
'''   111-130 contraseña de SQL Server (sa)     -> mPswSql
'''   131-140 fecha de validación, dd/MM/yyyy   -> mFecVal
''' </summary>
Public Class claseInstalarSS
    Private FuncCls As New EncDecMD5

    Public Sub Instalar_PswSS()
        Dim strLinea As String

        Try
            Using objStreamReader As New StreamReader(CarpetaProgramas() & "\Utilerias Sierra\Utilerias de Base de Datos SQL\ss.dat")
                strLinea = FuncCls.DecryptPassword(objStreamReader.ReadLine)
            End Using
            mSvr = Mid(strLinea, 1, 50).Trim
            mPswUsr = Mid(strLinea, 51, 20).Trim
            mPswSft = Mid(strLinea, 71, 20).Trim
            mPswUti = Mid(strLinea, 91, 20).Trim
            mPswSql = Mid(strLinea, 111, 20).Trim
            mFecVal = Mid(strLinea, 131, 10).Trim
        Catch ex As Exception
        End Try
    End Sub
End Class
