Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Funciones y Procedimientos"

    ''' <summary>
    ''' Runs the startup checks in a fixed order. Any check that fails shows its message (or none)
    ''' and closes the form before the later steps run. The version display is reached only when
    ''' ss.dat exists, the PC clock has passed its check, BDAut answered, the licence allows updates
    ''' and the version file was downloaded.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dteFecVal As Date
        Dim exFecVal As Exception

        ' The single-instance check is skipped whenever the marker text file exists in
        ' strPathDocs. Otherwise, if another process with this program's name is running, this one
        ' closes at once.
        If System.IO.File.Exists(strPathDocs & "\orbela.txt") = False Then
            If Process.GetProcessesByName(Diagnostics.Process.GetCurrentProcess.ProcessName).Length > 1 Then
                Beep()

                MessageBox.Show("Este sistema ya está en ejecución...", "Verificar Versión de Software", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Me.Close()

                Exit Sub
            End If
        End If

        'Obtener Sistema Operativo
        strPf = Environment.GetEnvironmentVariable("processor_architecture")
        ' PROCESSOR_ARCHITECTURE reports the bitness of the running process, so a 64-bit process
        ' picks the x86 Program Files folder. A 32-bit process on 64-bit Windows sees x86 here,
        ' and its programfiles value already points to that same folder. strPf is the base of
        ' every install path built later.
        If strPf = "AMD64" Then
            strPf = Environment.GetEnvironmentVariable("programfiles(x86)")
        Else
            strPf = Environment.GetEnvironmentVariable("programfiles")
        End If

        Cursor.Current = Cursors.WaitCursor

        Cursor.Current = Cursors.Default

        'Validar si el CodeSoft es Utilitarios - KeyDoc.Net
        Call claValUtiKeyDoc.ValidarUtiKeyDoc()
        ' If ValidarUtiKeyDoc leaves mBolValUtiKeyDoc set, the program ends before services or
        ' server credentials are installed.
        If mBolValUtiKeyDoc Then
            Me.Close()

            Exit Sub
        End If

        'Instalar los servicios
        Call claInstServZalvirio.Instalar_ServicioSierra()

        'Instalar credenciales del servidor
        Call claInstSS.Instalar_PswSS()

        'Path del servidor
        mPathUrl = "http://" & mSvr

        'Path del servidor
        strPathSvrSql = "http://" & mPswUsr & ":" & mPswSft & "@" & mSvr
        ' The software and utilities URLs differ only in the password part. Actualizar_Software
        ' and btnActTodo_Click copy the utilities URL into strPathSvrSql for systems 33 and 34,
        ' and the software URL for every other system.
        strPathSvrSqlSft = "http://" & mPswUsr & ":" & mPswSft & "@" & mSvr
        strPathSvrSqlUti = "http://" & mPswUsr & ":" & mPswUti & "@" & mSvr
        ' strPf and strDirUti are joined with no separator added, so strDirUti has to supply the
        ' backslashes on both sides of its folder.
        strPathSsDat = strPf & strDirUti & "ss.dat"

        If System.IO.File.Exists(strPathSsDat) = False Then
            Beep()

            MessageBox.Show("No localizó el archivo ss.dat" & Chr(13) & "Comuniquese a Orbela...", "No autorizado", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.Close()

            Exit Sub
        End If

        ' An empty mPswUsr after Instalar_PswSS is handled exactly like a missing ss.dat: the same
        ' message is shown and the form closes.
        If mPswUsr = "" Then
            Beep()

            MessageBox.Show("No localizó el archivo ss.dat" & Chr(13) & "Comuniquese a Orbela...", "No autorizado", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.Close()

            Exit Sub
        End If

        'Validar fecha de la Pc del usuario
        Try
            ' If assigning mFecVal to a Date raises an error, today is used instead, so the clock
            ' check below passes and loading goes on.
            dteFecVal = mFecVal

        Catch ex As Exception
            exFecVal = ex

            dteFecVal = Today.Date
        End Try

        ' A PC date earlier than dteFecVal stops the program; an equal or later date is accepted.
        If Today.Date < dteFecVal Then
            Beep()

            MessageBox.Show("La fecha de su computadora es incorrecta..." & Chr(13) & "Comuniquese a Orbela...", "No autorizado", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.Close()

            Exit Sub
        End If

        modPswSql = mPswSql

        Call Leer_servidor()

        'Path de la utilería wget.exe
        strPathWget = strPf & "\Utilerias ORBELA\Utilerias de Base de Datos SQL\wget.exe"

        ' strCnnBDAut is the string that PruebaConexion_BDAut and Actualiza_datos apply to
        ' cnnBDAut before each Open, so it must be set before the connection test below.
        strCnnBDAut = "Data Source=" & SvrSql & ";User ID=sa;Password=" & mPswSql & ";Initial Catalog=BDAut"
        modstrCnnBDSEG = "Data Source=" & modSvrSql & ";User ID=sa;Password=" & mPswSql & ";Initial Catalog=BDSeg"

        ' PruebaConexion_BDAut returns "" on success and the error text otherwise. It closes the
        ' test connection again, so later writes reopen it through Actualiza_datos.
        If PruebaConexion_BDAut("", "", "") <> "" Then
            Beep()

            MessageBox.Show("No hay conexión por internet, o" & Chr(13) & "El servidor Orbela no está disponible.", "Error...", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.Close()
        Else
            Call Leer_LicenciaTemporal()
            Call Leer_Licencia_SSkey()
            Call Leer_Licencia()

            ' strActSft is tested only after the three licence reads above. "1" lets the update
            ' options load; any other value shows Mensaje_NoAutorizado and closes the form.
            If strActSft = "1" Then
                ' When BDSeg does not answer, modActSft is set to "0", the same value that lets
                ' loading continue. A missing BDSeg therefore never blocks loading here;
                ' Leer_Parametros runs before the test only when BDSeg answers.
                If PruebaConexion_BDSeg("", "", "") <> "" Then
                    modActSft = "0"
                Else
                    Call Leer_Parametros()
                End If

                If modActSft = "0" Then
                    ' Without an SS licence the form closes with no message.
                    If mExisteLicSS = False Then
                        Me.Close()

                        Exit Sub
                    End If

                    Call Crea_controles()

                    modAutorizaciones = strAutorizacionesSS
                    modClaveLicencia = strClaveLicencia

                    ' strCnx carries modCnx into Validar_Autorizaciones and is copied back
                    ' afterwards, so any change made during validation reaches modCnx.
                    strCnx = modCnx

                    ' mSta is preset to "1". Only a "0" left by Validar_Autorizaciones counts as
                    ' an inactive licence and closes the form.
                    mSta = "1"

                    Call claValAut.Validar_Autorizaciones()

                    If mSta = "0" Then
                        Beep()
                        MessageBox.Show("Su licencia no está activa." & Chr(13) & "Comuniquese a Sistemas Orbela...", "No autorizado...", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        Me.Close()

                        Exit Sub
                    End If

                    modCnx = strCnx

                    'Deshabilita los sistemas que no se encuentran instalados en el equipo
                    Call Deshabilitar_SistemasNoInstalados()

                    strPathFtp = strPf & strCarpFtp

                    ' btnActTodo stays disabled until the versions have been read successfully; it
                    ' is enabled at the end of this block.
                    btnActTodo.Enabled = False


                    'Obtener Sistema Operativo
                    strPf = Environment.GetEnvironmentVariable("processor_architecture")
                    If strPf = "AMD64" Then
                        strPf = Environment.GetEnvironmentVariable("programfiles(x86)")
                    Else
                        strPf = Environment.GetEnvironmentVariable("programfiles")
                    End If


                    ' modAccBD is matched as an exact six-character code. Any value not listed,
                    ' including an empty one, is shown as Local.
                    Select Case modAccBD
                        Case "010010"
                            strNomSvr = "Local"


                        Case "010110"
                            strNomSvr = "Red"


                        Case "011010"
                            strNomSvr = "Internet"


                        Case Else
                            strNomSvr = "Local"


                    End Select

                    strPath = "\Sistemas ORBELA\Actualizar Software Orbela Net\"
                    strSftSS = "LorvoVio.Exe"
                    ' strSftSS points to the executable under strPf and strPath whose file version
                    ' fills the third status panel. That file must exist there, because
                    ' GetVersionInfo raises FileNotFoundException otherwise.
                    strSftSS = strPf & strPath & strSftSS

                    ' Panels 0 to 5 show, in order: the SS licence, the fiscal name, the version
                    ' read above, the access mode, the SQL server and the PC licence. The status
                    ' bar therefore needs at least six panels.
                    sbaPrincipal.Panels.Item(0).Text = strLicenciaSS
                    sbaPrincipal.Panels.Item(1).Text = strNombreFiscalSS
                    sbaPrincipal.Panels.Item(2).Text = FileVersionInfo.GetVersionInfo(strSftSS).FileVersion
                    sbaPrincipal.Panels.Item(3).Text = strNomSvr
                    sbaPrincipal.Panels.Item(4).Text = modSvrSql
                    sbaPrincipal.Panels.Item(5).Text = mLicAutPc

                    'Leer de los campos en linea las versiones
                    Call Leer_Versiones()

                    ' On a failed download Leer_Versiones has already shown its message and closed
                    ' the form. This exit only keeps the rest of Load from running.
                    If bolErrTransf Then
                        Me.Close()

                        Exit Sub
                    End If

                    ' The refresh button (toolbar index 2) is disabled right after a fresh read.
                    ' btnActTodo gets focus, so pressing Enter starts the full update.
                    tbaPrincipal.Buttons.Item(2).Enabled = False
                    btnActTodo.Enabled = True
                    btnActTodo.Focus()
                Else
                    Beep()
                    MessageBox.Show("No esta autorizado a actualizar el Software Orbela Net." & Chr(13) & "Opción inactivada en Seguridad.", "No autorizado...", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Me.Close()
                End If
            Else
                ' A refusal at load time only shows the message; unlike in btnActTodo_Click and
                ' Actualizar_Software, no AutAct row is written.
                Call Mensaje_NoAutorizado()

                Me.Close()
            End If
        End If

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub tbaPrincipal_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaPrincipal.ButtonClick
        Dim boton As Integer

        ' IndexOf gives the button's position in the toolbar collection, or -1 for a button not in
        ' it; only index 2 does anything.
        boton = tbaPrincipal.Buttons.IndexOf(e.Button)
        If boton = 2 Then
            'Refrescar la sección de las versiones
            Call Leer_Versiones()

            ' After a refresh the toolbar and btnActTodo return to the state Load leaves them in.
            ' If the download failed, Leer_Versiones has already called Close.
            tbaPrincipal.Buttons(2).Enabled = False
            btnActTodo.Enabled = True
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        'Abrir el sitio de Sierra
        Try
            ' The URL is handed to Process.Start, which on the .NET Framework opens it through the
            ' shell in the default browser. Any failure is shown as a warning and nothing else
            ' changes.
            proLoc = New Process
            proLoc.StartInfo.FileName = mPathUrl
            proLoc.Start()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Status", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Every system button follows this pattern. It stores its number in the shared field intSis,
    ''' which Actualizar_Software and everything it calls read as the current system, and then
    ''' starts the update for that single system. The number is also the index into strSis,
    ''' strPathSis, lblSis and btnSis.
    ''' </summary>
    Private Sub btn01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn01.Click
        intSis = 1

        Call Actualizar_Software()
    End Sub

    Private Sub btn02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn02.Click
        intSis = 2

        Call Actualizar_Software()
    End Sub


    Private Sub btn03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn03.Click
        intSis = 3

        Call Actualizar_Software()
    End Sub

    Private Sub btn04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn04.Click
        intSis = 4

        Call Actualizar_Software()
    End Sub

    Private Sub btn05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn05.Click
        intSis = 5

        Call Actualizar_Software()
    End Sub

    Private Sub btn06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn06.Click
        intSis = 6

        Call Actualizar_Software()
    End Sub

    Private Sub btn07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn07.Click
        intSis = 7

        Call Actualizar_Software()
    End Sub

    Private Sub btn08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn08.Click
        intSis = 8

        Call Actualizar_Software()
    End Sub

    Private Sub btn09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn09.Click
        intSis = 9

        Call Actualizar_Software()
    End Sub

    Private Sub btn10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn10.Click
        intSis = 10

        Call Actualizar_Software()
    End Sub

    Private Sub btn11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn11.Click
        intSis = 11

        Call Actualizar_Software()
    End Sub

    Private Sub btn12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn12.Click
        intSis = 12

        Call Actualizar_Software()
    End Sub

    Private Sub btn13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn13.Click
        intSis = 13

        Call Actualizar_Software()
    End Sub

    Private Sub btn14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn14.Click
        intSis = 14

        Call Actualizar_Software()
    End Sub

    Private Sub btn15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn15.Click
        intSis = 15

        Call Actualizar_Software()
    End Sub

    Private Sub btn16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn16.Click
        intSis = 16

        Call Actualizar_Software()
    End Sub

    Private Sub btn17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn17.Click
        intSis = 17

        Call Actualizar_Software()
    End Sub

    Private Sub btn18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn18.Click
        intSis = 18

        Call Actualizar_Software()
    End Sub

    Private Sub btn19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn19.Click
        intSis = 19

        Call Actualizar_Software()
    End Sub

    Private Sub btn20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn20.Click
        intSis = 20

        Call Actualizar_Software()
    End Sub

    Private Sub btn21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn21.Click
        intSis = 21

        Call Actualizar_Software()
    End Sub

    Private Sub btn22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn22.Click
        intSis = 22

        Call Actualizar_Software()
    End Sub

    Private Sub btn23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn23.Click
        intSis = 23

        Call Actualizar_Software()
    End Sub

    Private Sub btn24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn24.Click
        intSis = 24

        Call Actualizar_Software()
    End Sub

    Private Sub btn25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn25.Click
        intSis = 25

        Call Actualizar_Software()
    End Sub

    Private Sub btn26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn26.Click
        intSis = 26

        Call Actualizar_Software()
    End Sub

    Private Sub btn27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn27.Click
        intSis = 27

        Call Actualizar_Software()
    End Sub

    Private Sub btn28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn28.Click
        intSis = 28

        Call Actualizar_Software()
    End Sub

    Private Sub btn29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn29.Click
        intSis = 29

        Call Actualizar_Software()
    End Sub

    Private Sub btn30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn30.Click
        intSis = 30

        Call Actualizar_Software()
    End Sub

    Private Sub btn31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn31.Click
        intSis = 31

        Call Actualizar_Software()
    End Sub

    Private Sub btn32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn32.Click
        intSis = 32

        Call Actualizar_Software()
    End Sub

    ''' <summary>
    ''' Inside Actualizar_Software, systems 33 and 34 take the utilities server path and always go
    ''' straight to the download. System 34 also stops and restarts strServicio around the update.
    ''' </summary>
    Private Sub btn33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn33.Click
        intSis = 33

        Call Actualizar_Software()
    End Sub

    Private Sub btn34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn34.Click
        intSis = 34

        Call Actualizar_Software()
    End Sub

    Private Sub btn35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn35.Click
        intSis = 35

        Call Actualizar_Software()
    End Sub

    Private Sub btn36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn36.Click
        intSis = 36

        Call Actualizar_Software()
    End Sub

    Private Sub btn37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn37.Click
        intSis = 37

        Call Actualizar_Software()
    End Sub

    Private Sub btn38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn38.Click
        intSis = 38

        Call Actualizar_Software()
    End Sub

    Private Sub btn39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn39.Click
        intSis = 39

        Call Actualizar_Software()
    End Sub

    ''' <summary>
    ''' Updates, one after another, every system whose button is enabled. Each system gets the same
    ''' service handling and AutAct recording as Actualizar_Software, and at the end a message
    ''' reports how many systems succeeded.
    ''' </summary>
    Private Sub btnActTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActTodo.Click

        'Leer las tablas de Configuración para averiguar las claves desprotegidas
        Call Leer_LicenciaTemporal()

        'Leer las autorizaciones de Software
        modClaveLicencia = strClaveLicencia
        Call Leer_LicenciaPc()
        Call Leer_Licencia()

        ' Only strActSft "1" allows the full update; the Else branch records the refusal instead.
        If strActSft = "1" Then
            Beep()

            Respuesta = MessageBox.Show("Desea actualizar todos los sistemas ?." & Chr(13) & _
            "Sólo serán actualizadas versiones anteriores, y" & Chr(13) & _
            "software no instalado." & Chr(13) & _
            "Confirmar...", "Actualizar todo...", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

            ' vbYes and DialogResult.Yes share the value 6, so comparing the dialog result with
            ' vbYes works.
            If Respuesta = vbYes Then
                ' intMax is set before Parametros_ProgressBar is called. The loop then performs
                ' one progress step per system, whether its button is enabled or not.
                intMax = intMaxSis

                Call Parametros_ProgressBar()

                ' intKont counts only the systems updated without a transfer error, for the final
                ' message.
                intKont = 0

                ' The loop variable is the shared field intSis, so each called method sees the
                ' current system; after the loop intSis holds intMaxSis + 1. btnSis and the label
                ' arrays need an entry for every number from 1 to intMaxSis.
                For intSis = 1 To intMaxSis
                    PBar1.PerformStep()

                    ' Exhibir_Versiones leaves a button enabled only when the local version number
                    ' differs from the server's. A missing executable, whose version reads as
                    ' empty, is therefore installed as well.
                    If btnSis(intSis).Enabled Then
                        'trae del servidor sql y si no está, del servidor ftp
                        Select Case intSis
                            Case 33
                                strPathSvrSql = strPathSvrSqlUti

                            Case 34
                                strPathSvrSql = strPathSvrSqlUti

                            Case Else
                                strPathSvrSql = strPathSvrSqlSft

                        End Select

                        ' As in Actualizar_Software, strServicio is stopped only when the check
                        ' returns 2, and started after the update only when it returns 1.
                        If intSis = 34 Then
                            Select Case VerificarServicioEnEjecucion(strServicio)
                                Case 1
                                Case 2
                                    DetenerServicio(strServicio)
                                Case 3

                            End Select
                        End If

                        Proceso_ActualizacionTodos()

                        If intSis = 34 Then
                            Select Case VerificarServicioEnEjecucion(strServicio)
                                Case 1
                                    IniciarServicio(strServicio)
                                Case 2

                                Case 3

                            End Select
                        End If

                        ' Status "2" marks a transfer error and "0" a success. Asigna_Campos runs
                        ' in both cases to fill the AutAct fields before Grabar_Act inserts the
                        ' row.
                        If bolErrTransf Then
                            Call Asigna_Campos()
                            strSta = "2"
                        Else
                            Call Asigna_Campos()
                            strSta = "0"
                            intKont = intKont + 1
                        End If

                        Call Grabar_Act()

                        ' Every attempt gets its own AutAct row first, but only a success moves
                        ' the authorized version forward in AutAut.
                        If strSta = "0" Then
                            'Actualiza la versión en la tabla cfg_aut
                            Call Actualizar_VersionAut()
                        End If
                    End If
                Next

                PBar1.Visible = False

                ' btnActTodo stays disabled until the versions are refreshed through toolbar
                ' button 2, which enables it again.
                btnActTodo.Enabled = False

                Beep()
                MessageBox.Show("Software actualizado." & Chr(13) & _
                intKont.ToString & " actualizaciones", "Status...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            'La negativa se registra con el sistema 31, el del vector de versiones (Leer_Versiones)
            intSis = 31
            ' Because intSis is 31 here, Asigna_Campos takes strSft(31) as the software name of
            ' the refusal row.
            Call Asigna_Campos()
            strSta = "1"

            Call Mensaje_NoAutorizado()

            Call Grabar_Act()

            If strSta = "0" Then
                'Actualiza la versión en la tabla cfg_aut
                Call Actualizar_VersionAut()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts the authorized systems for the summary label and sets which rows are enabled. Systems
    ''' 30, 31, 33 and 34 are counted and keep their labels enabled whatever the authorization
    ''' string says.
    ''' </summary>
    Private Sub Deshabilitar_SistemasNoInstalados()
        intSisAut = 0

        For intSis = 1 To intMaxSis
            ' intSel is read after Tabla_Ref runs for the current intSis, and gives the 1-based
            ' position of that system's flag in strAutorizacionesSS.
            Call Tabla_Ref()

            Select Case intSis
                Case 30
                    intSisAut = intSisAut + 1
                    Continue For

                Case 31
                    intSisAut = intSisAut + 1
                    Continue For

                Case 33
                    intSisAut = intSisAut + 1
                    Continue For

                Case 34
                    intSisAut = intSisAut + 1
                    Continue For
            End Select

            ' Only a "1" at that position counts. For example, with flags "101" and intSel 3, the
            ' third character is "1" and the system counts. Mid$ returns "" for a position past
            ' the end, so a short string leaves the later systems unauthorized.
            If Mid$(strAutorizacionesSS, intSel, 1) = "1" Then
                intSisAut = intSisAut + 1
            End If
        Next

        lblSistAut.Text = intSisAut.ToString & " Sistemas autorizados"

        For intSis = 1 To intMaxSis
            Call Tabla_Ref()

            lblVerSs(intSis).Text = ""
            lblVerPc(intSis).Text = ""
            lblDias(intSis).Text = ""

            If Mid$(strAutorizacionesSS, intSel, 1) = "1" Then
                lblSis(intSis).Enabled = True
                lblVerPc(intSis).Enabled = True
                lblVerSs(intSis).Enabled = True
                lblDias(intSis).Enabled = True

                ' Buttons are disabled in both branches; Exhibir_Versiones decides later which
                ' ones to enable.
                btnSis(intSis).Enabled = False
            Else
                lblSis(intSis).Enabled = False
                lblVerPc(intSis).Enabled = False
                lblVerSs(intSis).Enabled = False
                lblDias(intSis).Enabled = False

                btnSis(intSis).Enabled = False
            End If

            ' The four fixed systems get enabled labels even when their flag is not "1", matching
            ' the count made in the first loop.
            Select Case intSis
                Case 30
                    lblSis(intSis).Enabled = True
                    lblVerPc(intSis).Enabled = True
                    lblVerSs(intSis).Enabled = True
                    lblDias(intSis).Enabled = True

                    btnSis(intSis).Enabled = False

                    Continue For
                Case 31
                    lblSis(intSis).Enabled = True
                    lblVerPc(intSis).Enabled = True
                    lblVerSs(intSis).Enabled = True
                    lblDias(intSis).Enabled = True

                    btnSis(intSis).Enabled = False

                    Continue For
                Case 33
                    lblSis(intSis).Enabled = True
                    lblVerPc(intSis).Enabled = True
                    lblVerSs(intSis).Enabled = True
                    lblDias(intSis).Enabled = True

                    btnSis(intSis).Enabled = False

                    Continue For
                Case 34
                    lblSis(intSis).Enabled = True
                    lblVerPc(intSis).Enabled = True
                    lblVerSs(intSis).Enabled = True
                    lblDias(intSis).Enabled = True

                    btnSis(intSis).Enabled = False

                    Continue For
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Downloads the server version file through system 31's paths, then fills the version columns.
    ''' A failed download closes the form and leaves bolErrTransf True for the caller. intSis
    ''' changes as a side effect: it is 31 during the download and intMaxSis + 1 after
    ''' Exhibir_Versiones loops.
    ''' </summary>
    Private Sub Leer_Versiones()
        Cursor.Current = Cursors.WaitCursor

        'Leer de los campos en linea las versiones
        intSis = 31
        ' Traer_vvSft builds its URL from strPathSvrSql, so whichever path was chosen last,
        ' software or utilities, is the one used.
        Call Traer_vvSft()

        If bolErrTransf = False Then
            ' Exhibir_Versiones reads the server versions from strVector, which must already be
            ' filled; Leer_vvSft runs between the download and the display.
            Call Leer_vvSft()
            Call Exhibir_Versiones()
        Else
            Beep()

            MessageBox.Show("No hay conexión por internet, o" & Chr(13) & _
            "El servidor Orbela no está disponible." & Chr(13) & Chr(13) & _
            "No es posible verificar las versiones.", "Error al verificar versiones...", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.Close()

            Exit Sub
        End If

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Works in two passes. The first enables the buttons of authorized systems plus systems 30,
    ''' 31, 33 and 34. The second, for each enabled system, reads the local file's date and version
    ''' and the server's from strVector, and shows the gap in days. A row turns red and keeps its
    ''' button enabled only when the two version numbers differ.
    ''' </summary>
    Private Sub Exhibir_Versiones()
        Dim Sit As System.IO.FileInfo
        Dim ex As Exception

        For intSis = 1 To intMaxSis
            Call Tabla_Ref()

            If Mid$(strAutorizacionesSS, intSel, 1) = "1" Then
                btnSis(intSis).Enabled = True
            Else
                btnSis(intSis).Enabled = False
            End If

            Select Case intSis
                Case 30
                    btnSis(intSis).Enabled = True
                    Continue For

                Case 31
                    btnSis(intSis).Enabled = True
                    Continue For

                Case 33
                    btnSis(intSis).Enabled = True
                    Continue For

                Case 34
                    btnSis(intSis).Enabled = True
                    Continue For
            End Select
        Next

        For intSis = 1 To intMaxSis
            If btnSis(intSis).Enabled Then
                strPrg = strPf & strPathSis(intSis) & "\" & strSis(intSis)

                Try
                    Sit = New IO.FileInfo(strPrg)
                    ' ToShortDateString follows the current culture, so the displayed date and its
                    ' later conversion back to Date both depend on that culture.
                    strVerFecPc = Sit.LastWriteTime.ToShortDateString.Trim
                    ' A file without version information gives Nothing, which VB string comparison
                    ' treats as equal to "".
                    strVerNumPc = FileVersionInfo.GetVersionInfo(strPrg).FileVersion
                Catch ex
                    ' GetVersionInfo raises FileNotFoundException for a missing file, so both
                    ' values end up empty even though the date was read first.
                    strVerFecPc = ""
                    strVerNumPc = ""
                End Try

                If strVerFecPc = "31/12/1600" Then
                    lblVerPc(intSis).Text = ""
                Else
                    lblVerPc(intSis).Text = strVerFecPc & "   " & strVerNumPc
                End If

                ' Each system takes 32 characters of strVector, counting from 1: its date is the
                ' 10 characters from offset 3 and its version the 20 from offset 13. For system 2
                ' that is characters 35 to 44 and 45 to 64. Positions past the end give "".
                strVerFecSS = Mid$(strVector, 32 * (intSis - 1) + 3, 10).Trim
                strVerNumSS = Mid$(strVector, 32 * (intSis - 1) + 13, 20).Trim

                If strVerFecSS = "31/12/1600" Then
                    lblVerSs(intSis).Text = ""
                Else
                    lblVerSs(intSis).Text = strVerFecSS & "   " & strVerNumSS
                End If

                ' Converting the text to Date follows the current culture. An empty or unreadable
                ' string leaves Nothing, which for a Date is its minimum value.
                Try
                    Fec1 = strVerFecPc
                Catch ex
                    Fec1 = Nothing
                End Try

                Try
                    Fec2 = strVerFecSS
                Catch ex
                    Fec2 = Nothing
                End Try

                ' If either date text is empty the days column stays blank, so the Nothing values
                ' set above are never subtracted.
                If strVerFecPc = "" Or strVerFecSS = "" Then
                    lblDias(intSis).Text = ""
                Else
                    Try
                        ' DateDiff counts whole days from the local date to the server date. A
                        ' server file 15 days newer gives 15, and a newer local file gives a
                        ' negative number. Asigna_Campos later records intDias.
                        intDias = DateDiff(DateInterval.Day, Fec1, Fec2)
                    Catch ex
                        intDias = 0
                    End Try

                    lblDias(intSis).Text = intDias.ToString
                End If

                If strVerNumPc <> strVerNumSS Then
                    lblSis(intSis).ForeColor = Color.Red
                    lblVerPc(intSis).ForeColor = Color.Red
                    lblVerSs(intSis).ForeColor = Color.Red
                    lblDias(intSis).ForeColor = Color.Red

                    btnSis(intSis).Enabled = True
                Else
                    lblSis(intSis).ForeColor = Color.Black
                    lblVerPc(intSis).ForeColor = Color.Black
                    lblVerSs(intSis).ForeColor = Color.Black
                    lblDias(intSis).ForeColor = Color.Black

                    btnSis(intSis).Enabled = False
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Unlike Exhibir_Versiones, this has no error handling, so the executable for intSis must
    ''' exist; GetVersionInfo raises FileNotFoundException otherwise. The label is also blanked when
    ''' the last transfer failed.
    ''' </summary>
    Private Sub Leer_VersionPc()
        Dim Sit As System.IO.FileInfo

        strPrg = strPf & strPathSis(intSis) & "\" & strSis(intSis)

        Sit = New IO.FileInfo(strPrg)
        strVerFecPc = Sit.LastWriteTime.ToShortDateString
        strVerNumPc = FileVersionInfo.GetVersionInfo(strPrg).FileVersion

        If strVerFecPc = "31/12/1600" Or bolErrTransf Then
            lblVerPc(intSis).Text = ""
        Else
            lblVerPc(intSis).Text = strVerFecPc & "   " & strVerNumPc
        End If
    End Sub

    ''' <summary>
    ''' Leer_Vsft runs first, and the label then shows strVerFecSS and strVerNumSS as they stand
    ''' afterwards. A transfer error blanks the label.
    ''' </summary>
    Private Sub Leer_VersionSs()
        Call Leer_Vsft()

        If strVerFecSS = "31/12/1600" Or bolErrTransf Then
            lblVerSs(intSis).Text = ""
        Else
            lblVerSs(intSis).Text = strVerFecSS & "   " & strVerNumSS
        End If
    End Sub

    ''' <summary>
    ''' The check reads the label texts, so Leer_VersionPc and Leer_VersionSs must run first. A
    ''' blank label or a transfer error blanks the days column.
    ''' </summary>
    Private Sub Leer_Dias()
        If lblVerSs(intSis).Text.Trim = "" Or _
            lblVerPc(intSis).Text.Trim = "" Or bolErrTransf Then
            lblDias(intSis).Text = ""
        Else
            Try
                Fec1 = strVerFecPc
            Catch ex As Exception
                Fec1 = Nothing
            End Try

            Try
                Fec2 = strVerFecSS
            Catch ex As Exception
                Fec2 = Nothing
            End Try

            Try
                intDias = DateDiff(DateInterval.Day, Fec1, Fec2)
            Catch ex As Exception
                intDias = 0
            End Try

            ' Only a version difference enables the button; equal versions show 0 days, whatever
            ' the dates gave. When the versions differ, intDias keeps the count for Asigna_Campos
            ' but the label text is not changed here.
            If strVerNumPc <> strVerNumSS Then
                lblDias(intSis).ForeColor = Color.Red
                btnSis(intSis).Enabled = True
            Else
                lblDias(intSis).ForeColor = Color.Black
                lblDias(intSis).Text = "0"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Downloads strVsft for the current intSis from the server folder into that system's install
    ''' folder, replacing any existing copy. bolErrTransf reports the outcome to the caller.
    ''' </summary>
    Private Sub Traer_vSft()
        bolErrTransf = False

        strFue = strPathSvrSql & strPathSs(intSis) & strVsft
        strDes = strPf & strPathSis(intSis) & "\" & strVsft

        Try
            ' After the credentials come: no progress dialog, a 5000 ms connection timeout,
            ' overwrite of an existing file, and an exception if the download is cancelled.
            My.Computer.Network.DownloadFile(strFue, strDes, mPswUsr, mPswSft, False, 5000, True, FileIO.UICancelOption.ThrowException)
            bolErrTransf = False
        Catch ex As Exception
            bolErrTransf = True
        End Try

        ' After a failure the local copy is deleted, so a file left from an earlier download is
        ' not read as current; a missing file is ignored.
        If bolErrTransf Then
            Try
                Kill(strDes)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same as Traer_vSft but for strVVsft, except that the error text is shown first, before the
    ''' caller's own message.
    ''' </summary>
    Private Sub Traer_vvSft()
        bolErrTransf = False

        strFue = strPathSvrSql & strPathSs(intSis) & strVVsft
        strDes = strPf & strPathSis(intSis) & "\" & strVVsft

        Try
            My.Computer.Network.DownloadFile(strFue, strDes, mPswUsr, mPswSft, False, 5000, True, FileIO.UICancelOption.ThrowException)
            bolErrTransf = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            bolErrTransf = True
        End Try

        If bolErrTransf Then
            Try
                Kill(strDes)
            Catch ex As Exception

            End Try
        End If
    End Sub

#End Region 'Funciones y Procedimientos
End Class
