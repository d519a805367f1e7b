Imports System.IO

Public Class claseValidaUtiKeyDoc

    ' Verifica que estén la utilería Autoriza Licencia y la carpeta SierraDocs.
    Public Sub ValidarUtiKeyDoc()
        Dim strPf As String

        mBolValUtiKeyDoc = False

        strPf = Environment.GetEnvironmentVariable("processor_architecture")
        If strPf = "AMD64" Then
            strPf = Environment.GetEnvironmentVariable("programfiles(x86)")
        Else
            strPf = Environment.GetEnvironmentVariable("programfiles")
        End If

        If File.Exists(strPf & "\Utilerias SIERRA\Autorizar Licencia\ZalvirioKey.exe") = False Then
            Beep()
            MessageBox.Show("No tiene instalada la utileria Autoriza Licencia.", "Autoriza Licencia no instalado...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            mBolValUtiKeyDoc = True
            Exit Sub
        End If

        If Directory.Exists(Mid(CurDir(), 1, 2) & "\SierraDocs") = False Then
            Beep()
            MessageBox.Show("No tiene instalado SierraDocs.", "SierraDocs no instalado...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            mBolValUtiKeyDoc = True
        End If
    End Sub
End Class
