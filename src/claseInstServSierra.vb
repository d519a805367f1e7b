Imports System.ServiceProcess

Public Class claseInstServSierra

    ' Registra el servicio "Servicio Sierra" cuando no está en la lista de servicios.
    Public Sub Instalar_ServicioSierra()
        Dim strPf As String

        Try
            For Each srvc As ServiceController In ServiceController.GetServices()
                If srvc.ServiceName = "Servicio Sierra" Then
                    Exit Sub
                End If
            Next

            strPf = Environment.GetEnvironmentVariable("processor_architecture")
            If strPf = "AMD64" Then
                strPf = Environment.GetEnvironmentVariable("programfiles(x86)")
            Else
                strPf = Environment.GetEnvironmentVariable("programfiles")
            End If

            Process.Start("sc.exe", "create ""Servicio Sierra"" start= auto binPath= """ & strPf & "\Utilerias Sierra\Utilerias de Base de Datos SQL\ZalvirioWcm.exe""").WaitForExit()
        Catch ex As Exception
        End Try
    End Sub
End Class
