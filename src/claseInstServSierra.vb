Imports System.ServiceProcess

Public Class claseInstServSierra

    ' Registra el servicio "Servicio Sierra" cuando no está en la lista de servicios.
    Public Sub Instalar_ServicioSierra()
        Try
            For Each srvc As ServiceController In ServiceController.GetServices()
                If srvc.ServiceName = "Servicio Sierra" Then
                    Exit Sub
                End If
            Next

            Process.Start("sc.exe", "create ""Servicio Sierra"" start= auto binPath= """ & CarpetaProgramas() & "\Utilerias Sierra\Utilerias de Base de Datos SQL\ZalvirioWcm.exe""").WaitForExit()
        Catch ex As Exception
        End Try
    End Sub
End Class
