#Region " Option Strict On "

Option Strict On
Option Explicit On

#End Region

#Region " Imports "

Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports ComponentAce.Compression.ZipForge

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Metodos"
    ''' <summary>
    ''' Reads the first line of the version file in the folder of the selected system (intSis),
    ''' decrypts it with FuncCls.DecryptPassword and splits it by fixed position. Mid is 1-based, so
    ''' characters 1–10 become the date and characters 11–30 become the version number. Any read or
    ''' decrypt error is swallowed, and the previous values of strVerFecSS and strVerNumSS stay as
    ''' they were.
    ''' </summary>
    Private Sub Leer_Vsft()
        strVerSft = strPf & strPathSis(intSis) & "\" & strVsft
        Try
            objStreamReader = New StreamReader(strVerSft)
            strLinea = objStreamReader.ReadLine
            strLinea = FuncCls.DecryptPassword(strLinea)
            strVerFecSS = Microsoft.VisualBasic.Strings.Mid(strLinea, 1, 10).Trim
            strVerNumSS = Microsoft.VisualBasic.Strings.Mid(strLinea, 11, 20).Trim
            objStreamReader.Close()
        Catch ex As Exception
            objStreamReader.Close()
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Same read-and-decrypt path as Leer_Vsft, but the whole decrypted line is kept in strVector.
    ''' The install routines below slice that vector into one 32-character record per system.
    ''' </summary>
    Private Sub Leer_vvSft()
        strVerSft = strPf & strPathSis(intSis) & "\" & strVVsft
        Try
            objStreamReader = New StreamReader(strVerSft)
            strLinea = objStreamReader.ReadLine
            strLinea = FuncCls.DecryptPassword(strLinea)
            strVector = strLinea
            objStreamReader.Close()
        Catch ex As Exception
            objStreamReader.Close()
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Updates one system (intSis) in a fixed order: back up the current program, download and run
    ''' the MSI, check the result, then show the versions. On failure it restores the backup. In
    ''' every case it ends by deleting the backup and the .zip. If the program folder cannot be
    ''' entered, it returns before touching any file.
    ''' </summary>
    Private Sub Proceso_Actualizacion()
        'Cambia directorio
        Try
            strPath = strPf & strPathSis(intSis)
            ' The relative names used below (strSis(intSis), the .bak copy and the .zip) resolve
            ' against this current directory. The ChDir must succeed before any copy or delete.
            ChDir(strPath)
        Catch ef As Exception
            Exit Sub
        End Try
        'Procesos
        Select Case intSis
            Case 1
                Copia_AutPos()
            Case 2 To 32, 35 To intMaxSis
                Try
                    strFue = strSis(intSis)
                    If intSis = 1 Then
                        strDes = Microsoft.VisualBasic.Strings.Mid(strSis(intSis), 1, 7) & ".bak"
                    Else
                        ' The backup name is the first six characters of the program file name
                        ' plus ".bak". For example, "ABCDEF.exe" becomes "ABCDEF.bak".
                        strDes = Microsoft.VisualBasic.Strings.Mid(strSis(intSis), 1, 6) & ".bak"
                    End If
                    ' The copy is made before Borrar_strFue is called with strFue still naming the
                    ' program, so a .bak exists to restore from if the update fails.
                    FileCopy(strFue, strDes)
                    Borrar_strFue()
                Catch eB As Exception
                Finally
                End Try
            Case 33
                Copia_Key()
            Case 34
                Copia_Ibd()
        End Select
        'Traer actualizacion
        Traer_Sft()
        If Not File.Exists(strDes) Then
            bolErrTransf = True
        Else
            'Instalar aca
            Instalar_Msi()
            'Versiones 
            Try
                ' Instalar_Msi waits for the installer to exit, so the MSI can be deleted here
                ' without cutting off the install.
                Kill(strDes)
            Catch er As Exception
            Finally
            End Try
            If Not File.Exists(strSis(intSis)) Then
                bolErrTransf = True
            Else
                Leer_VersionPc()
                ' Each system has a 32-character record in strVector: 2 leading characters, a
                ' 10-character date and a 20-character number. For intSis = 3 the record starts at
                ' 65, the date covers 67–76 and the number covers 77–96.
                strVerFecSS = Microsoft.VisualBasic.Strings.Mid(strVector, _
                               (32 * (intSis - 1)) + 3, 10).Trim()
                strVerNumSS = Microsoft.VisualBasic.Strings.Mid(strVector, _
                            (32 * (intSis - 1)) + 13, 20).Trim()
                Leer_Dias()
                btnSis(intSis).Enabled = False
                bolErrTransf = False
                strPath = strPf & strPathSis(intSis)
                strFue = strSis(intSis)
                If intSis = 1 Then
                    strDes = Microsoft.VisualBasic.Strings.Mid(strSis(intSis), 1, 7) & ".bak"
                Else
                    strDes = Microsoft.VisualBasic.Strings.Mid(strSis(intSis), 1, 6) & ".bak"
                End If
                Try
                    ' The backup is removed only on this success path. The full folder path is
                    ' used, so the delete does not rely on the current directory.
                    Kill(strPath & "\" & strDes)
                Catch eR As Exception
                Finally
                End Try
                lblSis(intSis).ForeColor = Color.Black
                lblVerPc(intSis).ForeColor = Color.Black
                lblVerSs(intSis).ForeColor = Color.Black
                lblDias(intSis).ForeColor = Color.Black
                btnSis(intSis).Enabled = False
                Beep()
                MessageBox.Show("Software de " & vbCr & lblSis(intSis).Text & " actualizado.", "Status...", _
MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        End If
        ' bolErrTransf is set by a failed download in Traer_Sft, by a missing MSI or by a missing
        ' program file. Instalar_Msi never changes it, so an installer error alone does not
        ' trigger the restore.
        If bolErrTransf Then
            Beep()
            MessageBox.Show("No hay conexión por internet, o" & vbCr & _
            "El servidor Contoso no está disponible." & vbCr & vbCr & _
            "El sistema restaurará la versión anterior.", "Error al actualizar...", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)

            Select Case intSis
                Case 1
                    Restaura_Pos()
                Case 2 To 32, 35 To intMaxSis
                    Try
                        strFue = strSis(intSis)
                        ' strDes must be recomputed here because Traer_Sft replaced it with the
                        ' MSI path. FileCopy then copies the .bak back over the program name.
                        strDes = Microsoft.VisualBasic.Strings.Mid(strSis(intSis), 1, 6) & ".bak"
                        FileCopy(strDes, strFue)
                    Catch er As Exception
                    Finally
                    End Try
                Case 33
                    Restaura_Key()
                Case 34
                    Restaura_Ibd()
            End Select
        End If
        ' Cleanup runs whether or not the update succeeded, using the Borrar_* helper that matches
        ' the backup helper chosen above.
        Select Case intSis
            Case 1
                Borrar_Pos()
            Case 2 To 32, 35 To intMaxSis
                Borrar_strDes()
            Case 33
                Borrar_Key()
            Case 34
                Borrar_Ibd()
        End Select
        ' Deletes any leftover archive named like the backup. Kill raises when the file is absent,
        ' and that error is swallowed.
        Try
            If intSis = 1 Then
                Kill(Microsoft.VisualBasic.Strings.Mid(strSis(intSis), 1, 7) & ".zip")
            Else
                Kill(Microsoft.VisualBasic.Strings.Mid(strSis(intSis), 1, 6) & ".zip")
            End If
        Catch eT As Exception
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' The order matters. Leer_LicenciaPc replaces strClaveLicencia with modClaveLicencia and sets
    ''' mLicAutPc. Leer_Licencia needs both of those values, because it queries with their
    ''' concatenation.
    ''' </summary>
    Private Sub Instalar_Software()
        Leer_LicenciaTemporal()
        Leer_LicenciaPc()
        Leer_Licencia()
        Instalar_Version()
    End Sub
    ''' <summary>
    ''' Fresh install with no backup or restore: download, run the MSI, delete it, then confirm the
    ''' program file exists. If the file is missing, it exits with bolErrTransf True and leaves the
    ''' labels and button unchanged.
    ''' </summary>
    Private Sub Instalar_Version()
        'Versiones 
        Traer_Sft()
        If File.Exists(strDes) Then
            bolErrTransf = False
            Instalar_Msi()
            Try
                Kill(strDes)
            Catch er As Exception
            Finally
            End Try
        Else
            bolErrTransf = True
        End If
        ' The program path is absolute, so this check does not depend on the current directory.
        strPrg = strPf & strPathSis(intSis) & "\" & strSis(intSis)
        If Not File.Exists(strPrg) Then
            bolErrTransf = True
            Exit Sub
        End If
        'Versiones 
        Leer_VersionPc()
        strVerFecSS = Microsoft.VisualBasic.Strings.Mid(strVector, (32 * (intSis - 1)) + 3, 10).Trim()
        strVerNumSS = Microsoft.VisualBasic.Strings.Mid(strVector, (32 * (intSis - 1)) + 13, 20).Trim()

        Leer_Dias()
        btnSis(intSis).Enabled = False
        bolErrTransf = False
        lblSis(intSis).ForeColor = Color.Black
        lblVerPc(intSis).ForeColor = Color.Black
        lblVerSs(intSis).ForeColor = Color.Black
        lblDias(intSis).ForeColor = Color.Black
        btnSis(intSis).Enabled = False
    End Sub
    ''' <summary>
    ''' Starts from a 50-character string of "0" so callers always get a vector even if the lookup
    ''' fails. It then reads the ninth column (ordinal 8) of the AutAut row keyed by
    ''' strClaveLicencia &amp; mLicAutPc. For example, "000123" &amp; "000045" gives the key
    ''' "000123000045". A connection or query error exits silently and keeps the default.
    ''' </summary>
    Private Sub Leer_VecAutsp()
        strVecAutsp = StrDup(50, "0")
        Try
            cnnBDAut.ConnectionString = strCnnBDAut
            cnnBDAut.Open()
            ' Leer licencia
            strLic = "SELECT * FROM AutAut WHERE AutLicencias_Cve = @Cve"
            cmdLic = New SqlClient.SqlCommand(strLic, cnnBDAut)
            cmdLic.Parameters.AddWithValue("@Cve", strClaveLicencia & mLicAutPc)
            dapLic.SelectCommand = New SqlCommand(strLic, cnnBDAut)
            dapLic.SelectCommand.Parameters.AddWithValue("@Cve", strClaveLicencia & mLicAutPc)
            darLic = cmdLic.ExecuteReader
            If darLic.HasRows Then
                'Leer licencia
                If darLic.Read = True Then
                    Try
                        ' GetString throws when the column is DBNull or not a string. That case
                        ' falls back to the all-zero vector.
                        strVecAutsp = darLic.GetString(8).Trim
                    Catch ex As Exception
                        strVecAutsp = StrDup(50, "0")
                    End Try
                End If
            End If
        Catch ex As Exception
            Exit Sub
        Finally
            cmdLic.Dispose()
            dapLic.Dispose()
            darLic.Close()
            cnnBDAut.Close()
            cnnBDAut.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Same backup, download, install, verify and restore sequence as Proceso_Actualizacion, but
    ''' with no message boxes. A failed ChDir is ignored and processing continues. The program file
    ''' is checked through the absolute path strPrg.
    ''' </summary>
    Private Sub Proceso_ActualizacionTodos()

        'Cambia directorio
        Try
            strPath = strPf & strPathSis(intSis)
            ChDir(strPath)
        Catch ef As Exception
        End Try

        'Procesos
        Select Case intSis
            Case 1
                Copia_AutPos()
            Case 2 To 32, 35 To intMaxSis
                Try
                    strFue = strSis(intSis)
                    If intSis = 1 Then
                        strDes = Microsoft.VisualBasic.Strings.Mid(strSis(intSis), 1, 7) & ".bak"
                    Else
                        strDes = Microsoft.VisualBasic.Strings.Mid(strSis(intSis), 1, 6) & ".bak"
                    End If
                    FileCopy(strFue, strDes)
                    Borrar_strFue()
                Catch eB As Exception
                Finally
                End Try
            Case 33
                Copia_Key()
            Case 34
                Copia_Ibd()
        End Select

        'Traer actualizacion
        Traer_Sft()
        ' After the download, system 34 also passes the two transfer executables TrfFtp.exe and
        ' TrfHtp.exe through Borrar_strFue, by name relative to the current directory.
        If intSis = 34 Then
            strFue = "TrfFtp.exe"
            Borrar_strFue()
            strFue = "TrfHtp.exe"
            Borrar_strFue()
        End If

        If Not File.Exists(strDes) Then
            bolErrTransf = True
        Else

            'Instalar aca
            Instalar_Msi()
            'Versiones 
            strPrg = strPf & strPathSis(intSis) & "\" & strSis(intSis)
            If Not File.Exists(strPrg) Then
                bolErrTransf = True
            Else
                Leer_VersionPc()
                strVerFecSS = Microsoft.VisualBasic.Strings.Mid(strVector, _
                               (32 * (intSis - 1)) + 3, 10).Trim()
                strVerNumSS = Microsoft.VisualBasic.Strings.Mid(strVector, _
                            (32 * (intSis - 1)) + 13, 20).Trim()
                Leer_Dias()
                btnSis(intSis).Enabled = False
                bolErrTransf = False

                strPath = strPf & strPathSis(intSis)
                strFue = strSis(intSis)
                If intSis = 1 Then
                    strDes = Microsoft.VisualBasic.Strings.Mid(strSis(intSis), 1, 7) & ".bak"
                Else
                    strDes = Microsoft.VisualBasic.Strings.Mid(strSis(intSis), 1, 6) & ".bak"
                End If
                Try
                    Kill(strPath & "\" & strDes)
                Catch eR As Exception
                Finally
                End Try
                lblSis(intSis).ForeColor = Color.Black
                lblVerPc(intSis).ForeColor = Color.Black
                lblVerSs(intSis).ForeColor = Color.Black
                lblDias(intSis).ForeColor = Color.Black
                btnSis(intSis).Enabled = False
            End If
        End If
        ' Restores from the .bak with the same per-system helpers as the single-system update,
        ' still without telling the user.
        If bolErrTransf Then

            Select Case intSis
                Case 1
                    Restaura_Pos()
                Case 2 To 32, 35 To intMaxSis
                    Try
                        strFue = strSis(intSis)
                        strDes = Microsoft.VisualBasic.Strings.Mid(strSis(intSis), 1, 6) & ".bak"
                        FileCopy(strDes, strFue)
                    Catch er As Exception
                    Finally
                    End Try
                Case 33
                    Restaura_Key()
                Case 34
                    Restaura_Ibd()
            End Select

        End If
        Select Case intSis
            Case 1
                Borrar_Pos()

            Case 2 To 32, 35 To intMaxSis
                Borrar_strDes()
            Case 33
                Borrar_Key()
            Case 34
                Borrar_Ibd()

        End Select
        Try
            If intSis = 1 Then
                Kill(Microsoft.VisualBasic.Strings.Mid(strSis(intSis), 1, 7) & ".zip")
            Else
                Kill(Microsoft.VisualBasic.Strings.Mid(strSis(intSis), 1, 6) & ".zip")
            End If

        Catch eT As Exception
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Starts the downloaded .msi through Process, which hands it to Windows Installer; "/passive"
    ''' shows progress without prompts. WaitForExit blocks until the install ends, so the
    ''' program-file check that follows sees the installed result. Errors are reported in a message
    ''' box and are not passed to the caller.
    ''' </summary>
    Private Sub Instalar_Msi()
        Try
            proProc = New Process
            proProc.StartInfo.FileName = strPathDocs & "\" & strSftMsi
            proProc.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            proProc.StartInfo.Arguments = "/passive"
            proProc.Start()
            proProc.WaitForExit()
            proProc.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCr & strMensaje, "Status", _
MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the URL as mPathUrl &amp; strPathSs(intSis) &amp; strSftMsi and saves the file into
    ''' strPathDocs under the same MSI name. The DownloadFile arguments mean: show progress UI, 5000
    ''' ms connection timeout, overwrite an existing file, and throw if the user cancels.
    ''' </summary>
    Private Sub Traer_Sft()
        strFue = mPathUrl & strPathSs(intSis) & strSftMsi
        strDes = strPathDocs & "\" & strSftMsi

        Try
            Select Case intSis
                ' Systems 33 and 34 authenticate with mPswUti; every other system uses mPswSft
                ' with the same user mPswUsr.
                Case 33, 34
                    My.Computer.Network.DownloadFile(strFue, strDes, _
                    mPswUsr, mPswUti, True, 5000, True, FileIO.UICancelOption.ThrowException)
                Case Else
                    My.Computer.Network.DownloadFile(strFue, strDes, _
                    mPswUsr, mPswSft, True, 5000, True, FileIO.UICancelOption.ThrowException)
            End Select
            bolErrTransf = False
        Catch er As Exception
            ' Any failure, including a user cancel, is recorded only in bolErrTransf. Callers
            ' check that flag together with File.Exists(strDes).
            bolErrTransf = True
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Extracts only the entry named strSis(intSis) from the system's .zip into its own folder
    ''' through BaseDir. The ChDir is outside the Try, so a missing folder raises to the caller.
    ''' Extraction errors are swallowed, and the archive is always closed in Finally.
    ''' </summary>
    Private Sub Descompactar_Prg()
        strTem = strPf & strPathSis(intSis)
        ChDir(strTem)
        If intSis = 1 Then
            ' System 1 names its archive from seven characters of the program name; all others use
            ' six, as with the .bak names.
            strZip = strPf & strPathSis(intSis) & "\" & Microsoft.VisualBasic.Strings.Mid(strSis(intSis), 1, 7) & ".zip"
        Else
            strZip = strPf & strPathSis(intSis) & "\" & Microsoft.VisualBasic.Strings.Mid(strSis(intSis), 1, 6) & ".zip"
        End If

        Try
            With ZipForge1
                .FileName = strZip 'Path and name of the archive.
                .OpenArchive(FileMode.Open) 'Opens the archive
                .BaseDir = strTem
                .ExtractFiles(strSis(intSis))
            End With
        Catch ex As Exception
        Finally
            ZipForge1.CloseArchive()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the 34th column (ordinal 33) of the AutLicencias row for the same composite key used
    ''' in Leer_VecAutsp. It defaults to "0" when there is no row, the value is not a string, or the
    ''' query fails. Connection errors are shown to the user.
    ''' </summary>
    Private Sub Leer_Licencia()
        strActSft = "0"
        Try
            cnnBDAut.ConnectionString = strCnnBDAut
            cnnBDAut.Open()
            ' Leer licencia
            strLic = "SELECT * FROM AutLicencias WHERE AutLicencias_Cve = @Cve"
            cmdLic = New SqlClient.SqlCommand(strLic, cnnBDAut)
            cmdLic.Parameters.AddWithValue("@Cve", strClaveLicencia & mLicAutPc)
            dapLic.SelectCommand = New SqlCommand(strLic, cnnBDAut)
            dapLic.SelectCommand.Parameters.AddWithValue("@Cve", strClaveLicencia & mLicAutPc)
            darLic = cmdLic.ExecuteReader
            If darLic.HasRows Then
                'Leer licencia
                If darLic.Read = True Then
                    Try
                        strActSft = darLic.GetString(33).Trim
                    Catch ex As Exception
                        strActSft = "0"
                    End Try
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
            Exit Sub
        Finally
            cmdLic.Dispose()
            dapLic.Dispose()
            darLic.Close()
            cnnBDAut.Close()
            cnnBDAut.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' The first two characters of the current directory are the drive, such as "C:", so this reads
    ''' \WinLic\SS000000.key on whatever drive the current directory is on. Earlier ChDir calls
    ''' therefore affect which file is found. Only the first six decrypted characters are kept, as
    ''' the license key.
    ''' </summary>
    Private Sub Leer_LicenciaTemporal()
        strLicencia = Microsoft.VisualBasic.Strings.Mid(CurDir(), 1, 2) & "\WinLic\SS000000.key"
        Try
            objStreamReader = New StreamReader(strLicencia)
            strLinea = objStreamReader.ReadLine
            objDesencriptado = FuncCls.DecryptPassword(strLinea)
            strLinea = objDesencriptado.ToString
            strClaveLicencia = Microsoft.VisualBasic.Strings.Mid(strLinea, 1, 6).Trim
            objStreamReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error al leer licencia sskey:" & Err.Number & " " & Err.Description, "Error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Reads the decrypted license record by fixed positions: 1–6 license, 7–86 fiscal name, 87–94
    ''' mCod, 95–102 mCve, 103–152 authorizations, 153–202 demo authorizations, 707–709 modCnr and
    ''' 710–715 the PC license. Positions 710–715 are stored in both mLicAutPc and modLicPc.
    ''' mExisteLicSS records whether the read succeeded.
    ''' </summary>
    Private Sub Leer_Licencia_SSkey()
        strLicencia = modPathLics & "\SS" & strClaveLicencia & ".key"
        Try
            objStreamReader = New StreamReader(strLicencia)
            strLinea = objStreamReader.ReadLine
            objDesencriptado = FuncCls.DecryptPassword(strLinea)
            strLinea = objDesencriptado.ToString
            strLicenciaSS = Microsoft.VisualBasic.Strings.Mid(strLinea, 1, 6).Trim
            strNombreFiscalSS = Microsoft.VisualBasic.Strings.Mid(strLinea, 7, 80).Trim
            strAutorizacionesSS = Microsoft.VisualBasic.Strings.Mid(strLinea, 103, 50).Trim
            mLicAutPc = Microsoft.VisualBasic.Strings.Mid(strLinea, 710, 6).Trim
            modLicPc = Microsoft.VisualBasic.Strings.Mid(strLinea, 710, 6).Trim
            modAutorizaciones = Microsoft.VisualBasic.Strings.Mid(strLinea, 103, 50).Trim
            modAutorizacionesDemo = Microsoft.VisualBasic.Strings.Mid(strLinea, 153, 50).Trim
            modCnr = Microsoft.VisualBasic.Strings.Mid(strLinea, 707, 3).Trim
            'Agregados para LorvoVio
            mCod = Microsoft.VisualBasic.Strings.Mid(strLinea, 87, 8).Trim
            mCve = Microsoft.VisualBasic.Strings.Mid(strLinea, 95, 8).Trim
            objStreamReader.Close()
            mExisteLicSS = True
        Catch ex As Exception
            mExisteLicSS = False
            MessageBox.Show(ex.Message.ToString, "Acceso no autorizado...", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Uses modClaveLicencia, replacing any key set by Leer_LicenciaTemporal. It takes only
    ''' characters 710–715, the value Leer_Licencia later appends to the key in its query.
    ''' </summary>
    Private Sub Leer_LicenciaPc()
        strClaveLicencia = modClaveLicencia
        strLicencia = modPathLics & "\SS" & strClaveLicencia & ".key"
        Try
            objStreamReader = New StreamReader(strLicencia)
            strLinea = objStreamReader.ReadLine
            objDesencriptado = FuncCls.DecryptPassword(strLinea)
            strLinea = objDesencriptado.ToString
            mLicAutPc = Microsoft.VisualBasic.Strings.Mid(strLinea, 710, 6).Trim
            objStreamReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error al leer licencia sskey:" & Err.Number & " " & Err.Description, "Error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub
#End Region

End Class
