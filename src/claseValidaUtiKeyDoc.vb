Imports System.IO

Public Class claseValidaUtiKeyDoc

    ' Verifica que estén la utilería Autoriza Licencia y la carpeta SierraDocs.
    Public Sub ValidarUtiKeyDoc()
        ' The flag is reset first so an earlier failure does not carry over; here True means a
        ' check failed. The first failure exits, so at most one message shows.
        mBolValUtiKeyDoc = False

        If File.Exists(CarpetaProgramas() & "\Utilerias SIERRA\Autorizar Licencia\ZalvirioKey.exe") = False Then
            Beep()
            MessageBox.Show("No tiene instalada la utileria Autoriza Licencia.", "Autoriza Licencia no instalado...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            mBolValUtiKeyDoc = True
            Exit Sub
        End If

        ' Mid(CurDir(), 1, 2) keeps the drive of the current folder, e.g. "C:" from "C:\Datos", so
        ' SierraDocs is looked for at that drive's root.
        If Directory.Exists(Mid(CurDir(), 1, 2) & "\SierraDocs") = False Then
            Beep()
            MessageBox.Show("No tiene instalado SierraDocs.", "SierraDocs no instalado...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            mBolValUtiKeyDoc = True
        End If
    End Sub
End Class
