' Drives the update or first install of the one program chosen by intSis, then logs the outcome to
' the authorization database. Actualizar_Software checks the required programs and folders first.
' It then either installs the missing program or reads the licenses and runs the update, stopping
' and restarting the service named in strServicio around that step for index 34. Asigna_Campos
' fills shared form fields that Grabar_Act writes as an AutAct row, and a status of "0" also lets
' Actualizar_VersionAut record the new version in AutAut, with every SQL statement executed by
' Actualiza_datos through strDatos. The Copia_, Restaura_ and Borrar_ helpers back up, restore and
' remove executables as .bak files in the current directory, sharing strFue and strDes.
Imports System.Data.SqlClient
Imports ComponentAce.Compression.ZipForge
Imports System.io
Imports System.ServiceProcess

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the prerequisites in a fixed order and stops at the first one missing with an error
    ''' box, before anything is written to the database. strPrg is reused for each check, so
    ''' afterwards it holds the selected program's path.
    ''' </summary>
    Private Sub Actualizar_Software()
        'Verifica que exista el ejecutable
        strPrg = strPf & "\Utilerias SIERRA\Utilerias de Base de Datos SQL\ZalvirioIbd.exe"
        If File.Exists(strPrg) = False Then
            Beep()
            MessageBox.Show("No tiene instalado Utilerias de Base de Datos SQL.", "Utilerias no instaladas...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        'Verifica que exista el ejecutable
        strPrg = strPf & "\Utilerias SIERRA\Autorizar Licencia\ZalvirioKey.exe"
        If File.Exists(strPrg) = False Then
            Beep()
            MessageBox.Show("No tiene instalada la utileria Autoriza Licencia.", "Autoriza Licencia no instalado...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        'Verifica que exista la carpeta
        If (Directory.Exists(strPathDocs) = False) Then
            Beep()
            MessageBox.Show("No tiene instalado SierraDocs.", "SierraDocs no instalado...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        'Verifica que exista la carpeta para las licencias
        If (Directory.Exists(modPathLics) = False) Then
            Beep()
            MessageBox.Show("No tiene instalado SierraLics.", "SierraLics no instalado...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        'Verifica que exista el ejecutable
        strPrg = strPf & strPathSis(intSis) & "\" & strSis(intSis)
        If File.Exists(strPrg) = False Then
            Beep()
            ' Button2 is the default, so pressing Enter declines the install and the routine ends
            ' without logging anything.
            Respuesta = MessageBox.Show("No tiene instalado este software." & Chr(13) & _
                                    "Desea instalar el software?" & Chr(13) & _
                                    "Confirmar...", _
                                    "Instalar software...", _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Information, _
                                    MessageBoxDefaultButton.Button2)
            If Respuesta = MsgBoxResult.Yes Then
                ' For index 34 the service is stopped only when VerificarServicioEnEjecucion
                ' returns 2; results 1 and 3 fall into empty cases and leave it as it is.
                If intSis = 34 Then
                    Select Case VerificarServicioEnEjecucion(strServicio)
                        Case 3
                        Case 1
                        Case 2
                            DetenerServicio(strServicio)
                    End Select
                End If
                Instalar_Software()

                ' After the install the service is started only for a result of 1, so a service
                ' still reporting 2 or 3 is not touched.
                If intSis = 34 Then
                    Select Case VerificarServicioEnEjecucion(strServicio)
                        Case 2
                        Case 3
                        Case 1
                            IniciarServicio(strServicio)
                    End Select
                End If

                'Asignar el número de sistema por actualizar

                If bolErrTransf = True Then
                    Asigna_Campos()
                    strSta = "2"
                Else
                    Asigna_Campos()
                    strSta = "0"
                End If

                ' The row is logged whether or not the install succeeded; only status "0" goes on
                ' to update the recorded version in AutAut.
                Grabar_Act()

                If strSta = "0" Then
                    Actualizar_VersionAut()
                End If

                If bolErrTransf = True Then
                    Beep()
                    MessageBox.Show("No hay conexión por internet, o" & Chr(13) & _
                                    "El servidor Sierra no está disponible." & Chr(13) & Chr(13), _
                                    "Software no instalado...", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                Else
                    Beep()
                    MessageBox.Show("Software de " & Chr(13) & lblSis(intSis).Text & " instalado.", _
                                    "Status...", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information)
                End If
            End If
        Else

            ' Indexes 33 and 34 take strPathSvrSqlUti and every other index takes
            ' strPathSvrSqlSft; the choice is made before the license reads below.
            Select Case intSis
                Case 33, 34
                    strPathSvrSql = strPathSvrSqlUti
                Case Else
                    strPathSvrSql = strPathSvrSqlSft
            End Select

            'Lee la CveLicencia Temporal
            Leer_LicenciaTemporal()
            'Tomar la Cve de Lic Temporal y cargarlo en la variable pública.
            modClaveLicencia = strClaveLicencia

            'Leer los datos de la licencia de la PC
            Leer_LicenciaPc()
            'Leer los datos de la licencia del sistema
            Leer_Licencia() 'para obtener la fecha-hora de la licencia de SS

            ' For 33 and 34 strActSft is forced to "1" after Leer_Licencia, so those indexes
            ' always take the update branch whatever the license data held.
            Select Case intSis
                Case 33, 34
                    strActSft = "1" 'va directo a DownLoad
            End Select

            ' Any other value of strActSft logs status "1" and shows the not-authorized message
            ' without running the update.
            If strActSft = "1" Then 'Actualización de software
                If intSis = 34 Then
                    Select Case VerificarServicioEnEjecucion(strServicio)
                        Case 3
                        Case 1
                        Case 2
                            DetenerServicio(strServicio)
                    End Select
                End If

                ' Same service handling as in the install branch: stop on result 2 before, start
                ' on result 1 after.
                Proceso_Actualizacion()

                If intSis = 34 Then
                    Select Case VerificarServicioEnEjecucion(strServicio)
                        Case 2
                        Case 3
                        Case 1
                            IniciarServicio(strServicio)
                    End Select
                End If
                If bolErrTransf = True Then
                    Asigna_Campos()
                    strSta = "2"
                Else
                    Asigna_Campos()
                    strSta = "0"
                End If
            Else
                Asigna_Campos()
                strSta = "1"
                Mensaje_NoAutorizado()
            End If
            ' Grabar_Act runs for all three outcomes of this branch, so every attempt on an
            ' installed program leaves an AutAct row.
            Grabar_Act()
            If strSta = "0" Then
                Actualizar_VersionAut()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the AutAut key by joining the license key, the PC license and a two-digit system
    ''' number, then stores the server's version number and date under that key.
    ''' </summary>
    Private Sub Actualizar_VersionAut()
        StrCveLicZalvirio = strClaveLicencia
        strCveLicPc = mLicAutPc
        Tabla_Ref() 'Número de sistema
        ' Left-pads intSel with zeros to two characters: 5 becomes "05" and 12 stays "12"; the
        ' StrDup count goes negative from 100 up, so intSel must stay below 100.
        strNumSis = StrDup(2 - Len(intSel.ToString.Trim), "0") & intSel.ToString.Trim
        strCve = StrCveLicZalvirio & strCveLicPc & strNumSis
        strVerAut = strVerNumSS


        ' strVerFecSS is converted to a Date here with no fallback, unlike in Asigna_Campos.
        datFecAut = strVerFecSS
        Actualizar_VerAut()
    End Sub
    ''' <summary>
    ''' Only the AutAut row whose AutAut_Cve equals strCve is changed; when no row matches, the
    ''' UPDATE affects nothing and no error surfaces. The date is stored as an eight-digit
    ''' year-month-day string.
    ''' </summary>
    Private Sub Actualizar_VerAut()
        strLic = "UPDATE AutAut SET AutAut_VerAut = " & PreparaStr(strVerAut) & _
                     " ,AutAut_FecAut = " & PreparaStr(Format(datFecAut.Date, "yyyyMMdd")) & _
                    " WHERE AutAut_Cve = " & PreparaStr(strCve)

        ' The statement is executed by Actualiza_datos from strDatos; the command set on dapLic is
        ' not run here.
        dapLic.InsertCommand = New SqlCommand(strLic, cnnBDAut)

        strDatos = strLic
        Actualiza_datos()
    End Sub
    ''' <summary>
    ''' Returns an empty string when the connection opens or was already open, and the exception
    ''' text otherwise; a connection opened here is closed and disposed again in Finally, so the
    ''' call only tests that the database can be reached.
    ''' </summary>
    Public Function PruebaConexion_BDAut(Optional ByVal UserName As String = "", Optional ByVal Password As String = "", Optional ByVal DataSource As String = "") As String
        If cnnBDAut.State <> ConnectionState.Open Then
            Try
                cnnBDAut.ConnectionString = strCnnBDAut
                cnnBDAut.Open()
                Return ""
            Catch ex As Exception
                Return ex.Message
            Finally
                cnnBDAut.Close()
                cnnBDAut.Dispose()
            End Try
        End If
        Return ""
    End Function
    '_____________________________________________________________Asigna Campos ALM
    Private Sub Asigna_Campos()
        datHoy = Today.Date
        Try
            datAnt = strVerFecPc
        Catch ex As Exception
            datAnt = Today.Date
        End Try
        Try
            datAct = strVerFecSS
        Catch ex As Exception
            datAct = Today.Date
        End Try
        strFecHoy = Format(datHoy, "yyyyMMdd")

        strCveCli = strClaveLicencia
        strLicPc = mLicAutPc
        strSftAct = strSft(intSis)
        strFecAnt = Format(datAnt, "yyyyMMdd")
        strFecAct = Format(datAct, "yyyyMMdd")
        intDia = intDias

    End Sub
    '_____________________________________________________________Graba_Act ALM
    Private Sub Grabar_Act()
        ' Replaces the day-only value from Asigna_Campos with date, 12-hour time and AM/PM
        ' designator; Replace strips the dots some cultures put in that designator.
        strFecHoy = Format(Now(), "yyyyMMdd hh:mm:ss tt")
        strFecHoy = Replace(strFecHoy, ".", "")
        ' The values are positional, so their order must match the AutAct column order; the last
        ' one joins the client key and the PC license.
        strLic = _
        "INSERT INTO AutAct VALUES (" & _
        PreparaStr(strFecHoy) & "," & _
        PreparaStr(strCveCli) & "," & _
        PreparaStr(mLicAutPc) & "," & _
        PreparaStr(strSftAct) & "," & _
        PreparaStr(strFecAnt) & "," & _
        PreparaStr(strFecAct) & "," & _
        PreparaStr(intDia) & "," & _
        PreparaStr(strSta) & "," & _
        PreparaStr(strVerNumPc) & "," & _
        PreparaStr(strVerNumSS) & "," & _
        PreparaStr(strCveCli & mLicAutPc) & _
        ")"
        dapLic.InsertCommand = New SqlCommand(strLic, cnnBDAut)

        strDatos = strLic
        Actualiza_datos()
        ' Resets the days counter shown for this system after every logged attempt.
        lblDias(intSis).Text = "0"
    End Sub
    '___________________________________________________________Actualización de Datos.
    Private Sub Actualiza_datos()
        Try
            cnnBDAut.ConnectionString = strCnnBDAut
            cnnBDAut.Open()
            cmdDatos = New SqlCommand(strDatos, cnnBDAut)
            cmdDatos.ExecuteNonQuery()
        Catch ex As Exception
            Exit Sub
        Finally
            If cmdDatos IsNot Nothing Then
                cmdDatos.Dispose()
            End If
            cnnBDAut.Close()
            cnnBDAut.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Kill resolves the name against the current directory; the error for a missing or locked file
    ''' is ignored.
    ''' </summary>
    Private Sub Borrar_strFue()
        Try
            Kill(strFue)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Borrar_strDes()
        Try
            Kill(strDes)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each file has its own Try, so a missing file skips only that file and the rest are still
    ''' backed up.
    ''' </summary>
    Private Sub Copia_AutPos()
        Try
            strFue = "ZalvirioPosN.exe"
            strDes = "ZalvirioPosN.bak"
            ' Each executable is copied to .bak and deleted only once the copy is made, which
            ' leaves the folder ready for the new files.
            FileCopy(strFue, strDes)
            Borrar_strFue()
        Catch ex As Exception
        End Try
        Try
            strFue = "CfgPos.exe"
            strDes = "CfgPos.bak"
            FileCopy(strFue, strDes)
            Borrar_strFue()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Copia_Key()
        Try
            strFue = "ZalvirioKey.exe"
            strDes = "ZalvirioKey.bak"
            FileCopy(strFue, strDes)
            Borrar_strFue()
        Catch ex As Exception
        End Try
        Try
            strFue = "AutKey.exe"
            strDes = "AutKey.bak"
            FileCopy(strFue, strDes)
            Borrar_strFue()
        Catch ex As Exception
        End Try
        Try
            strFue = "AutRed.exe"
            strDes = "AutRed.bak"
            FileCopy(strFue, strDes)
            Borrar_strFue()
        Catch ex As Exception
        End Try
        Try
            strFue = "GenKey.exe"
            strDes = "GenKey.bak"
            FileCopy(strFue, strDes)
            Borrar_strFue()
        Catch ex As Exception
        End Try
        Try
            strFue = "InsLic.exe"
            strDes = "InsLic.bak"
            FileCopy(strFue, strDes)
            Borrar_strFue()
        Catch ex As Exception
        End Try
        Try
            strFue = "LicsPc.exe"
            strDes = "LicsPc.bak"
            FileCopy(strFue, strDes)
            Borrar_strFue()
        Catch ex As Exception
        End Try
        Try
            strFue = "NomSvr.exe"
            strDes = "NomSvr.bak"
            FileCopy(strFue, strDes)
            Borrar_strFue()
        Catch ex As Exception
        End Try
        Try
            strFue = "NumKey.exe"
            strDes = "NumKey.bak"
            FileCopy(strFue, strDes)
            Borrar_strFue()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Copia_Ibd()
        Try
            strFue = "ZalvirioIbd.exe"
            strDes = "ZalvirioIbd.bak"
            FileCopy(strFue, strDes)
            Borrar_strFue()
        Catch ex As Exception
        End Try
        Try
            strFue = "CreVer.exe"
            strDes = "CreVer.bak"
            FileCopy(strFue, strDes)
            Borrar_strFue()
        Catch ex As Exception
        End Try
        Try
            strFue = "ZalvirioBak.exe"
            strDes = "ZalvirioBak.bak"
            FileCopy(strFue, strDes)
            Borrar_strFue()
        Catch ex As Exception
        End Try
        Try
            strFue = "ZalvirioTrf.exe"
            strDes = "ZalvirioTrf.bak"
            FileCopy(strFue, strDes)
            Borrar_strFue()
        Catch ex As Exception
        End Try
        Try
            strFue = "ZalvirioWcm.exe"
            strDes = "ZalvirioWcm.bak"
            FileCopy(strFue, strDes)
            Borrar_strFue()
        Catch ex As Exception
        End Try
        ' TrfFtp and TrfHtp are only copied to .bak here; their executables stay in place.
        Try
            strFue = "TrfFtp.exe"
            strDes = "TrfFtp.bak"
            FileCopy(strFue, strDes)
        Catch ex As Exception
        End Try
        Try
            strFue = "TrfHtp.exe"
            strDes = "TrfHtp.bak"
            FileCopy(strFue, strDes)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Copies each .bak back over its executable; these two backups are left on disk, unlike in
    ''' Restaura_Key and Restaura_Ibd.
    ''' </summary>
    Private Sub Restaura_Pos()
        Try
            strFue = "ZalvirioPosN.exe"
            strDes = "ZalvirioPosN.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Try
            strFue = "CfgPos.exe"
            strDes = "CfgPos.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' After each copy-back the .bak is deleted whether or not the copy succeeded, since
    ''' Borrar_strDes sits outside the Try.
    ''' </summary>
    Private Sub Restaura_Key()
        Try
            strFue = "ZalvirioKey.exe"
            strDes = "ZalvirioKey.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Borrar_strDes()
        Try
            strFue = "AutKey.exe"
            strDes = "AutKey.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Borrar_strDes()
        Try
            strFue = "AutRed.exe"
            strDes = "AutRed.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Borrar_strDes()
        Try
            strFue = "GenKey.exe"
            strDes = "GenKey.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Borrar_strDes()
        Try
            strFue = "InsLic.exe"
            strDes = "InsLic.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Borrar_strDes()
        Try
            strFue = "LicsPc.exe"
            strDes = "LicsPc.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Borrar_strDes()
        Try
            strFue = "NomSvr.exe"
            strDes = "NomSvr.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Borrar_strDes()
        Try
            strFue = "NumKey.exe"
            strDes = "NumKey.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Borrar_strDes()
    End Sub
    ''' <summary>
    ''' Same restore-then-delete pattern as Restaura_Key, applied to this group's executables.
    ''' </summary>
    Private Sub Restaura_Ibd()
        Try
            strFue = "ZalvirioIbd.exe"
            strDes = "ZalvirioIbd.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Borrar_strDes()
        Try
            strFue = "CreVer.exe"
            strDes = "CreVer.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Borrar_strDes()
        Try
            strFue = "ZalvirioBak.exe"
            strDes = "ZalvirioBak.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Borrar_strDes()
        Try
            strFue = "ZalvirioTrf.exe"
            strDes = "ZalvirioTrf.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Borrar_strDes()
        Try
            strFue = "LorvoVio.exe"
            strDes = "LorvoVio.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Borrar_strDes()
        Try
            strFue = "ZalvirioWcm.exe"
            strDes = "ZalvirioWcm.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Borrar_strDes()
        Try
            strFue = "TrfFtp.exe"
            strDes = "TrfFtp.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Borrar_strDes()
        Try
            strFue = "TrfHtp.exe"
            strDes = "TrfHtp.bak"
            FileCopy(strDes, strFue)
        Catch ex As Exception
        End Try
        Borrar_strDes()
    End Sub
    ''' <summary>
    ''' Deletes this group's .bak files; any that do not exist are skipped silently by
    ''' Borrar_strDes.
    ''' </summary>
    Private Sub Borrar_Pos()
        strDes = "ZalvirioPosN.bak"
        Borrar_strDes()
        strDes = "CfgPos.bak"
        Borrar_strDes()
    End Sub
    Private Sub Borrar_Key()
        strDes = "ZalvirioKey.bak"
        Borrar_strDes()
        strDes = "AutKey.bak"
        Borrar_strDes()
        strDes = "AutRed.bak"
        Borrar_strDes()
        strDes = "GenKey.bak"
        Borrar_strDes()
        strDes = "InsLic.bak"
        Borrar_strDes()
        strDes = "LicsPc.bak"
        Borrar_strDes()
        strDes = "NomSvr.bak"
        Borrar_strDes()
        strDes = "NumKey.bak"
        Borrar_strDes()
    End Sub
    ''' <summary>
    ''' Clears the backups of the group handled by Restaura_Ibd, with missing files ignored the same
    ''' way.
    ''' </summary>
    Private Sub Borrar_Ibd()
        strDes = "ZalvirioIbd.bak"
        Borrar_strDes()
        strDes = "CreVer.bak"
        Borrar_strDes()
        strDes = "ZalvirioBak.bak"
        Borrar_strDes()
        strDes = "ZalvirioTrf.bak"
        Borrar_strDes()
        strDes = "LorvoVio.bak"
        Borrar_strDes()
        strDes = "ZalvirioWcm.bak"
        Borrar_strDes()
        strDes = "TrfFtp.bak"
        Borrar_strDes()
        strDes = "TrfHtp.bak"
        Borrar_strDes()
    End Sub
End Class
