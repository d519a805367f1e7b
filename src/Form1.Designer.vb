Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PicLogo = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.btn30 = New System.Windows.Forms.Button
        Me.lblDia30 = New System.Windows.Forms.Label
        Me.btn10 = New System.Windows.Forms.Button
        Me.lblSs30 = New System.Windows.Forms.Label
        Me.lblDia10 = New System.Windows.Forms.Label
        Me.lblpc30 = New System.Windows.Forms.Label
        Me.lblSs10 = New System.Windows.Forms.Label
        Me.lblSis30 = New System.Windows.Forms.Label
        Me.lblpc10 = New System.Windows.Forms.Label
        Me.lblSis10 = New System.Windows.Forms.Label
        Me.btn08 = New System.Windows.Forms.Button
        Me.lblDia08 = New System.Windows.Forms.Label
        Me.lblSs08 = New System.Windows.Forms.Label
        Me.lblpc08 = New System.Windows.Forms.Label
        Me.lblSis08 = New System.Windows.Forms.Label
        Me.btn07 = New System.Windows.Forms.Button
        Me.lblDia07 = New System.Windows.Forms.Label
        Me.lblSs07 = New System.Windows.Forms.Label
        Me.lblPc07 = New System.Windows.Forms.Label
        Me.lblSis07 = New System.Windows.Forms.Label
        Me.btn06 = New System.Windows.Forms.Button
        Me.lblDia06 = New System.Windows.Forms.Label
        Me.lblSs06 = New System.Windows.Forms.Label
        Me.lblPc06 = New System.Windows.Forms.Label
        Me.lblSis06 = New System.Windows.Forms.Label
        Me.btn05 = New System.Windows.Forms.Button
        Me.lblDia05 = New System.Windows.Forms.Label
        Me.lblSs05 = New System.Windows.Forms.Label
        Me.lblPc05 = New System.Windows.Forms.Label
        Me.lblSis05 = New System.Windows.Forms.Label
        Me.btn04 = New System.Windows.Forms.Button
        Me.lblDia04 = New System.Windows.Forms.Label
        Me.lblSs04 = New System.Windows.Forms.Label
        Me.lblPc04 = New System.Windows.Forms.Label
        Me.lblSis04 = New System.Windows.Forms.Label
        Me.btn03 = New System.Windows.Forms.Button
        Me.lblDia03 = New System.Windows.Forms.Label
        Me.lblSs03 = New System.Windows.Forms.Label
        Me.lblPc03 = New System.Windows.Forms.Label
        Me.lblSis03 = New System.Windows.Forms.Label
        Me.btn02 = New System.Windows.Forms.Button
        Me.lblDia02 = New System.Windows.Forms.Label
        Me.lblSs02 = New System.Windows.Forms.Label
        Me.lblPc02 = New System.Windows.Forms.Label
        Me.lblSis02 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btn01 = New System.Windows.Forms.Button
        Me.lblDia01 = New System.Windows.Forms.Label
        Me.lblSs01 = New System.Windows.Forms.Label
        Me.lblPc01 = New System.Windows.Forms.Label
        Me.lblSis01 = New System.Windows.Forms.Label
        Me.btn09 = New System.Windows.Forms.Button
        Me.lblDia09 = New System.Windows.Forms.Label
        Me.lblSs09 = New System.Windows.Forms.Label
        Me.lblPc09 = New System.Windows.Forms.Label
        Me.lblSis09 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PBar1 = New System.Windows.Forms.ProgressBar
        Me.btn20 = New System.Windows.Forms.Button
        Me.lblDia20 = New System.Windows.Forms.Label
        Me.lblSs20 = New System.Windows.Forms.Label
        Me.lblPc20 = New System.Windows.Forms.Label
        Me.lblSis20 = New System.Windows.Forms.Label
        Me.btn19 = New System.Windows.Forms.Button
        Me.lblDia19 = New System.Windows.Forms.Label
        Me.lblSs19 = New System.Windows.Forms.Label
        Me.lblpc19 = New System.Windows.Forms.Label
        Me.lblSis19 = New System.Windows.Forms.Label
        Me.btn18 = New System.Windows.Forms.Button
        Me.lblDia18 = New System.Windows.Forms.Label
        Me.lblSs18 = New System.Windows.Forms.Label
        Me.lblpc18 = New System.Windows.Forms.Label
        Me.lblSis18 = New System.Windows.Forms.Label
        Me.btn17 = New System.Windows.Forms.Button
        Me.lblDia17 = New System.Windows.Forms.Label
        Me.lblSs17 = New System.Windows.Forms.Label
        Me.lblpc17 = New System.Windows.Forms.Label
        Me.lblSis17 = New System.Windows.Forms.Label
        Me.btn16 = New System.Windows.Forms.Button
        Me.lblDia16 = New System.Windows.Forms.Label
        Me.lblSs16 = New System.Windows.Forms.Label
        Me.lblpc16 = New System.Windows.Forms.Label
        Me.lblSis16 = New System.Windows.Forms.Label
        Me.btn15 = New System.Windows.Forms.Button
        Me.lblDia15 = New System.Windows.Forms.Label
        Me.lblSs15 = New System.Windows.Forms.Label
        Me.lblPc15 = New System.Windows.Forms.Label
        Me.lblSis15 = New System.Windows.Forms.Label
        Me.btn14 = New System.Windows.Forms.Button
        Me.lblDia14 = New System.Windows.Forms.Label
        Me.lblSs14 = New System.Windows.Forms.Label
        Me.lblpc14 = New System.Windows.Forms.Label
        Me.lblSis14 = New System.Windows.Forms.Label
        Me.btn13 = New System.Windows.Forms.Button
        Me.lblDia13 = New System.Windows.Forms.Label
        Me.lblSs13 = New System.Windows.Forms.Label
        Me.lblpc13 = New System.Windows.Forms.Label
        Me.lblSis13 = New System.Windows.Forms.Label
        Me.btn12 = New System.Windows.Forms.Button
        Me.lblDia12 = New System.Windows.Forms.Label
        Me.lblSs12 = New System.Windows.Forms.Label
        Me.lblpc12 = New System.Windows.Forms.Label
        Me.lblSis12 = New System.Windows.Forms.Label
        Me.btn11 = New System.Windows.Forms.Button
        Me.lblDia11 = New System.Windows.Forms.Label
        Me.lblSs11 = New System.Windows.Forms.Label
        Me.lblPc11 = New System.Windows.Forms.Label
        Me.lblSis11 = New System.Windows.Forms.Label
        Me.btn29 = New System.Windows.Forms.Button
        Me.lblDia29 = New System.Windows.Forms.Label
        Me.lblSs29 = New System.Windows.Forms.Label
        Me.lblPc29 = New System.Windows.Forms.Label
        Me.lblSis29 = New System.Windows.Forms.Label
        Me.btn28 = New System.Windows.Forms.Button
        Me.lblDia28 = New System.Windows.Forms.Label
        Me.lblSs28 = New System.Windows.Forms.Label
        Me.lblpc28 = New System.Windows.Forms.Label
        Me.lblSis28 = New System.Windows.Forms.Label
        Me.btn27 = New System.Windows.Forms.Button
        Me.lblDia27 = New System.Windows.Forms.Label
        Me.lblSs27 = New System.Windows.Forms.Label
        Me.lblPc27 = New System.Windows.Forms.Label
        Me.lblSis27 = New System.Windows.Forms.Label
        Me.btn26 = New System.Windows.Forms.Button
        Me.lblDia26 = New System.Windows.Forms.Label
        Me.lblSs26 = New System.Windows.Forms.Label
        Me.lblpc26 = New System.Windows.Forms.Label
        Me.lblSis26 = New System.Windows.Forms.Label
        Me.btn25 = New System.Windows.Forms.Button
        Me.lblDia25 = New System.Windows.Forms.Label
        Me.lblSs25 = New System.Windows.Forms.Label
        Me.lblpc25 = New System.Windows.Forms.Label
        Me.lblSis25 = New System.Windows.Forms.Label
        Me.btn24 = New System.Windows.Forms.Button
        Me.lblDia24 = New System.Windows.Forms.Label
        Me.lblSs24 = New System.Windows.Forms.Label
        Me.lblpc24 = New System.Windows.Forms.Label
        Me.lblSis24 = New System.Windows.Forms.Label
        Me.btn23 = New System.Windows.Forms.Button
        Me.lblDia23 = New System.Windows.Forms.Label
        Me.lblSs23 = New System.Windows.Forms.Label
        Me.lblpc23 = New System.Windows.Forms.Label
        Me.lblSis23 = New System.Windows.Forms.Label
        Me.btn22 = New System.Windows.Forms.Button
        Me.lblDia22 = New System.Windows.Forms.Label
        Me.lblSs22 = New System.Windows.Forms.Label
        Me.lblpc22 = New System.Windows.Forms.Label
        Me.lblSis22 = New System.Windows.Forms.Label
        Me.btn21 = New System.Windows.Forms.Button
        Me.lblDia21 = New System.Windows.Forms.Label
        Me.lblSs21 = New System.Windows.Forms.Label
        Me.lblpc21 = New System.Windows.Forms.Label
        Me.lblSis21 = New System.Windows.Forms.Label
        Me.btn32 = New System.Windows.Forms.Button
        Me.lblDia32 = New System.Windows.Forms.Label
        Me.lblSs32 = New System.Windows.Forms.Label
        Me.lblpc32 = New System.Windows.Forms.Label
        Me.lblSis32 = New System.Windows.Forms.Label
        Me.btn31 = New System.Windows.Forms.Button
        Me.lblDia31 = New System.Windows.Forms.Label
        Me.lblSs31 = New System.Windows.Forms.Label
        Me.lblPc31 = New System.Windows.Forms.Label
        Me.lblSis31 = New System.Windows.Forms.Label
        Me.btn33 = New System.Windows.Forms.Button
        Me.lblDia33 = New System.Windows.Forms.Label
        Me.lblSs33 = New System.Windows.Forms.Label
        Me.lblPc33 = New System.Windows.Forms.Label
        Me.lblSis33 = New System.Windows.Forms.Label
        Me.btn34 = New System.Windows.Forms.Button
        Me.lblDia34 = New System.Windows.Forms.Label
        Me.lblSs34 = New System.Windows.Forms.Label
        Me.lblPc34 = New System.Windows.Forms.Label
        Me.lblSis34 = New System.Windows.Forms.Label
        Me.btn35 = New System.Windows.Forms.Button
        Me.lblDia35 = New System.Windows.Forms.Label
        Me.lblSs35 = New System.Windows.Forms.Label
        Me.lblPc35 = New System.Windows.Forms.Label
        Me.lblSis35 = New System.Windows.Forms.Label
        Me.btn36 = New System.Windows.Forms.Button
        Me.lblDia36 = New System.Windows.Forms.Label
        Me.lblSs36 = New System.Windows.Forms.Label
        Me.lblPc36 = New System.Windows.Forms.Label
        Me.lblSis36 = New System.Windows.Forms.Label
        Me.btn37 = New System.Windows.Forms.Button
        Me.lblDia37 = New System.Windows.Forms.Label
        Me.lblSs37 = New System.Windows.Forms.Label
        Me.lblPc37 = New System.Windows.Forms.Label
        Me.lblSis37 = New System.Windows.Forms.Label
        Me.btn38 = New System.Windows.Forms.Button
        Me.lblDia38 = New System.Windows.Forms.Label
        Me.lblSs38 = New System.Windows.Forms.Label
        Me.lblPc38 = New System.Windows.Forms.Label
        Me.lblSis38 = New System.Windows.Forms.Label
        Me.btn39 = New System.Windows.Forms.Button
        Me.lblDia39 = New System.Windows.Forms.Label
        Me.lblSs39 = New System.Windows.Forms.Label
        Me.lblPc39 = New System.Windows.Forms.Label
        Me.lblSis39 = New System.Windows.Forms.Label
        Me.tbaPrincipal = New System.Windows.Forms.ToolBar
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton
        Me.Exhibir = New System.Windows.Forms.ToolBarButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.btnActTodo = New System.Windows.Forms.Button
        Me.sbaPrincipal = New System.Windows.Forms.StatusBar
        Me.Licencia = New System.Windows.Forms.StatusBarPanel
        Me.Nombre = New System.Windows.Forms.StatusBarPanel
        Me.Version = New System.Windows.Forms.StatusBarPanel
        Me.Conexion = New System.Windows.Forms.StatusBarPanel
        Me.Servidor = New System.Windows.Forms.StatusBarPanel
        Me.LicPc = New System.Windows.Forms.StatusBarPanel
        Me.lblSistAut = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label25 = New System.Windows.Forms.Label
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.Licencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Version, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Conexion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Servidor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LicPc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicLogo
        '
        Me.PicLogo.Image = CType(resources.GetObject("PicLogo.Image"), System.Drawing.Image)
        Me.PicLogo.Location = New System.Drawing.Point(9, 496)
        Me.PicLogo.Name = "PicLogo"
        Me.PicLogo.Size = New System.Drawing.Size(96, 32)
        Me.PicLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicLogo.TabIndex = 19
        Me.PicLogo.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.btn30)
        Me.GroupBox1.Controls.Add(Me.lblDia30)
        Me.GroupBox1.Controls.Add(Me.btn10)
        Me.GroupBox1.Controls.Add(Me.lblSs30)
        Me.GroupBox1.Controls.Add(Me.lblDia10)
        Me.GroupBox1.Controls.Add(Me.lblpc30)
        Me.GroupBox1.Controls.Add(Me.lblSs10)
        Me.GroupBox1.Controls.Add(Me.lblSis30)
        Me.GroupBox1.Controls.Add(Me.lblpc10)
        Me.GroupBox1.Controls.Add(Me.lblSis10)
        Me.GroupBox1.Controls.Add(Me.btn08)
        Me.GroupBox1.Controls.Add(Me.lblDia08)
        Me.GroupBox1.Controls.Add(Me.lblSs08)
        Me.GroupBox1.Controls.Add(Me.lblpc08)
        Me.GroupBox1.Controls.Add(Me.lblSis08)
        Me.GroupBox1.Controls.Add(Me.btn07)
        Me.GroupBox1.Controls.Add(Me.lblDia07)
        Me.GroupBox1.Controls.Add(Me.lblSs07)
        Me.GroupBox1.Controls.Add(Me.lblPc07)
        Me.GroupBox1.Controls.Add(Me.lblSis07)
        Me.GroupBox1.Controls.Add(Me.btn06)
        Me.GroupBox1.Controls.Add(Me.lblDia06)
        Me.GroupBox1.Controls.Add(Me.lblSs06)
        Me.GroupBox1.Controls.Add(Me.lblPc06)
        Me.GroupBox1.Controls.Add(Me.lblSis06)
        Me.GroupBox1.Controls.Add(Me.btn05)
        Me.GroupBox1.Controls.Add(Me.lblDia05)
        Me.GroupBox1.Controls.Add(Me.lblSs05)
        Me.GroupBox1.Controls.Add(Me.lblPc05)
        Me.GroupBox1.Controls.Add(Me.lblSis05)
        Me.GroupBox1.Controls.Add(Me.btn04)
        Me.GroupBox1.Controls.Add(Me.lblDia04)
        Me.GroupBox1.Controls.Add(Me.lblSs04)
        Me.GroupBox1.Controls.Add(Me.lblPc04)
        Me.GroupBox1.Controls.Add(Me.lblSis04)
        Me.GroupBox1.Controls.Add(Me.btn03)
        Me.GroupBox1.Controls.Add(Me.lblDia03)
        Me.GroupBox1.Controls.Add(Me.lblSs03)
        Me.GroupBox1.Controls.Add(Me.lblPc03)
        Me.GroupBox1.Controls.Add(Me.lblSis03)
        Me.GroupBox1.Controls.Add(Me.btn02)
        Me.GroupBox1.Controls.Add(Me.lblDia02)
        Me.GroupBox1.Controls.Add(Me.lblSs02)
        Me.GroupBox1.Controls.Add(Me.lblPc02)
        Me.GroupBox1.Controls.Add(Me.lblSis02)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.btn01)
        Me.GroupBox1.Controls.Add(Me.lblDia01)
        Me.GroupBox1.Controls.Add(Me.lblSs01)
        Me.GroupBox1.Controls.Add(Me.lblPc01)
        Me.GroupBox1.Controls.Add(Me.lblSis01)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(493, 216)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Yellow
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(8, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 16)
        Me.Label21.TabIndex = 55
        Me.Label21.Text = "VENTAS"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn30
        '
        Me.btn30.BackColor = System.Drawing.SystemColors.Control
        Me.btn30.Enabled = False
        Me.btn30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn30.Location = New System.Drawing.Point(466, 192)
        Me.btn30.Name = "btn30"
        Me.btn30.Size = New System.Drawing.Size(16, 16)
        Me.btn30.TabIndex = 214
        Me.btn30.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn30, "Actualizar software")
        Me.btn30.UseVisualStyleBackColor = False
        '
        'lblDia30
        '
        Me.lblDia30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia30.Location = New System.Drawing.Point(428, 192)
        Me.lblDia30.Name = "lblDia30"
        Me.lblDia30.Size = New System.Drawing.Size(32, 16)
        Me.lblDia30.TabIndex = 213
        Me.lblDia30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia30, "Días de diferencia en versiones")
        '
        'btn10
        '
        Me.btn10.BackColor = System.Drawing.SystemColors.Control
        Me.btn10.Enabled = False
        Me.btn10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn10.Location = New System.Drawing.Point(466, 176)
        Me.btn10.Name = "btn10"
        Me.btn10.Size = New System.Drawing.Size(16, 16)
        Me.btn10.TabIndex = 54
        Me.btn10.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn10, "Actualizar software")
        Me.btn10.UseVisualStyleBackColor = False
        '
        'lblSs30
        '
        Me.lblSs30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs30.Location = New System.Drawing.Point(274, 192)
        Me.lblSs30.Name = "lblSs30"
        Me.lblSs30.Size = New System.Drawing.Size(154, 16)
        Me.lblSs30.TabIndex = 212
        Me.lblSs30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs30, "Versión de software en el servidor Sierra")
        '
        'lblDia10
        '
        Me.lblDia10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia10.Location = New System.Drawing.Point(428, 176)
        Me.lblDia10.Name = "lblDia10"
        Me.lblDia10.Size = New System.Drawing.Size(32, 16)
        Me.lblDia10.TabIndex = 53
        Me.lblDia10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia10, "Días de diferencia en versiones")
        '
        'lblpc30
        '
        Me.lblpc30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc30.Location = New System.Drawing.Point(120, 192)
        Me.lblpc30.Name = "lblpc30"
        Me.lblpc30.Size = New System.Drawing.Size(154, 16)
        Me.lblpc30.TabIndex = 211
        Me.lblpc30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc30, "Versión de software en su PC")
        '
        'lblSs10
        '
        Me.lblSs10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs10.Location = New System.Drawing.Point(274, 176)
        Me.lblSs10.Name = "lblSs10"
        Me.lblSs10.Size = New System.Drawing.Size(154, 16)
        Me.lblSs10.TabIndex = 52
        Me.lblSs10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs10, "Versión de software en el servidor Sierra")
        '
        'lblSis30
        '
        Me.lblSis30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis30.Location = New System.Drawing.Point(8, 192)
        Me.lblSis30.Name = "lblSis30"
        Me.lblSis30.Size = New System.Drawing.Size(112, 16)
        Me.lblSis30.TabIndex = 210
        Me.lblSis30.Text = "Seguridad"
        Me.lblSis30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis30, "Sistema")
        '
        'lblpc10
        '
        Me.lblpc10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc10.Location = New System.Drawing.Point(120, 176)
        Me.lblpc10.Name = "lblpc10"
        Me.lblpc10.Size = New System.Drawing.Size(154, 16)
        Me.lblpc10.TabIndex = 51
        Me.lblpc10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc10, "Versión de software en su PC")
        '
        'lblSis10
        '
        Me.lblSis10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis10.Location = New System.Drawing.Point(8, 176)
        Me.lblSis10.Name = "lblSis10"
        Me.lblSis10.Size = New System.Drawing.Size(112, 16)
        Me.lblSis10.TabIndex = 50
        Me.lblSis10.Text = "Auditoria de ventas"
        Me.lblSis10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis10, "Sistema")
        '
        'btn08
        '
        Me.btn08.BackColor = System.Drawing.SystemColors.Control
        Me.btn08.Enabled = False
        Me.btn08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn08.Location = New System.Drawing.Point(466, 160)
        Me.btn08.Name = "btn08"
        Me.btn08.Size = New System.Drawing.Size(16, 16)
        Me.btn08.TabIndex = 44
        Me.btn08.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn08, "Actualizar software")
        Me.btn08.UseVisualStyleBackColor = False
        '
        'lblDia08
        '
        Me.lblDia08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia08.Location = New System.Drawing.Point(428, 160)
        Me.lblDia08.Name = "lblDia08"
        Me.lblDia08.Size = New System.Drawing.Size(32, 16)
        Me.lblDia08.TabIndex = 43
        Me.lblDia08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia08, "Días de diferencia en versiones")
        '
        'lblSs08
        '
        Me.lblSs08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs08.Location = New System.Drawing.Point(274, 160)
        Me.lblSs08.Name = "lblSs08"
        Me.lblSs08.Size = New System.Drawing.Size(154, 16)
        Me.lblSs08.TabIndex = 42
        Me.lblSs08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs08, "Versión de software en el servidor Sierra")
        '
        'lblpc08
        '
        Me.lblpc08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc08.Location = New System.Drawing.Point(120, 160)
        Me.lblpc08.Name = "lblpc08"
        Me.lblpc08.Size = New System.Drawing.Size(154, 16)
        Me.lblpc08.TabIndex = 41
        Me.lblpc08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc08, "Versión de software en su PC")
        '
        'lblSis08
        '
        Me.lblSis08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis08.Location = New System.Drawing.Point(8, 160)
        Me.lblSis08.Name = "lblSis08"
        Me.lblSis08.Size = New System.Drawing.Size(112, 16)
        Me.lblSis08.TabIndex = 40
        Me.lblSis08.Text = "Brazaletes"
        Me.lblSis08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis08, "Sistema")
        '
        'btn07
        '
        Me.btn07.BackColor = System.Drawing.SystemColors.Control
        Me.btn07.Enabled = False
        Me.btn07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn07.Location = New System.Drawing.Point(466, 144)
        Me.btn07.Name = "btn07"
        Me.btn07.Size = New System.Drawing.Size(16, 16)
        Me.btn07.TabIndex = 39
        Me.btn07.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn07, "Actualizar software")
        Me.btn07.UseVisualStyleBackColor = False
        '
        'lblDia07
        '
        Me.lblDia07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia07.Location = New System.Drawing.Point(428, 144)
        Me.lblDia07.Name = "lblDia07"
        Me.lblDia07.Size = New System.Drawing.Size(32, 16)
        Me.lblDia07.TabIndex = 38
        Me.lblDia07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia07, "Días de diferencia en versiones")
        '
        'lblSs07
        '
        Me.lblSs07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs07.Location = New System.Drawing.Point(274, 144)
        Me.lblSs07.Name = "lblSs07"
        Me.lblSs07.Size = New System.Drawing.Size(154, 16)
        Me.lblSs07.TabIndex = 37
        Me.lblSs07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs07, "Versión de software en el servidor Sierra")
        '
        'lblPc07
        '
        Me.lblPc07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc07.Location = New System.Drawing.Point(120, 144)
        Me.lblPc07.Name = "lblPc07"
        Me.lblPc07.Size = New System.Drawing.Size(154, 16)
        Me.lblPc07.TabIndex = 36
        Me.lblPc07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc07, "Versión de software en su PC")
        '
        'lblSis07
        '
        Me.lblSis07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis07.Location = New System.Drawing.Point(8, 144)
        Me.lblSis07.Name = "lblSis07"
        Me.lblSis07.Size = New System.Drawing.Size(112, 16)
        Me.lblSis07.TabIndex = 35
        Me.lblSis07.Text = "Clubes Soc y Dep"
        Me.lblSis07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis07, "Sistema")
        '
        'btn06
        '
        Me.btn06.BackColor = System.Drawing.SystemColors.Control
        Me.btn06.Enabled = False
        Me.btn06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn06.Location = New System.Drawing.Point(466, 128)
        Me.btn06.Name = "btn06"
        Me.btn06.Size = New System.Drawing.Size(16, 16)
        Me.btn06.TabIndex = 34
        Me.btn06.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn06, "Actualizar software")
        Me.btn06.UseVisualStyleBackColor = False
        '
        'lblDia06
        '
        Me.lblDia06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia06.Location = New System.Drawing.Point(428, 128)
        Me.lblDia06.Name = "lblDia06"
        Me.lblDia06.Size = New System.Drawing.Size(32, 16)
        Me.lblDia06.TabIndex = 33
        Me.lblDia06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia06, "Días de diferencia en versiones")
        '
        'lblSs06
        '
        Me.lblSs06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs06.Location = New System.Drawing.Point(274, 128)
        Me.lblSs06.Name = "lblSs06"
        Me.lblSs06.Size = New System.Drawing.Size(154, 16)
        Me.lblSs06.TabIndex = 32
        Me.lblSs06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs06, "Versión de software en el servidor Sierra")
        '
        'lblPc06
        '
        Me.lblPc06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc06.Location = New System.Drawing.Point(120, 128)
        Me.lblPc06.Name = "lblPc06"
        Me.lblPc06.Size = New System.Drawing.Size(154, 16)
        Me.lblPc06.TabIndex = 31
        Me.lblPc06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc06, "Versión de software en su PC")
        '
        'lblSis06
        '
        Me.lblSis06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis06.Location = New System.Drawing.Point(8, 128)
        Me.lblSis06.Name = "lblSis06"
        Me.lblSis06.Size = New System.Drawing.Size(112, 16)
        Me.lblSis06.TabIndex = 30
        Me.lblSis06.Text = "Comunic remota"
        Me.lblSis06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis06, "Sistema")
        '
        'btn05
        '
        Me.btn05.BackColor = System.Drawing.SystemColors.Control
        Me.btn05.Enabled = False
        Me.btn05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn05.Location = New System.Drawing.Point(466, 112)
        Me.btn05.Name = "btn05"
        Me.btn05.Size = New System.Drawing.Size(16, 16)
        Me.btn05.TabIndex = 29
        Me.btn05.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn05, "Actualizar software")
        Me.btn05.UseVisualStyleBackColor = False
        '
        'lblDia05
        '
        Me.lblDia05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia05.Location = New System.Drawing.Point(428, 112)
        Me.lblDia05.Name = "lblDia05"
        Me.lblDia05.Size = New System.Drawing.Size(32, 16)
        Me.lblDia05.TabIndex = 28
        Me.lblDia05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia05, "Días de diferencia en versiones")
        '
        'lblSs05
        '
        Me.lblSs05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs05.Location = New System.Drawing.Point(274, 112)
        Me.lblSs05.Name = "lblSs05"
        Me.lblSs05.Size = New System.Drawing.Size(154, 16)
        Me.lblSs05.TabIndex = 27
        Me.lblSs05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs05, "Versión de software en el servidor Sierra")
        '
        'lblPc05
        '
        Me.lblPc05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc05.Location = New System.Drawing.Point(120, 112)
        Me.lblPc05.Name = "lblPc05"
        Me.lblPc05.Size = New System.Drawing.Size(154, 16)
        Me.lblPc05.TabIndex = 26
        Me.lblPc05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc05, "Versión de software en su PC")
        '
        'lblSis05
        '
        Me.lblSis05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis05.Location = New System.Drawing.Point(8, 112)
        Me.lblSis05.Name = "lblSis05"
        Me.lblSis05.Size = New System.Drawing.Size(112, 16)
        Me.lblSis05.TabIndex = 25
        Me.lblSis05.Text = "Facturación Rfc"
        Me.lblSis05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis05, "Sistema")
        '
        'btn04
        '
        Me.btn04.BackColor = System.Drawing.SystemColors.Control
        Me.btn04.Enabled = False
        Me.btn04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn04.Location = New System.Drawing.Point(466, 96)
        Me.btn04.Name = "btn04"
        Me.btn04.Size = New System.Drawing.Size(16, 16)
        Me.btn04.TabIndex = 24
        Me.btn04.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn04, "Actualizar software")
        Me.btn04.UseVisualStyleBackColor = False
        '
        'lblDia04
        '
        Me.lblDia04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia04.Location = New System.Drawing.Point(428, 96)
        Me.lblDia04.Name = "lblDia04"
        Me.lblDia04.Size = New System.Drawing.Size(32, 16)
        Me.lblDia04.TabIndex = 23
        Me.lblDia04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia04, "Días de diferencia en versiones")
        '
        'lblSs04
        '
        Me.lblSs04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs04.Location = New System.Drawing.Point(274, 96)
        Me.lblSs04.Name = "lblSs04"
        Me.lblSs04.Size = New System.Drawing.Size(154, 16)
        Me.lblSs04.TabIndex = 22
        Me.lblSs04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs04, "Versión de software en el servidor Sierra")
        '
        'lblPc04
        '
        Me.lblPc04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc04.Location = New System.Drawing.Point(120, 96)
        Me.lblPc04.Name = "lblPc04"
        Me.lblPc04.Size = New System.Drawing.Size(154, 16)
        Me.lblPc04.TabIndex = 21
        Me.lblPc04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc04, "Versión de software en su PC")
        '
        'lblSis04
        '
        Me.lblSis04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis04.Location = New System.Drawing.Point(8, 96)
        Me.lblSis04.Name = "lblSis04"
        Me.lblSis04.Size = New System.Drawing.Size(112, 16)
        Me.lblSis04.TabIndex = 20
        Me.lblSis04.Text = "Certificados"
        Me.lblSis04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis04, "Sistema")
        '
        'btn03
        '
        Me.btn03.BackColor = System.Drawing.SystemColors.Control
        Me.btn03.Enabled = False
        Me.btn03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn03.Location = New System.Drawing.Point(466, 80)
        Me.btn03.Name = "btn03"
        Me.btn03.Size = New System.Drawing.Size(16, 16)
        Me.btn03.TabIndex = 19
        Me.btn03.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn03, "Actualizar software")
        Me.btn03.UseVisualStyleBackColor = False
        '
        'lblDia03
        '
        Me.lblDia03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia03.Location = New System.Drawing.Point(428, 80)
        Me.lblDia03.Name = "lblDia03"
        Me.lblDia03.Size = New System.Drawing.Size(32, 16)
        Me.lblDia03.TabIndex = 18
        Me.lblDia03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia03, "Días de diferencia en versiones")
        '
        'lblSs03
        '
        Me.lblSs03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs03.Location = New System.Drawing.Point(274, 80)
        Me.lblSs03.Name = "lblSs03"
        Me.lblSs03.Size = New System.Drawing.Size(154, 16)
        Me.lblSs03.TabIndex = 17
        Me.lblSs03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs03, "Versión de software en el servidor Sierra")
        '
        'lblPc03
        '
        Me.lblPc03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc03.Location = New System.Drawing.Point(120, 80)
        Me.lblPc03.Name = "lblPc03"
        Me.lblPc03.Size = New System.Drawing.Size(154, 16)
        Me.lblPc03.TabIndex = 16
        Me.lblPc03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc03, "Versión de software en su PC")
        '
        'lblSis03
        '
        Me.lblSis03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis03.Location = New System.Drawing.Point(8, 80)
        Me.lblSis03.Name = "lblSis03"
        Me.lblSis03.Size = New System.Drawing.Size(112, 16)
        Me.lblSis03.TabIndex = 15
        Me.lblSis03.Text = "Cliente frecuente"
        Me.lblSis03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis03, "Sistema")
        '
        'btn02
        '
        Me.btn02.BackColor = System.Drawing.SystemColors.Control
        Me.btn02.Enabled = False
        Me.btn02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn02.Location = New System.Drawing.Point(466, 64)
        Me.btn02.Name = "btn02"
        Me.btn02.Size = New System.Drawing.Size(16, 16)
        Me.btn02.TabIndex = 14
        Me.btn02.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn02, "Actualizar software")
        Me.btn02.UseVisualStyleBackColor = False
        '
        'lblDia02
        '
        Me.lblDia02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia02.Location = New System.Drawing.Point(428, 64)
        Me.lblDia02.Name = "lblDia02"
        Me.lblDia02.Size = New System.Drawing.Size(32, 16)
        Me.lblDia02.TabIndex = 13
        Me.lblDia02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia02, "Días de diferencia en versiones")
        '
        'lblSs02
        '
        Me.lblSs02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs02.Location = New System.Drawing.Point(274, 64)
        Me.lblSs02.Name = "lblSs02"
        Me.lblSs02.Size = New System.Drawing.Size(154, 16)
        Me.lblSs02.TabIndex = 12
        Me.lblSs02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs02, "Versión de software en el servidor Sierra")
        '
        'lblPc02
        '
        Me.lblPc02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc02.Location = New System.Drawing.Point(120, 64)
        Me.lblPc02.Name = "lblPc02"
        Me.lblPc02.Size = New System.Drawing.Size(154, 16)
        Me.lblPc02.TabIndex = 11
        Me.lblPc02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc02, "Versión de software en su PC")
        '
        'lblSis02
        '
        Me.lblSis02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis02.Location = New System.Drawing.Point(8, 64)
        Me.lblSis02.Name = "lblSis02"
        Me.lblSis02.Size = New System.Drawing.Size(112, 16)
        Me.lblSis02.TabIndex = 10
        Me.lblSis02.Text = "Análisis de ventas"
        Me.lblSis02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis02, "Sistema")
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 16)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Sistema"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(428, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 16)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Días"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Yellow
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(120, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(340, 16)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "VERSION  DE  SOFTWARE"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(274, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(154, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "En Servidor Sierra"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(120, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(154, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "En su PC"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn01
        '
        Me.btn01.BackColor = System.Drawing.SystemColors.Control
        Me.btn01.Enabled = False
        Me.btn01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn01.Location = New System.Drawing.Point(466, 48)
        Me.btn01.Name = "btn01"
        Me.btn01.Size = New System.Drawing.Size(16, 16)
        Me.btn01.TabIndex = 4
        Me.btn01.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn01, "Actualizar software")
        Me.btn01.UseVisualStyleBackColor = False
        '
        'lblDia01
        '
        Me.lblDia01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDia01.Location = New System.Drawing.Point(428, 48)
        Me.lblDia01.Name = "lblDia01"
        Me.lblDia01.Size = New System.Drawing.Size(32, 16)
        Me.lblDia01.TabIndex = 3
        Me.lblDia01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia01, "Días de diferencia en versiones")
        '
        'lblSs01
        '
        Me.lblSs01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSs01.Location = New System.Drawing.Point(274, 48)
        Me.lblSs01.Name = "lblSs01"
        Me.lblSs01.Size = New System.Drawing.Size(154, 16)
        Me.lblSs01.TabIndex = 2
        Me.lblSs01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs01, "Versión de software en el servidor Sierra")
        '
        'lblPc01
        '
        Me.lblPc01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPc01.Location = New System.Drawing.Point(120, 48)
        Me.lblPc01.Name = "lblPc01"
        Me.lblPc01.Size = New System.Drawing.Size(154, 16)
        Me.lblPc01.TabIndex = 1
        Me.lblPc01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc01, "Versión de software en su PC")
        '
        'lblSis01
        '
        Me.lblSis01.BackColor = System.Drawing.SystemColors.Control
        Me.lblSis01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis01.Location = New System.Drawing.Point(8, 48)
        Me.lblSis01.Name = "lblSis01"
        Me.lblSis01.Size = New System.Drawing.Size(112, 16)
        Me.lblSis01.TabIndex = 0
        Me.lblSis01.Text = "Ventas Pos"
        Me.lblSis01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis01, "Sistema")
        '
        'btn09
        '
        Me.btn09.BackColor = System.Drawing.SystemColors.Control
        Me.btn09.Enabled = False
        Me.btn09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn09.Location = New System.Drawing.Point(466, 128)
        Me.btn09.Name = "btn09"
        Me.btn09.Size = New System.Drawing.Size(16, 16)
        Me.btn09.TabIndex = 49
        Me.btn09.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn09, "Actualizar software")
        Me.btn09.UseVisualStyleBackColor = False
        '
        'lblDia09
        '
        Me.lblDia09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia09.Location = New System.Drawing.Point(428, 128)
        Me.lblDia09.Name = "lblDia09"
        Me.lblDia09.Size = New System.Drawing.Size(32, 16)
        Me.lblDia09.TabIndex = 48
        Me.lblDia09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia09, "Días de diferencia en versiones")
        '
        'lblSs09
        '
        Me.lblSs09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs09.Location = New System.Drawing.Point(274, 128)
        Me.lblSs09.Name = "lblSs09"
        Me.lblSs09.Size = New System.Drawing.Size(154, 16)
        Me.lblSs09.TabIndex = 47
        Me.lblSs09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs09, "Versión de software en el servidor Sierra")
        '
        'lblPc09
        '
        Me.lblPc09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc09.Location = New System.Drawing.Point(120, 128)
        Me.lblPc09.Name = "lblPc09"
        Me.lblPc09.Size = New System.Drawing.Size(154, 16)
        Me.lblPc09.TabIndex = 46
        Me.lblPc09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc09, "Versión de software en su PC")
        '
        'lblSis09
        '
        Me.lblSis09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis09.Location = New System.Drawing.Point(8, 128)
        Me.lblSis09.Name = "lblSis09"
        Me.lblSis09.Size = New System.Drawing.Size(112, 16)
        Me.lblSis09.TabIndex = 45
        Me.lblSis09.Text = "Identifica depósitos"
        Me.lblSis09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis09, "Sistema")
        '
        'PBar1
        '
        Me.PBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PBar1.Location = New System.Drawing.Point(0, 558)
        Me.PBar1.Name = "PBar1"
        Me.PBar1.Size = New System.Drawing.Size(1000, 16)
        Me.PBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBar1.TabIndex = 82
        Me.ToolTip1.SetToolTip(Me.PBar1, "Avance")
        Me.PBar1.Visible = False
        '
        'btn20
        '
        Me.btn20.BackColor = System.Drawing.SystemColors.Control
        Me.btn20.Enabled = False
        Me.btn20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn20.Location = New System.Drawing.Point(466, 192)
        Me.btn20.Name = "btn20"
        Me.btn20.Size = New System.Drawing.Size(16, 16)
        Me.btn20.TabIndex = 154
        Me.btn20.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn20, "Actualizar software")
        Me.btn20.UseVisualStyleBackColor = False
        '
        'lblDia20
        '
        Me.lblDia20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia20.Location = New System.Drawing.Point(428, 192)
        Me.lblDia20.Name = "lblDia20"
        Me.lblDia20.Size = New System.Drawing.Size(32, 16)
        Me.lblDia20.TabIndex = 153
        Me.lblDia20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia20, "Días de diferencia en versiones")
        '
        'lblSs20
        '
        Me.lblSs20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs20.Location = New System.Drawing.Point(274, 192)
        Me.lblSs20.Name = "lblSs20"
        Me.lblSs20.Size = New System.Drawing.Size(154, 16)
        Me.lblSs20.TabIndex = 152
        Me.lblSs20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs20, "Versión de software en el servidor Sierra")
        '
        'lblPc20
        '
        Me.lblPc20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc20.Location = New System.Drawing.Point(120, 192)
        Me.lblPc20.Name = "lblPc20"
        Me.lblPc20.Size = New System.Drawing.Size(154, 16)
        Me.lblPc20.TabIndex = 151
        Me.lblPc20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc20, "Versión de software en su PC")
        '
        'lblSis20
        '
        Me.lblSis20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis20.Location = New System.Drawing.Point(8, 192)
        Me.lblSis20.Name = "lblSis20"
        Me.lblSis20.Size = New System.Drawing.Size(112, 16)
        Me.lblSis20.TabIndex = 150
        Me.lblSis20.Text = "Auditoria operación"
        Me.lblSis20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis20, "Sistema")
        '
        'btn19
        '
        Me.btn19.BackColor = System.Drawing.SystemColors.Control
        Me.btn19.Enabled = False
        Me.btn19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn19.Location = New System.Drawing.Point(466, 176)
        Me.btn19.Name = "btn19"
        Me.btn19.Size = New System.Drawing.Size(16, 16)
        Me.btn19.TabIndex = 149
        Me.btn19.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn19, "Actualizar software")
        Me.btn19.UseVisualStyleBackColor = False
        '
        'lblDia19
        '
        Me.lblDia19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia19.Location = New System.Drawing.Point(428, 176)
        Me.lblDia19.Name = "lblDia19"
        Me.lblDia19.Size = New System.Drawing.Size(32, 16)
        Me.lblDia19.TabIndex = 148
        Me.lblDia19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia19, "Días de diferencia en versiones")
        '
        'lblSs19
        '
        Me.lblSs19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs19.Location = New System.Drawing.Point(274, 176)
        Me.lblSs19.Name = "lblSs19"
        Me.lblSs19.Size = New System.Drawing.Size(154, 16)
        Me.lblSs19.TabIndex = 147
        Me.lblSs19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs19, "Versión de software en el servidor Sierra")
        '
        'lblpc19
        '
        Me.lblpc19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc19.Location = New System.Drawing.Point(120, 176)
        Me.lblpc19.Name = "lblpc19"
        Me.lblpc19.Size = New System.Drawing.Size(154, 16)
        Me.lblpc19.TabIndex = 146
        Me.lblpc19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc19, "Versión de software en su PC")
        '
        'lblSis19
        '
        Me.lblSis19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis19.Location = New System.Drawing.Point(8, 176)
        Me.lblSis19.Name = "lblSis19"
        Me.lblSis19.Size = New System.Drawing.Size(112, 16)
        Me.lblSis19.TabIndex = 145
        Me.lblSis19.Text = "Presupuestos"
        Me.lblSis19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis19, "Sistema")
        '
        'btn18
        '
        Me.btn18.BackColor = System.Drawing.SystemColors.Control
        Me.btn18.Enabled = False
        Me.btn18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn18.Location = New System.Drawing.Point(466, 160)
        Me.btn18.Name = "btn18"
        Me.btn18.Size = New System.Drawing.Size(16, 16)
        Me.btn18.TabIndex = 144
        Me.btn18.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn18, "Actualizar software")
        Me.btn18.UseVisualStyleBackColor = False
        '
        'lblDia18
        '
        Me.lblDia18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia18.Location = New System.Drawing.Point(428, 160)
        Me.lblDia18.Name = "lblDia18"
        Me.lblDia18.Size = New System.Drawing.Size(32, 16)
        Me.lblDia18.TabIndex = 143
        Me.lblDia18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia18, "Días de diferencia en versiones")
        '
        'lblSs18
        '
        Me.lblSs18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs18.Location = New System.Drawing.Point(274, 160)
        Me.lblSs18.Name = "lblSs18"
        Me.lblSs18.Size = New System.Drawing.Size(154, 16)
        Me.lblSs18.TabIndex = 142
        Me.lblSs18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs18, "Versión de software en el servidor Sierra")
        '
        'lblpc18
        '
        Me.lblpc18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc18.Location = New System.Drawing.Point(120, 160)
        Me.lblpc18.Name = "lblpc18"
        Me.lblpc18.Size = New System.Drawing.Size(154, 16)
        Me.lblpc18.TabIndex = 141
        Me.lblpc18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc18, "Versión de software en su PC")
        '
        'lblSis18
        '
        Me.lblSis18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis18.Location = New System.Drawing.Point(8, 160)
        Me.lblSis18.Name = "lblSis18"
        Me.lblSis18.Size = New System.Drawing.Size(112, 16)
        Me.lblSis18.TabIndex = 140
        Me.lblSis18.Text = "Facturación"
        Me.lblSis18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis18, "Sistema")
        '
        'btn17
        '
        Me.btn17.BackColor = System.Drawing.SystemColors.Control
        Me.btn17.Enabled = False
        Me.btn17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn17.Location = New System.Drawing.Point(466, 144)
        Me.btn17.Name = "btn17"
        Me.btn17.Size = New System.Drawing.Size(16, 16)
        Me.btn17.TabIndex = 139
        Me.btn17.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn17, "Actualizar software")
        Me.btn17.UseVisualStyleBackColor = False
        '
        'lblDia17
        '
        Me.lblDia17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia17.Location = New System.Drawing.Point(428, 144)
        Me.lblDia17.Name = "lblDia17"
        Me.lblDia17.Size = New System.Drawing.Size(32, 16)
        Me.lblDia17.TabIndex = 138
        Me.lblDia17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia17, "Días de diferencia en versiones")
        '
        'lblSs17
        '
        Me.lblSs17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs17.Location = New System.Drawing.Point(274, 144)
        Me.lblSs17.Name = "lblSs17"
        Me.lblSs17.Size = New System.Drawing.Size(154, 16)
        Me.lblSs17.TabIndex = 137
        Me.lblSs17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs17, "Versión de software en el servidor Sierra")
        '
        'lblpc17
        '
        Me.lblpc17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc17.Location = New System.Drawing.Point(120, 144)
        Me.lblpc17.Name = "lblpc17"
        Me.lblpc17.Size = New System.Drawing.Size(154, 16)
        Me.lblpc17.TabIndex = 136
        Me.lblpc17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc17, "Versión de software en su PC")
        '
        'lblSis17
        '
        Me.lblSis17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis17.Location = New System.Drawing.Point(8, 144)
        Me.lblSis17.Name = "lblSis17"
        Me.lblSis17.Size = New System.Drawing.Size(112, 16)
        Me.lblSis17.TabIndex = 135
        Me.lblSis17.Text = "Ordenes de compra"
        Me.lblSis17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis17, "Sistema")
        '
        'btn16
        '
        Me.btn16.BackColor = System.Drawing.SystemColors.Control
        Me.btn16.Enabled = False
        Me.btn16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn16.Location = New System.Drawing.Point(466, 128)
        Me.btn16.Name = "btn16"
        Me.btn16.Size = New System.Drawing.Size(16, 16)
        Me.btn16.TabIndex = 134
        Me.btn16.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn16, "Actualizar software")
        Me.btn16.UseVisualStyleBackColor = False
        '
        'lblDia16
        '
        Me.lblDia16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia16.Location = New System.Drawing.Point(428, 128)
        Me.lblDia16.Name = "lblDia16"
        Me.lblDia16.Size = New System.Drawing.Size(32, 16)
        Me.lblDia16.TabIndex = 133
        Me.lblDia16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia16, "Días de diferencia en versiones")
        '
        'lblSs16
        '
        Me.lblSs16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs16.Location = New System.Drawing.Point(274, 128)
        Me.lblSs16.Name = "lblSs16"
        Me.lblSs16.Size = New System.Drawing.Size(154, 16)
        Me.lblSs16.TabIndex = 132
        Me.lblSs16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs16, "Versión de software en el servidor Sierra")
        '
        'lblpc16
        '
        Me.lblpc16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc16.Location = New System.Drawing.Point(120, 128)
        Me.lblpc16.Name = "lblpc16"
        Me.lblpc16.Size = New System.Drawing.Size(154, 16)
        Me.lblpc16.TabIndex = 131
        Me.lblpc16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc16, "Versión de software en su PC")
        '
        'lblSis16
        '
        Me.lblSis16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis16.Location = New System.Drawing.Point(8, 128)
        Me.lblSis16.Name = "lblSis16"
        Me.lblSis16.Size = New System.Drawing.Size(112, 16)
        Me.lblSis16.TabIndex = 130
        Me.lblSis16.Text = "Prog de producción"
        Me.lblSis16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis16, "Sistema")
        '
        'btn15
        '
        Me.btn15.BackColor = System.Drawing.SystemColors.Control
        Me.btn15.Enabled = False
        Me.btn15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn15.Location = New System.Drawing.Point(466, 112)
        Me.btn15.Name = "btn15"
        Me.btn15.Size = New System.Drawing.Size(16, 16)
        Me.btn15.TabIndex = 129
        Me.btn15.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn15, "Actualizar software")
        Me.btn15.UseVisualStyleBackColor = False
        '
        'lblDia15
        '
        Me.lblDia15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia15.Location = New System.Drawing.Point(428, 112)
        Me.lblDia15.Name = "lblDia15"
        Me.lblDia15.Size = New System.Drawing.Size(32, 16)
        Me.lblDia15.TabIndex = 128
        Me.lblDia15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia15, "Días de diferencia en versiones")
        '
        'lblSs15
        '
        Me.lblSs15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs15.Location = New System.Drawing.Point(274, 112)
        Me.lblSs15.Name = "lblSs15"
        Me.lblSs15.Size = New System.Drawing.Size(154, 16)
        Me.lblSs15.TabIndex = 127
        Me.lblSs15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs15, "Versión de software en el servidor Sierra")
        '
        'lblPc15
        '
        Me.lblPc15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc15.Location = New System.Drawing.Point(120, 112)
        Me.lblPc15.Name = "lblPc15"
        Me.lblPc15.Size = New System.Drawing.Size(154, 16)
        Me.lblPc15.TabIndex = 126
        Me.lblPc15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc15, "Versión de software en su PC")
        '
        'lblSis15
        '
        Me.lblSis15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis15.Location = New System.Drawing.Point(8, 112)
        Me.lblSis15.Name = "lblSis15"
        Me.lblSis15.Size = New System.Drawing.Size(112, 16)
        Me.lblSis15.TabIndex = 125
        Me.lblSis15.Text = "Análisis rendimiento"
        Me.lblSis15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis15, "Sistema")
        '
        'btn14
        '
        Me.btn14.BackColor = System.Drawing.SystemColors.Control
        Me.btn14.Enabled = False
        Me.btn14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn14.Location = New System.Drawing.Point(466, 96)
        Me.btn14.Name = "btn14"
        Me.btn14.Size = New System.Drawing.Size(16, 16)
        Me.btn14.TabIndex = 124
        Me.btn14.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn14, "Actualizar software")
        Me.btn14.UseVisualStyleBackColor = False
        '
        'lblDia14
        '
        Me.lblDia14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia14.Location = New System.Drawing.Point(428, 96)
        Me.lblDia14.Name = "lblDia14"
        Me.lblDia14.Size = New System.Drawing.Size(32, 16)
        Me.lblDia14.TabIndex = 123
        Me.lblDia14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia14, "Días de diferencia en versiones")
        '
        'lblSs14
        '
        Me.lblSs14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs14.Location = New System.Drawing.Point(274, 96)
        Me.lblSs14.Name = "lblSs14"
        Me.lblSs14.Size = New System.Drawing.Size(154, 16)
        Me.lblSs14.TabIndex = 122
        Me.lblSs14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs14, "Versión de software en el servidor Sierra")
        '
        'lblpc14
        '
        Me.lblpc14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc14.Location = New System.Drawing.Point(120, 96)
        Me.lblpc14.Name = "lblpc14"
        Me.lblpc14.Size = New System.Drawing.Size(154, 16)
        Me.lblpc14.TabIndex = 121
        Me.lblpc14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc14, "Versión de software en su PC")
        '
        'lblSis14
        '
        Me.lblSis14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis14.Location = New System.Drawing.Point(8, 96)
        Me.lblSis14.Name = "lblSis14"
        Me.lblSis14.Size = New System.Drawing.Size(112, 16)
        Me.lblSis14.TabIndex = 120
        Me.lblSis14.Text = "Interfase argus"
        Me.lblSis14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis14, "Sistema")
        '
        'btn13
        '
        Me.btn13.BackColor = System.Drawing.SystemColors.Control
        Me.btn13.Enabled = False
        Me.btn13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn13.Location = New System.Drawing.Point(466, 80)
        Me.btn13.Name = "btn13"
        Me.btn13.Size = New System.Drawing.Size(16, 16)
        Me.btn13.TabIndex = 119
        Me.btn13.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn13, "Actualizar software")
        Me.btn13.UseVisualStyleBackColor = False
        '
        'lblDia13
        '
        Me.lblDia13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia13.Location = New System.Drawing.Point(428, 80)
        Me.lblDia13.Name = "lblDia13"
        Me.lblDia13.Size = New System.Drawing.Size(32, 16)
        Me.lblDia13.TabIndex = 118
        Me.lblDia13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia13, "Días de diferencia en versiones")
        '
        'lblSs13
        '
        Me.lblSs13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs13.Location = New System.Drawing.Point(274, 80)
        Me.lblSs13.Name = "lblSs13"
        Me.lblSs13.Size = New System.Drawing.Size(154, 16)
        Me.lblSs13.TabIndex = 117
        Me.lblSs13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs13, "Versión de software en el servidor Sierra")
        '
        'lblpc13
        '
        Me.lblpc13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc13.Location = New System.Drawing.Point(120, 80)
        Me.lblpc13.Name = "lblpc13"
        Me.lblpc13.Size = New System.Drawing.Size(154, 16)
        Me.lblpc13.TabIndex = 116
        Me.lblpc13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc13, "Versión de software en su PC")
        '
        'lblSis13
        '
        Me.lblSis13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis13.Location = New System.Drawing.Point(8, 80)
        Me.lblSis13.Name = "lblSis13"
        Me.lblSis13.Size = New System.Drawing.Size(112, 16)
        Me.lblSis13.TabIndex = 115
        Me.lblSis13.Text = "Compras"
        Me.lblSis13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis13, "Sistema")
        '
        'btn12
        '
        Me.btn12.BackColor = System.Drawing.SystemColors.Control
        Me.btn12.Enabled = False
        Me.btn12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn12.Location = New System.Drawing.Point(466, 64)
        Me.btn12.Name = "btn12"
        Me.btn12.Size = New System.Drawing.Size(16, 16)
        Me.btn12.TabIndex = 114
        Me.btn12.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn12, "Actualizar software")
        Me.btn12.UseVisualStyleBackColor = False
        '
        'lblDia12
        '
        Me.lblDia12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia12.Location = New System.Drawing.Point(428, 64)
        Me.lblDia12.Name = "lblDia12"
        Me.lblDia12.Size = New System.Drawing.Size(32, 16)
        Me.lblDia12.TabIndex = 113
        Me.lblDia12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia12, "Días de diferencia en versiones")
        '
        'lblSs12
        '
        Me.lblSs12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs12.Location = New System.Drawing.Point(274, 64)
        Me.lblSs12.Name = "lblSs12"
        Me.lblSs12.Size = New System.Drawing.Size(154, 16)
        Me.lblSs12.TabIndex = 112
        Me.lblSs12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs12, "Versión de software en el servidor Sierra")
        '
        'lblpc12
        '
        Me.lblpc12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc12.Location = New System.Drawing.Point(120, 64)
        Me.lblpc12.Name = "lblpc12"
        Me.lblpc12.Size = New System.Drawing.Size(154, 16)
        Me.lblpc12.TabIndex = 111
        Me.lblpc12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc12, "Versión de software en su PC")
        '
        'lblSis12
        '
        Me.lblSis12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis12.Location = New System.Drawing.Point(8, 64)
        Me.lblSis12.Name = "lblSis12"
        Me.lblSis12.Size = New System.Drawing.Size(112, 16)
        Me.lblSis12.TabIndex = 110
        Me.lblSis12.Text = "Inventarios"
        Me.lblSis12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis12, "Sistema")
        '
        'btn11
        '
        Me.btn11.BackColor = System.Drawing.SystemColors.Control
        Me.btn11.Enabled = False
        Me.btn11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn11.Location = New System.Drawing.Point(466, 48)
        Me.btn11.Name = "btn11"
        Me.btn11.Size = New System.Drawing.Size(16, 16)
        Me.btn11.TabIndex = 109
        Me.btn11.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn11, "Actualizar software")
        Me.btn11.UseVisualStyleBackColor = False
        '
        'lblDia11
        '
        Me.lblDia11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDia11.Location = New System.Drawing.Point(428, 48)
        Me.lblDia11.Name = "lblDia11"
        Me.lblDia11.Size = New System.Drawing.Size(32, 16)
        Me.lblDia11.TabIndex = 108
        Me.lblDia11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia11, "Días de diferencia en versiones")
        '
        'lblSs11
        '
        Me.lblSs11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSs11.Location = New System.Drawing.Point(274, 48)
        Me.lblSs11.Name = "lblSs11"
        Me.lblSs11.Size = New System.Drawing.Size(154, 16)
        Me.lblSs11.TabIndex = 107
        Me.lblSs11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs11, "Versión de software en el servidor Sierra")
        '
        'lblPc11
        '
        Me.lblPc11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPc11.Location = New System.Drawing.Point(120, 48)
        Me.lblPc11.Name = "lblPc11"
        Me.lblPc11.Size = New System.Drawing.Size(154, 16)
        Me.lblPc11.TabIndex = 106
        Me.lblPc11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc11, "Versión de software en su PC")
        '
        'lblSis11
        '
        Me.lblSis11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis11.Location = New System.Drawing.Point(8, 48)
        Me.lblSis11.Name = "lblSis11"
        Me.lblSis11.Size = New System.Drawing.Size(112, 16)
        Me.lblSis11.TabIndex = 105
        Me.lblSis11.Text = "Costos"
        Me.lblSis11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis11, "Sistema")
        '
        'btn29
        '
        Me.btn29.BackColor = System.Drawing.SystemColors.Control
        Me.btn29.Enabled = False
        Me.btn29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn29.Location = New System.Drawing.Point(466, 192)
        Me.btn29.Name = "btn29"
        Me.btn29.Size = New System.Drawing.Size(16, 16)
        Me.btn29.TabIndex = 209
        Me.btn29.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn29, "Actualizar software")
        Me.btn29.UseVisualStyleBackColor = False
        '
        'lblDia29
        '
        Me.lblDia29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia29.Location = New System.Drawing.Point(428, 192)
        Me.lblDia29.Name = "lblDia29"
        Me.lblDia29.Size = New System.Drawing.Size(32, 16)
        Me.lblDia29.TabIndex = 208
        Me.lblDia29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia29, "Días de diferencia en versiones")
        '
        'lblSs29
        '
        Me.lblSs29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs29.Location = New System.Drawing.Point(274, 192)
        Me.lblSs29.Name = "lblSs29"
        Me.lblSs29.Size = New System.Drawing.Size(154, 16)
        Me.lblSs29.TabIndex = 207
        Me.lblSs29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs29, "Versión de software en el servidor Sierra")
        '
        'lblPc29
        '
        Me.lblPc29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc29.Location = New System.Drawing.Point(120, 192)
        Me.lblPc29.Name = "lblPc29"
        Me.lblPc29.Size = New System.Drawing.Size(154, 16)
        Me.lblPc29.TabIndex = 206
        Me.lblPc29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc29, "Versión de software en su PC")
        '
        'lblSis29
        '
        Me.lblSis29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis29.Location = New System.Drawing.Point(8, 192)
        Me.lblSis29.Name = "lblSis29"
        Me.lblSis29.Size = New System.Drawing.Size(112, 16)
        Me.lblSis29.TabIndex = 205
        Me.lblSis29.Text = "Entradas y salidas"
        Me.lblSis29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis29, "Sistema")
        '
        'btn28
        '
        Me.btn28.BackColor = System.Drawing.SystemColors.Control
        Me.btn28.Enabled = False
        Me.btn28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn28.Location = New System.Drawing.Point(466, 176)
        Me.btn28.Name = "btn28"
        Me.btn28.Size = New System.Drawing.Size(16, 16)
        Me.btn28.TabIndex = 204
        Me.btn28.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn28, "Actualizar software")
        Me.btn28.UseVisualStyleBackColor = False
        '
        'lblDia28
        '
        Me.lblDia28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia28.Location = New System.Drawing.Point(428, 176)
        Me.lblDia28.Name = "lblDia28"
        Me.lblDia28.Size = New System.Drawing.Size(32, 16)
        Me.lblDia28.TabIndex = 203
        Me.lblDia28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia28, "Días de diferencia en versiones")
        '
        'lblSs28
        '
        Me.lblSs28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs28.Location = New System.Drawing.Point(274, 176)
        Me.lblSs28.Name = "lblSs28"
        Me.lblSs28.Size = New System.Drawing.Size(154, 16)
        Me.lblSs28.TabIndex = 202
        Me.lblSs28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs28, "Versión de software en el servidor Sierra")
        '
        'lblpc28
        '
        Me.lblpc28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc28.Location = New System.Drawing.Point(120, 176)
        Me.lblpc28.Name = "lblpc28"
        Me.lblpc28.Size = New System.Drawing.Size(154, 16)
        Me.lblpc28.TabIndex = 201
        Me.lblpc28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc28, "Versión de software en su PC")
        '
        'lblSis28
        '
        Me.lblSis28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis28.Location = New System.Drawing.Point(8, 176)
        Me.lblSis28.Name = "lblSis28"
        Me.lblSis28.Size = New System.Drawing.Size(112, 16)
        Me.lblSis28.TabIndex = 200
        Me.lblSis28.Text = "Análisis financiero"
        Me.lblSis28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis28, "Sistema")
        '
        'btn27
        '
        Me.btn27.BackColor = System.Drawing.SystemColors.Control
        Me.btn27.Enabled = False
        Me.btn27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn27.Location = New System.Drawing.Point(466, 160)
        Me.btn27.Name = "btn27"
        Me.btn27.Size = New System.Drawing.Size(16, 16)
        Me.btn27.TabIndex = 199
        Me.btn27.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn27, "Actualizar software")
        Me.btn27.UseVisualStyleBackColor = False
        '
        'lblDia27
        '
        Me.lblDia27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia27.Location = New System.Drawing.Point(428, 160)
        Me.lblDia27.Name = "lblDia27"
        Me.lblDia27.Size = New System.Drawing.Size(32, 16)
        Me.lblDia27.TabIndex = 198
        Me.lblDia27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia27, "Días de diferencia en versiones")
        '
        'lblSs27
        '
        Me.lblSs27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs27.Location = New System.Drawing.Point(274, 160)
        Me.lblSs27.Name = "lblSs27"
        Me.lblSs27.Size = New System.Drawing.Size(154, 16)
        Me.lblSs27.TabIndex = 197
        Me.lblSs27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs27, "Versión de software en el servidor Sierra")
        '
        'lblPc27
        '
        Me.lblPc27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc27.Location = New System.Drawing.Point(120, 160)
        Me.lblPc27.Name = "lblPc27"
        Me.lblPc27.Size = New System.Drawing.Size(154, 16)
        Me.lblPc27.TabIndex = 196
        Me.lblPc27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc27, "Versión de software en su PC")
        '
        'lblSis27
        '
        Me.lblSis27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis27.Location = New System.Drawing.Point(8, 160)
        Me.lblSis27.Name = "lblSis27"
        Me.lblSis27.Size = New System.Drawing.Size(112, 16)
        Me.lblSis27.TabIndex = 195
        Me.lblSis27.Text = "Activos fijos"
        Me.lblSis27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis27, "Sistema")
        '
        'btn26
        '
        Me.btn26.BackColor = System.Drawing.SystemColors.Control
        Me.btn26.Enabled = False
        Me.btn26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn26.Location = New System.Drawing.Point(466, 144)
        Me.btn26.Name = "btn26"
        Me.btn26.Size = New System.Drawing.Size(16, 16)
        Me.btn26.TabIndex = 194
        Me.btn26.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn26, "Actualizar software")
        Me.btn26.UseVisualStyleBackColor = False
        '
        'lblDia26
        '
        Me.lblDia26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia26.Location = New System.Drawing.Point(428, 144)
        Me.lblDia26.Name = "lblDia26"
        Me.lblDia26.Size = New System.Drawing.Size(32, 16)
        Me.lblDia26.TabIndex = 193
        Me.lblDia26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia26, "Días de diferencia en versiones")
        '
        'lblSs26
        '
        Me.lblSs26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs26.Location = New System.Drawing.Point(274, 144)
        Me.lblSs26.Name = "lblSs26"
        Me.lblSs26.Size = New System.Drawing.Size(154, 16)
        Me.lblSs26.TabIndex = 192
        Me.lblSs26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs26, "Versión de software en el servidor Sierra")
        '
        'lblpc26
        '
        Me.lblpc26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc26.Location = New System.Drawing.Point(120, 144)
        Me.lblpc26.Name = "lblpc26"
        Me.lblpc26.Size = New System.Drawing.Size(154, 16)
        Me.lblpc26.TabIndex = 191
        Me.lblpc26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc26, "Versión de software en su PC")
        '
        'lblSis26
        '
        Me.lblSis26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis26.Location = New System.Drawing.Point(8, 144)
        Me.lblSis26.Name = "lblSis26"
        Me.lblSis26.Size = New System.Drawing.Size(112, 16)
        Me.lblSis26.TabIndex = 190
        Me.lblSis26.Text = "Nomina"
        Me.lblSis26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis26, "Sistema")
        '
        'btn25
        '
        Me.btn25.BackColor = System.Drawing.SystemColors.Control
        Me.btn25.Enabled = False
        Me.btn25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn25.Location = New System.Drawing.Point(466, 112)
        Me.btn25.Name = "btn25"
        Me.btn25.Size = New System.Drawing.Size(16, 16)
        Me.btn25.TabIndex = 189
        Me.btn25.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn25, "Actualizar software")
        Me.btn25.UseVisualStyleBackColor = False
        '
        'lblDia25
        '
        Me.lblDia25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia25.Location = New System.Drawing.Point(428, 112)
        Me.lblDia25.Name = "lblDia25"
        Me.lblDia25.Size = New System.Drawing.Size(32, 16)
        Me.lblDia25.TabIndex = 188
        Me.lblDia25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia25, "Días de diferencia en versiones")
        '
        'lblSs25
        '
        Me.lblSs25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs25.Location = New System.Drawing.Point(274, 112)
        Me.lblSs25.Name = "lblSs25"
        Me.lblSs25.Size = New System.Drawing.Size(154, 16)
        Me.lblSs25.TabIndex = 187
        Me.lblSs25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs25, "Versión de software en el servidor Sierra")
        '
        'lblpc25
        '
        Me.lblpc25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc25.Location = New System.Drawing.Point(120, 112)
        Me.lblpc25.Name = "lblpc25"
        Me.lblpc25.Size = New System.Drawing.Size(154, 16)
        Me.lblpc25.TabIndex = 186
        Me.lblpc25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc25, "Versión de software en su PC")
        '
        'lblSis25
        '
        Me.lblSis25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis25.Location = New System.Drawing.Point(8, 112)
        Me.lblSis25.Name = "lblSis25"
        Me.lblSis25.Size = New System.Drawing.Size(112, 16)
        Me.lblSis25.TabIndex = 185
        Me.lblSis25.Text = "Conciliación bancos"
        Me.lblSis25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis25, "Sistema")
        '
        'btn24
        '
        Me.btn24.BackColor = System.Drawing.SystemColors.Control
        Me.btn24.Enabled = False
        Me.btn24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn24.Location = New System.Drawing.Point(466, 96)
        Me.btn24.Name = "btn24"
        Me.btn24.Size = New System.Drawing.Size(16, 16)
        Me.btn24.TabIndex = 184
        Me.btn24.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn24, "Actualizar software")
        Me.btn24.UseVisualStyleBackColor = False
        '
        'lblDia24
        '
        Me.lblDia24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia24.Location = New System.Drawing.Point(428, 96)
        Me.lblDia24.Name = "lblDia24"
        Me.lblDia24.Size = New System.Drawing.Size(32, 16)
        Me.lblDia24.TabIndex = 183
        Me.lblDia24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia24, "Días de diferencia en versiones")
        '
        'lblSs24
        '
        Me.lblSs24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs24.Location = New System.Drawing.Point(274, 96)
        Me.lblSs24.Name = "lblSs24"
        Me.lblSs24.Size = New System.Drawing.Size(154, 16)
        Me.lblSs24.TabIndex = 182
        Me.lblSs24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs24, "Versión de software en el servidor Sierra")
        '
        'lblpc24
        '
        Me.lblpc24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc24.Location = New System.Drawing.Point(120, 96)
        Me.lblpc24.Name = "lblpc24"
        Me.lblpc24.Size = New System.Drawing.Size(154, 16)
        Me.lblpc24.TabIndex = 181
        Me.lblpc24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc24, "Versión de software en su PC")
        '
        'lblSis24
        '
        Me.lblSis24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis24.Location = New System.Drawing.Point(8, 96)
        Me.lblSis24.Name = "lblSis24"
        Me.lblSis24.Size = New System.Drawing.Size(112, 16)
        Me.lblSis24.TabIndex = 180
        Me.lblSis24.Text = "Cuentas por pagar"
        Me.lblSis24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis24, "Sistema")
        '
        'btn23
        '
        Me.btn23.BackColor = System.Drawing.SystemColors.Control
        Me.btn23.Enabled = False
        Me.btn23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn23.Location = New System.Drawing.Point(466, 80)
        Me.btn23.Name = "btn23"
        Me.btn23.Size = New System.Drawing.Size(16, 16)
        Me.btn23.TabIndex = 179
        Me.btn23.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn23, "Actualizar software")
        Me.btn23.UseVisualStyleBackColor = False
        '
        'lblDia23
        '
        Me.lblDia23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia23.Location = New System.Drawing.Point(428, 80)
        Me.lblDia23.Name = "lblDia23"
        Me.lblDia23.Size = New System.Drawing.Size(32, 16)
        Me.lblDia23.TabIndex = 178
        Me.lblDia23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia23, "Días de diferencia en versiones")
        '
        'lblSs23
        '
        Me.lblSs23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs23.Location = New System.Drawing.Point(274, 80)
        Me.lblSs23.Name = "lblSs23"
        Me.lblSs23.Size = New System.Drawing.Size(154, 16)
        Me.lblSs23.TabIndex = 177
        Me.lblSs23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs23, "Versión de software en el servidor Sierra")
        '
        'lblpc23
        '
        Me.lblpc23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc23.Location = New System.Drawing.Point(120, 80)
        Me.lblpc23.Name = "lblpc23"
        Me.lblpc23.Size = New System.Drawing.Size(154, 16)
        Me.lblpc23.TabIndex = 176
        Me.lblpc23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc23, "Versión de software en su PC")
        '
        'lblSis23
        '
        Me.lblSis23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis23.Location = New System.Drawing.Point(8, 80)
        Me.lblSis23.Name = "lblSis23"
        Me.lblSis23.Size = New System.Drawing.Size(112, 16)
        Me.lblSis23.TabIndex = 175
        Me.lblSis23.Text = "Cuentas por cobrar"
        Me.lblSis23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis23, "Sistema")
        '
        'btn22
        '
        Me.btn22.BackColor = System.Drawing.SystemColors.Control
        Me.btn22.Enabled = False
        Me.btn22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn22.Location = New System.Drawing.Point(466, 64)
        Me.btn22.Name = "btn22"
        Me.btn22.Size = New System.Drawing.Size(16, 16)
        Me.btn22.TabIndex = 174
        Me.btn22.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn22, "Actualizar software")
        Me.btn22.UseVisualStyleBackColor = False
        '
        'lblDia22
        '
        Me.lblDia22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia22.Location = New System.Drawing.Point(428, 64)
        Me.lblDia22.Name = "lblDia22"
        Me.lblDia22.Size = New System.Drawing.Size(32, 16)
        Me.lblDia22.TabIndex = 173
        Me.lblDia22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia22, "Días de diferencia en versiones")
        '
        'lblSs22
        '
        Me.lblSs22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs22.Location = New System.Drawing.Point(274, 64)
        Me.lblSs22.Name = "lblSs22"
        Me.lblSs22.Size = New System.Drawing.Size(154, 16)
        Me.lblSs22.TabIndex = 172
        Me.lblSs22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs22, "Versión de software en el servidor Sierra")
        '
        'lblpc22
        '
        Me.lblpc22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc22.Location = New System.Drawing.Point(120, 64)
        Me.lblpc22.Name = "lblpc22"
        Me.lblpc22.Size = New System.Drawing.Size(154, 16)
        Me.lblpc22.TabIndex = 171
        Me.lblpc22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc22, "Versión de software en su PC")
        '
        'lblSis22
        '
        Me.lblSis22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis22.Location = New System.Drawing.Point(8, 64)
        Me.lblSis22.Name = "lblSis22"
        Me.lblSis22.Size = New System.Drawing.Size(112, 16)
        Me.lblSis22.TabIndex = 170
        Me.lblSis22.Text = "Cheques póliza"
        Me.lblSis22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis22, "Sistema")
        '
        'btn21
        '
        Me.btn21.BackColor = System.Drawing.SystemColors.Control
        Me.btn21.Enabled = False
        Me.btn21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn21.Location = New System.Drawing.Point(466, 48)
        Me.btn21.Name = "btn21"
        Me.btn21.Size = New System.Drawing.Size(16, 16)
        Me.btn21.TabIndex = 169
        Me.btn21.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn21, "Actualizar software")
        Me.btn21.UseVisualStyleBackColor = False
        '
        'lblDia21
        '
        Me.lblDia21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDia21.Location = New System.Drawing.Point(428, 48)
        Me.lblDia21.Name = "lblDia21"
        Me.lblDia21.Size = New System.Drawing.Size(32, 16)
        Me.lblDia21.TabIndex = 168
        Me.lblDia21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia21, "Días de diferencia en versiones")
        '
        'lblSs21
        '
        Me.lblSs21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSs21.Location = New System.Drawing.Point(274, 48)
        Me.lblSs21.Name = "lblSs21"
        Me.lblSs21.Size = New System.Drawing.Size(154, 16)
        Me.lblSs21.TabIndex = 167
        Me.lblSs21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs21, "Versión de software en el servidor Sierra")
        '
        'lblpc21
        '
        Me.lblpc21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblpc21.Location = New System.Drawing.Point(120, 48)
        Me.lblpc21.Name = "lblpc21"
        Me.lblpc21.Size = New System.Drawing.Size(154, 16)
        Me.lblpc21.TabIndex = 166
        Me.lblpc21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc21, "Versión de software en su PC")
        '
        'lblSis21
        '
        Me.lblSis21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis21.Location = New System.Drawing.Point(8, 48)
        Me.lblSis21.Name = "lblSis21"
        Me.lblSis21.Size = New System.Drawing.Size(112, 16)
        Me.lblSis21.TabIndex = 165
        Me.lblSis21.Text = "Contabilidad"
        Me.lblSis21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis21, "Sistema")
        '
        'btn32
        '
        Me.btn32.BackColor = System.Drawing.SystemColors.Control
        Me.btn32.Enabled = False
        Me.btn32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn32.Location = New System.Drawing.Point(466, 64)
        Me.btn32.Name = "btn32"
        Me.btn32.Size = New System.Drawing.Size(16, 16)
        Me.btn32.TabIndex = 234
        Me.btn32.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn32, "Actualizar software")
        Me.btn32.UseVisualStyleBackColor = False
        '
        'lblDia32
        '
        Me.lblDia32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia32.Location = New System.Drawing.Point(428, 64)
        Me.lblDia32.Name = "lblDia32"
        Me.lblDia32.Size = New System.Drawing.Size(32, 16)
        Me.lblDia32.TabIndex = 233
        Me.lblDia32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia32, "Días de diferencia en versiones")
        '
        'lblSs32
        '
        Me.lblSs32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs32.Location = New System.Drawing.Point(274, 64)
        Me.lblSs32.Name = "lblSs32"
        Me.lblSs32.Size = New System.Drawing.Size(154, 16)
        Me.lblSs32.TabIndex = 232
        Me.lblSs32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs32, "Versión de software en el servidor Sierra")
        '
        'lblpc32
        '
        Me.lblpc32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpc32.Location = New System.Drawing.Point(120, 64)
        Me.lblpc32.Name = "lblpc32"
        Me.lblpc32.Size = New System.Drawing.Size(154, 16)
        Me.lblpc32.TabIndex = 231
        Me.lblpc32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblpc32, "Versión de software en su PC")
        '
        'lblSis32
        '
        Me.lblSis32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis32.Location = New System.Drawing.Point(8, 64)
        Me.lblSis32.Name = "lblSis32"
        Me.lblSis32.Size = New System.Drawing.Size(112, 16)
        Me.lblSis32.TabIndex = 230
        Me.lblSis32.Text = "Control de servicios"
        Me.lblSis32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis32, "Sistema")
        '
        'btn31
        '
        Me.btn31.BackColor = System.Drawing.SystemColors.Control
        Me.btn31.Enabled = False
        Me.btn31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn31.Location = New System.Drawing.Point(466, 48)
        Me.btn31.Name = "btn31"
        Me.btn31.Size = New System.Drawing.Size(16, 16)
        Me.btn31.TabIndex = 229
        Me.btn31.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn31, "Actualizar software")
        Me.btn31.UseVisualStyleBackColor = False
        '
        'lblDia31
        '
        Me.lblDia31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia31.Location = New System.Drawing.Point(428, 48)
        Me.lblDia31.Name = "lblDia31"
        Me.lblDia31.Size = New System.Drawing.Size(32, 16)
        Me.lblDia31.TabIndex = 228
        Me.lblDia31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia31, "Días de diferencia en versiones")
        '
        'lblSs31
        '
        Me.lblSs31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs31.Location = New System.Drawing.Point(274, 48)
        Me.lblSs31.Name = "lblSs31"
        Me.lblSs31.Size = New System.Drawing.Size(154, 16)
        Me.lblSs31.TabIndex = 227
        Me.lblSs31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs31, "Versión de software en el servidor Sierra")
        '
        'lblPc31
        '
        Me.lblPc31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc31.Location = New System.Drawing.Point(120, 48)
        Me.lblPc31.Name = "lblPc31"
        Me.lblPc31.Size = New System.Drawing.Size(154, 16)
        Me.lblPc31.TabIndex = 226
        Me.lblPc31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc31, "Versión de software en su PC")
        '
        'lblSis31
        '
        Me.lblSis31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis31.Location = New System.Drawing.Point(8, 48)
        Me.lblSis31.Name = "lblSis31"
        Me.lblSis31.Size = New System.Drawing.Size(112, 16)
        Me.lblSis31.TabIndex = 225
        Me.lblSis31.Text = "Administrador Sierra"
        Me.lblSis31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis31, "Sistema")
        '
        'btn33
        '
        Me.btn33.BackColor = System.Drawing.SystemColors.Control
        Me.btn33.Enabled = False
        Me.btn33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn33.Location = New System.Drawing.Point(466, 80)
        Me.btn33.Name = "btn33"
        Me.btn33.Size = New System.Drawing.Size(16, 16)
        Me.btn33.TabIndex = 240
        Me.btn33.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn33, "Actualizar software")
        Me.btn33.UseVisualStyleBackColor = False
        '
        'lblDia33
        '
        Me.lblDia33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia33.Location = New System.Drawing.Point(428, 80)
        Me.lblDia33.Name = "lblDia33"
        Me.lblDia33.Size = New System.Drawing.Size(32, 16)
        Me.lblDia33.TabIndex = 239
        Me.lblDia33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia33, "Días de diferencia en versiones")
        '
        'lblSs33
        '
        Me.lblSs33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs33.Location = New System.Drawing.Point(274, 80)
        Me.lblSs33.Name = "lblSs33"
        Me.lblSs33.Size = New System.Drawing.Size(154, 16)
        Me.lblSs33.TabIndex = 238
        Me.lblSs33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs33, "Versión de software en el servidor Sierra")
        '
        'lblPc33
        '
        Me.lblPc33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc33.Location = New System.Drawing.Point(120, 80)
        Me.lblPc33.Name = "lblPc33"
        Me.lblPc33.Size = New System.Drawing.Size(154, 16)
        Me.lblPc33.TabIndex = 237
        Me.lblPc33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc33, "Versión de software en su PC")
        '
        'lblSis33
        '
        Me.lblSis33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis33.Location = New System.Drawing.Point(8, 80)
        Me.lblSis33.Name = "lblSis33"
        Me.lblSis33.Size = New System.Drawing.Size(112, 16)
        Me.lblSis33.TabIndex = 236
        Me.lblSis33.Text = "Autorizar Licencia"
        Me.lblSis33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis33, "Sistema")
        '
        'btn34
        '
        Me.btn34.BackColor = System.Drawing.SystemColors.Control
        Me.btn34.Enabled = False
        Me.btn34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn34.Location = New System.Drawing.Point(466, 96)
        Me.btn34.Name = "btn34"
        Me.btn34.Size = New System.Drawing.Size(16, 16)
        Me.btn34.TabIndex = 245
        Me.btn34.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn34, "Actualizar software")
        Me.btn34.UseVisualStyleBackColor = False
        '
        'lblDia34
        '
        Me.lblDia34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia34.Location = New System.Drawing.Point(428, 96)
        Me.lblDia34.Name = "lblDia34"
        Me.lblDia34.Size = New System.Drawing.Size(32, 16)
        Me.lblDia34.TabIndex = 244
        Me.lblDia34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia34, "Días de diferencia en versiones")
        '
        'lblSs34
        '
        Me.lblSs34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs34.Location = New System.Drawing.Point(274, 96)
        Me.lblSs34.Name = "lblSs34"
        Me.lblSs34.Size = New System.Drawing.Size(154, 16)
        Me.lblSs34.TabIndex = 243
        Me.lblSs34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs34, "Versión de software en el servidor Sierra")
        '
        'lblPc34
        '
        Me.lblPc34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc34.Location = New System.Drawing.Point(120, 96)
        Me.lblPc34.Name = "lblPc34"
        Me.lblPc34.Size = New System.Drawing.Size(154, 16)
        Me.lblPc34.TabIndex = 242
        Me.lblPc34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc34, "Versión de software en su PC")
        '
        'lblSis34
        '
        Me.lblSis34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis34.Location = New System.Drawing.Point(8, 96)
        Me.lblSis34.Name = "lblSis34"
        Me.lblSis34.Size = New System.Drawing.Size(112, 16)
        Me.lblSis34.TabIndex = 241
        Me.lblSis34.Text = "Utilerias de BD SQL"
        Me.lblSis34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis34, "Sistema")
        '
        'btn35
        '
        Me.btn35.BackColor = System.Drawing.SystemColors.Control
        Me.btn35.Enabled = False
        Me.btn35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn35.Location = New System.Drawing.Point(466, 112)
        Me.btn35.Name = "btn35"
        Me.btn35.Size = New System.Drawing.Size(16, 16)
        Me.btn35.TabIndex = 250
        Me.btn35.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn35, "Actualizar software")
        Me.btn35.UseVisualStyleBackColor = False
        '
        'lblDia35
        '
        Me.lblDia35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia35.Location = New System.Drawing.Point(428, 112)
        Me.lblDia35.Name = "lblDia35"
        Me.lblDia35.Size = New System.Drawing.Size(32, 16)
        Me.lblDia35.TabIndex = 249
        Me.lblDia35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia35, "Días de diferencia en versiones")
        '
        'lblSs35
        '
        Me.lblSs35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs35.Location = New System.Drawing.Point(274, 112)
        Me.lblSs35.Name = "lblSs35"
        Me.lblSs35.Size = New System.Drawing.Size(154, 16)
        Me.lblSs35.TabIndex = 248
        Me.lblSs35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs35, "Versión de software en el servidor Sierra")
        '
        'lblPc35
        '
        Me.lblPc35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc35.Location = New System.Drawing.Point(120, 112)
        Me.lblPc35.Name = "lblPc35"
        Me.lblPc35.Size = New System.Drawing.Size(154, 16)
        Me.lblPc35.TabIndex = 247
        Me.lblPc35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc35, "Versión de software en su PC")
        '
        'lblSis35
        '
        Me.lblSis35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis35.Location = New System.Drawing.Point(8, 112)
        Me.lblSis35.Name = "lblSis35"
        Me.lblSis35.Size = New System.Drawing.Size(112, 16)
        Me.lblSis35.TabIndex = 246
        Me.lblSis35.Text = "Diot"
        Me.lblSis35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis35, "Sistema")
        '
        'btn36
        '
        Me.btn36.BackColor = System.Drawing.SystemColors.Control
        Me.btn36.Enabled = False
        Me.btn36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn36.Location = New System.Drawing.Point(466, 128)
        Me.btn36.Name = "btn36"
        Me.btn36.Size = New System.Drawing.Size(16, 16)
        Me.btn36.TabIndex = 255
        Me.btn36.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn36, "Actualizar software")
        Me.btn36.UseVisualStyleBackColor = False
        '
        'lblDia36
        '
        Me.lblDia36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia36.Location = New System.Drawing.Point(428, 128)
        Me.lblDia36.Name = "lblDia36"
        Me.lblDia36.Size = New System.Drawing.Size(32, 16)
        Me.lblDia36.TabIndex = 254
        Me.lblDia36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia36, "Días de diferencia en versiones")
        '
        'lblSs36
        '
        Me.lblSs36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs36.Location = New System.Drawing.Point(274, 128)
        Me.lblSs36.Name = "lblSs36"
        Me.lblSs36.Size = New System.Drawing.Size(154, 16)
        Me.lblSs36.TabIndex = 253
        Me.lblSs36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs36, "Versión de software en el servidor Sierra")
        '
        'lblPc36
        '
        Me.lblPc36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc36.Location = New System.Drawing.Point(120, 128)
        Me.lblPc36.Name = "lblPc36"
        Me.lblPc36.Size = New System.Drawing.Size(154, 16)
        Me.lblPc36.TabIndex = 252
        Me.lblPc36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc36, "Versión de software en su PC")
        '
        'lblSis36
        '
        Me.lblSis36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis36.Location = New System.Drawing.Point(8, 128)
        Me.lblSis36.Name = "lblSis36"
        Me.lblSis36.Size = New System.Drawing.Size(112, 16)
        Me.lblSis36.TabIndex = 251
        Me.lblSis36.Text = "Asesoria Telefónica"
        Me.lblSis36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis36, "Sistema")
        '
        'btn37
        '
        Me.btn37.BackColor = System.Drawing.SystemColors.Control
        Me.btn37.Enabled = False
        Me.btn37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn37.Location = New System.Drawing.Point(466, 144)
        Me.btn37.Name = "btn37"
        Me.btn37.Size = New System.Drawing.Size(16, 16)
        Me.btn37.TabIndex = 260
        Me.btn37.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn37, "Actualizar software")
        Me.btn37.UseVisualStyleBackColor = False
        '
        'lblDia37
        '
        Me.lblDia37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia37.Location = New System.Drawing.Point(428, 144)
        Me.lblDia37.Name = "lblDia37"
        Me.lblDia37.Size = New System.Drawing.Size(32, 16)
        Me.lblDia37.TabIndex = 259
        Me.lblDia37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia37, "Días de diferencia en versiones")
        '
        'lblSs37
        '
        Me.lblSs37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs37.Location = New System.Drawing.Point(274, 144)
        Me.lblSs37.Name = "lblSs37"
        Me.lblSs37.Size = New System.Drawing.Size(154, 16)
        Me.lblSs37.TabIndex = 258
        Me.lblSs37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs37, "Versión de software en el servidor Sierra")
        '
        'lblPc37
        '
        Me.lblPc37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc37.Location = New System.Drawing.Point(120, 144)
        Me.lblPc37.Name = "lblPc37"
        Me.lblPc37.Size = New System.Drawing.Size(154, 16)
        Me.lblPc37.TabIndex = 257
        Me.lblPc37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc37, "Versión de software en su PC")
        '
        'lblSis37
        '
        Me.lblSis37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis37.Location = New System.Drawing.Point(8, 144)
        Me.lblSis37.Name = "lblSis37"
        Me.lblSis37.Size = New System.Drawing.Size(112, 16)
        Me.lblSis37.TabIndex = 256
        Me.lblSis37.Text = "Ventas"
        Me.lblSis37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis37, "Sistema")
        '
        'btn38
        '
        Me.btn38.BackColor = System.Drawing.SystemColors.Control
        Me.btn38.Enabled = False
        Me.btn38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn38.Location = New System.Drawing.Point(466, 160)
        Me.btn38.Name = "btn38"
        Me.btn38.Size = New System.Drawing.Size(16, 16)
        Me.btn38.TabIndex = 265
        Me.btn38.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn38, "Actualizar software")
        Me.btn38.UseVisualStyleBackColor = False
        '
        'lblDia38
        '
        Me.lblDia38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia38.Location = New System.Drawing.Point(428, 160)
        Me.lblDia38.Name = "lblDia38"
        Me.lblDia38.Size = New System.Drawing.Size(32, 16)
        Me.lblDia38.TabIndex = 264
        Me.lblDia38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia38, "Días de diferencia en versiones")
        '
        'lblSs38
        '
        Me.lblSs38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs38.Location = New System.Drawing.Point(274, 160)
        Me.lblSs38.Name = "lblSs38"
        Me.lblSs38.Size = New System.Drawing.Size(154, 16)
        Me.lblSs38.TabIndex = 263
        Me.lblSs38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs38, "Versión de software en el servidor Sierra")
        '
        'lblPc38
        '
        Me.lblPc38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc38.Location = New System.Drawing.Point(120, 160)
        Me.lblPc38.Name = "lblPc38"
        Me.lblPc38.Size = New System.Drawing.Size(154, 16)
        Me.lblPc38.TabIndex = 262
        Me.lblPc38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc38, "Versión de software en su PC")
        '
        'lblSis38
        '
        Me.lblSis38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis38.Location = New System.Drawing.Point(8, 160)
        Me.lblSis38.Name = "lblSis38"
        Me.lblSis38.Size = New System.Drawing.Size(112, 16)
        Me.lblSis38.TabIndex = 261
        Me.lblSis38.Text = "Solicitud Licencias"
        Me.lblSis38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis38, "Sistema")
        '
        'btn39
        '
        Me.btn39.BackColor = System.Drawing.SystemColors.Control
        Me.btn39.Enabled = False
        Me.btn39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn39.Location = New System.Drawing.Point(466, 176)
        Me.btn39.Name = "btn39"
        Me.btn39.Size = New System.Drawing.Size(16, 16)
        Me.btn39.TabIndex = 270
        Me.btn39.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btn39, "Actualizar software")
        Me.btn39.UseVisualStyleBackColor = False
        '
        'lblDia39
        '
        Me.lblDia39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDia39.Location = New System.Drawing.Point(428, 176)
        Me.lblDia39.Name = "lblDia39"
        Me.lblDia39.Size = New System.Drawing.Size(32, 16)
        Me.lblDia39.TabIndex = 269
        Me.lblDia39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDia39, "Días de diferencia en versiones")
        '
        'lblSs39
        '
        Me.lblSs39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSs39.Location = New System.Drawing.Point(274, 176)
        Me.lblSs39.Name = "lblSs39"
        Me.lblSs39.Size = New System.Drawing.Size(154, 16)
        Me.lblSs39.TabIndex = 268
        Me.lblSs39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSs39, "Versión de software en el servidor Sierra")
        '
        'lblPc39
        '
        Me.lblPc39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc39.Location = New System.Drawing.Point(120, 176)
        Me.lblPc39.Name = "lblPc39"
        Me.lblPc39.Size = New System.Drawing.Size(154, 16)
        Me.lblPc39.TabIndex = 267
        Me.lblPc39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPc39, "Versión de software en su PC")
        '
        'lblSis39
        '
        Me.lblSis39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSis39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSis39.Location = New System.Drawing.Point(8, 176)
        Me.lblSis39.Name = "lblSis39"
        Me.lblSis39.Size = New System.Drawing.Size(112, 16)
        Me.lblSis39.TabIndex = 266
        Me.lblSis39.Text = "Solicitud Modif Sft"
        Me.lblSis39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblSis39, "Sistema")
        '
        'tbaPrincipal
        '
        Me.tbaPrincipal.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton8, Me.Exhibir})
        Me.tbaPrincipal.DropDownArrows = True
        Me.tbaPrincipal.ImageList = Me.ImageList1
        Me.tbaPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.tbaPrincipal.Name = "tbaPrincipal"
        Me.tbaPrincipal.ShowToolTips = True
        Me.tbaPrincipal.Size = New System.Drawing.Size(1000, 28)
        Me.tbaPrincipal.TabIndex = 83
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.ImageIndex = 8
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton8
        '
        Me.ToolBarButton8.Name = "ToolBarButton8"
        Me.ToolBarButton8.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'Exhibir
        '
        Me.Exhibir.ImageIndex = 1
        Me.Exhibir.Name = "Exhibir"
        Me.Exhibir.ToolTipText = "Exhibir versiones de software"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(362, 488)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(280, 40)
        Me.PictureBox1.TabIndex = 84
        Me.PictureBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.btn20)
        Me.GroupBox2.Controls.Add(Me.lblDia20)
        Me.GroupBox2.Controls.Add(Me.lblSs20)
        Me.GroupBox2.Controls.Add(Me.lblPc20)
        Me.GroupBox2.Controls.Add(Me.lblSis20)
        Me.GroupBox2.Controls.Add(Me.btn19)
        Me.GroupBox2.Controls.Add(Me.lblDia19)
        Me.GroupBox2.Controls.Add(Me.lblSs19)
        Me.GroupBox2.Controls.Add(Me.lblpc19)
        Me.GroupBox2.Controls.Add(Me.lblSis19)
        Me.GroupBox2.Controls.Add(Me.btn18)
        Me.GroupBox2.Controls.Add(Me.lblDia18)
        Me.GroupBox2.Controls.Add(Me.lblSs18)
        Me.GroupBox2.Controls.Add(Me.lblpc18)
        Me.GroupBox2.Controls.Add(Me.lblSis18)
        Me.GroupBox2.Controls.Add(Me.btn17)
        Me.GroupBox2.Controls.Add(Me.lblDia17)
        Me.GroupBox2.Controls.Add(Me.lblSs17)
        Me.GroupBox2.Controls.Add(Me.lblpc17)
        Me.GroupBox2.Controls.Add(Me.lblSis17)
        Me.GroupBox2.Controls.Add(Me.btn16)
        Me.GroupBox2.Controls.Add(Me.lblDia16)
        Me.GroupBox2.Controls.Add(Me.lblSs16)
        Me.GroupBox2.Controls.Add(Me.lblpc16)
        Me.GroupBox2.Controls.Add(Me.lblSis16)
        Me.GroupBox2.Controls.Add(Me.btn15)
        Me.GroupBox2.Controls.Add(Me.lblDia15)
        Me.GroupBox2.Controls.Add(Me.lblSs15)
        Me.GroupBox2.Controls.Add(Me.lblPc15)
        Me.GroupBox2.Controls.Add(Me.lblSis15)
        Me.GroupBox2.Controls.Add(Me.btn14)
        Me.GroupBox2.Controls.Add(Me.lblDia14)
        Me.GroupBox2.Controls.Add(Me.lblSs14)
        Me.GroupBox2.Controls.Add(Me.lblpc14)
        Me.GroupBox2.Controls.Add(Me.lblSis14)
        Me.GroupBox2.Controls.Add(Me.btn13)
        Me.GroupBox2.Controls.Add(Me.lblDia13)
        Me.GroupBox2.Controls.Add(Me.lblSs13)
        Me.GroupBox2.Controls.Add(Me.lblpc13)
        Me.GroupBox2.Controls.Add(Me.lblSis13)
        Me.GroupBox2.Controls.Add(Me.btn12)
        Me.GroupBox2.Controls.Add(Me.lblDia12)
        Me.GroupBox2.Controls.Add(Me.lblSs12)
        Me.GroupBox2.Controls.Add(Me.lblpc12)
        Me.GroupBox2.Controls.Add(Me.lblSis12)
        Me.GroupBox2.Controls.Add(Me.btn11)
        Me.GroupBox2.Controls.Add(Me.lblDia11)
        Me.GroupBox2.Controls.Add(Me.lblSs11)
        Me.GroupBox2.Controls.Add(Me.lblPc11)
        Me.GroupBox2.Controls.Add(Me.lblSis11)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 254)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(493, 216)
        Me.GroupBox2.TabIndex = 85
        Me.GroupBox2.TabStop = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Blue
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(8, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(112, 16)
        Me.Label23.TabIndex = 155
        Me.Label23.Text = "OPERACION"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Sistema"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(428, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Días"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(274, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(154, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "En Servidor Sierra"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(120, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(154, 16)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "En su PC"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Blue
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(120, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(340, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "VERSION  DE  SOFTWARE"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.btn09)
        Me.GroupBox3.Controls.Add(Me.lblDia09)
        Me.GroupBox3.Controls.Add(Me.btn29)
        Me.GroupBox3.Controls.Add(Me.lblSs09)
        Me.GroupBox3.Controls.Add(Me.lblDia29)
        Me.GroupBox3.Controls.Add(Me.lblPc09)
        Me.GroupBox3.Controls.Add(Me.lblSs29)
        Me.GroupBox3.Controls.Add(Me.lblSis09)
        Me.GroupBox3.Controls.Add(Me.lblPc29)
        Me.GroupBox3.Controls.Add(Me.lblSis29)
        Me.GroupBox3.Controls.Add(Me.btn28)
        Me.GroupBox3.Controls.Add(Me.lblDia28)
        Me.GroupBox3.Controls.Add(Me.lblSs28)
        Me.GroupBox3.Controls.Add(Me.lblpc28)
        Me.GroupBox3.Controls.Add(Me.lblSis28)
        Me.GroupBox3.Controls.Add(Me.btn27)
        Me.GroupBox3.Controls.Add(Me.lblDia27)
        Me.GroupBox3.Controls.Add(Me.lblSs27)
        Me.GroupBox3.Controls.Add(Me.lblPc27)
        Me.GroupBox3.Controls.Add(Me.lblSis27)
        Me.GroupBox3.Controls.Add(Me.btn26)
        Me.GroupBox3.Controls.Add(Me.lblDia26)
        Me.GroupBox3.Controls.Add(Me.lblSs26)
        Me.GroupBox3.Controls.Add(Me.lblpc26)
        Me.GroupBox3.Controls.Add(Me.lblSis26)
        Me.GroupBox3.Controls.Add(Me.btn25)
        Me.GroupBox3.Controls.Add(Me.lblDia25)
        Me.GroupBox3.Controls.Add(Me.lblSs25)
        Me.GroupBox3.Controls.Add(Me.lblpc25)
        Me.GroupBox3.Controls.Add(Me.lblSis25)
        Me.GroupBox3.Controls.Add(Me.btn24)
        Me.GroupBox3.Controls.Add(Me.lblDia24)
        Me.GroupBox3.Controls.Add(Me.lblSs24)
        Me.GroupBox3.Controls.Add(Me.lblpc24)
        Me.GroupBox3.Controls.Add(Me.lblSis24)
        Me.GroupBox3.Controls.Add(Me.btn23)
        Me.GroupBox3.Controls.Add(Me.lblDia23)
        Me.GroupBox3.Controls.Add(Me.lblSs23)
        Me.GroupBox3.Controls.Add(Me.lblpc23)
        Me.GroupBox3.Controls.Add(Me.lblSis23)
        Me.GroupBox3.Controls.Add(Me.btn22)
        Me.GroupBox3.Controls.Add(Me.lblDia22)
        Me.GroupBox3.Controls.Add(Me.lblSs22)
        Me.GroupBox3.Controls.Add(Me.lblpc22)
        Me.GroupBox3.Controls.Add(Me.lblSis22)
        Me.GroupBox3.Controls.Add(Me.btn21)
        Me.GroupBox3.Controls.Add(Me.lblDia21)
        Me.GroupBox3.Controls.Add(Me.lblSs21)
        Me.GroupBox3.Controls.Add(Me.lblpc21)
        Me.GroupBox3.Controls.Add(Me.lblSis21)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Location = New System.Drawing.Point(504, 32)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(493, 216)
        Me.GroupBox3.TabIndex = 86
        Me.GroupBox3.TabStop = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Orange
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(8, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(112, 16)
        Me.Label22.TabIndex = 215
        Me.Label22.Text = "ADMINISTRACION"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(8, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 16)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Sistema"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(428, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 16)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Días"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(274, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(154, 16)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "En Servidor Sierra"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(120, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(154, 16)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "En su PC"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Orange
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(120, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(340, 16)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "VERSION  DE  SOFTWARE"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btn39)
        Me.GroupBox4.Controls.Add(Me.lblDia39)
        Me.GroupBox4.Controls.Add(Me.lblSs39)
        Me.GroupBox4.Controls.Add(Me.lblPc39)
        Me.GroupBox4.Controls.Add(Me.lblSis39)
        Me.GroupBox4.Controls.Add(Me.btn38)
        Me.GroupBox4.Controls.Add(Me.lblDia38)
        Me.GroupBox4.Controls.Add(Me.lblSs38)
        Me.GroupBox4.Controls.Add(Me.lblPc38)
        Me.GroupBox4.Controls.Add(Me.lblSis38)
        Me.GroupBox4.Controls.Add(Me.btn37)
        Me.GroupBox4.Controls.Add(Me.lblDia37)
        Me.GroupBox4.Controls.Add(Me.lblSs37)
        Me.GroupBox4.Controls.Add(Me.lblPc37)
        Me.GroupBox4.Controls.Add(Me.lblSis37)
        Me.GroupBox4.Controls.Add(Me.btn36)
        Me.GroupBox4.Controls.Add(Me.lblDia36)
        Me.GroupBox4.Controls.Add(Me.lblSs36)
        Me.GroupBox4.Controls.Add(Me.lblPc36)
        Me.GroupBox4.Controls.Add(Me.lblSis36)
        Me.GroupBox4.Controls.Add(Me.btn35)
        Me.GroupBox4.Controls.Add(Me.lblDia35)
        Me.GroupBox4.Controls.Add(Me.lblSs35)
        Me.GroupBox4.Controls.Add(Me.lblPc35)
        Me.GroupBox4.Controls.Add(Me.lblSis35)
        Me.GroupBox4.Controls.Add(Me.btn34)
        Me.GroupBox4.Controls.Add(Me.lblDia34)
        Me.GroupBox4.Controls.Add(Me.lblSs34)
        Me.GroupBox4.Controls.Add(Me.lblPc34)
        Me.GroupBox4.Controls.Add(Me.lblSis34)
        Me.GroupBox4.Controls.Add(Me.btn33)
        Me.GroupBox4.Controls.Add(Me.lblDia33)
        Me.GroupBox4.Controls.Add(Me.lblSs33)
        Me.GroupBox4.Controls.Add(Me.lblPc33)
        Me.GroupBox4.Controls.Add(Me.lblSis33)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.btn32)
        Me.GroupBox4.Controls.Add(Me.lblDia32)
        Me.GroupBox4.Controls.Add(Me.lblSs32)
        Me.GroupBox4.Controls.Add(Me.lblpc32)
        Me.GroupBox4.Controls.Add(Me.lblSis32)
        Me.GroupBox4.Controls.Add(Me.btn31)
        Me.GroupBox4.Controls.Add(Me.lblDia31)
        Me.GroupBox4.Controls.Add(Me.lblSs31)
        Me.GroupBox4.Controls.Add(Me.lblPc31)
        Me.GroupBox4.Controls.Add(Me.lblSis31)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Location = New System.Drawing.Point(504, 254)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(493, 216)
        Me.GroupBox4.TabIndex = 87
        Me.GroupBox4.TabStop = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Magenta
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(8, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(112, 16)
        Me.Label24.TabIndex = 235
        Me.Label24.Text = "OTROS"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(8, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 16)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Sistema"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(428, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 16)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "Días"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(274, 32)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(154, 16)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "En Servidor Sierra"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(120, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(154, 16)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "En su PC"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Magenta
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(120, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(340, 16)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "VERSION  DE  SOFTWARE"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnActTodo
        '
        Me.btnActTodo.Location = New System.Drawing.Point(933, 496)
        Me.btnActTodo.Name = "btnActTodo"
        Me.btnActTodo.Size = New System.Drawing.Size(64, 34)
        Me.btnActTodo.TabIndex = 1
        Me.btnActTodo.Text = "Actualizar todo"
        Me.btnActTodo.UseVisualStyleBackColor = True
        '
        'sbaPrincipal
        '
        Me.sbaPrincipal.Location = New System.Drawing.Point(0, 536)
        Me.sbaPrincipal.Name = "sbaPrincipal"
        Me.sbaPrincipal.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.Licencia, Me.Nombre, Me.Version, Me.Conexion, Me.Servidor, Me.LicPc})
        Me.sbaPrincipal.ShowPanels = True
        Me.sbaPrincipal.Size = New System.Drawing.Size(1000, 22)
        Me.sbaPrincipal.TabIndex = 88
        '
        'Licencia
        '
        Me.Licencia.Icon = CType(resources.GetObject("Licencia.Icon"), System.Drawing.Icon)
        Me.Licencia.Name = "Licencia"
        Me.Licencia.ToolTipText = "Licencia autorizada"
        Me.Licencia.Width = 65
        '
        'Nombre
        '
        Me.Nombre.Name = "Nombre"
        Me.Nombre.ToolTipText = "Empresa autorizada"
        Me.Nombre.Width = 400
        '
        'Version
        '
        Me.Version.Name = "Version"
        Me.Version.ToolTipText = "Versión"
        Me.Version.Width = 80
        '
        'Conexion
        '
        Me.Conexion.Icon = CType(resources.GetObject("Conexion.Icon"), System.Drawing.Icon)
        Me.Conexion.Name = "Conexion"
        Me.Conexion.ToolTipText = "Conexión"
        Me.Conexion.Width = 80
        '
        'Servidor
        '
        Me.Servidor.Icon = CType(resources.GetObject("Servidor.Icon"), System.Drawing.Icon)
        Me.Servidor.Name = "Servidor"
        Me.Servidor.ToolTipText = "Servidor autorizado"
        Me.Servidor.Width = 315
        '
        'LicPc
        '
        Me.LicPc.Name = "LicPc"
        Me.LicPc.ToolTipText = "Licencia Pc autorizada"
        Me.LicPc.Width = 50
        '
        'lblSistAut
        '
        Me.lblSistAut.AutoSize = True
        Me.lblSistAut.ForeColor = System.Drawing.Color.Red
        Me.lblSistAut.Location = New System.Drawing.Point(165, 505)
        Me.lblSistAut.Name = "lblSistAut"
        Me.lblSistAut.Size = New System.Drawing.Size(106, 13)
        Me.lblSistAut.TabIndex = 89
        Me.lblSistAut.Text = "Sistemas autorizados"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.sierra6_2
        Me.PictureBox3.Location = New System.Drawing.Point(899, 501)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 137
        Me.PictureBox3.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(675, 505)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(178, 13)
        Me.Label25.TabIndex = 138
        Me.Label25.Text = "Autorizado sólo a clientes con póliza"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1000, 574)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.lblSistAut)
        Me.Controls.Add(Me.sbaPrincipal)
        Me.Controls.Add(Me.btnActTodo)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.tbaPrincipal)
        Me.Controls.Add(Me.PBar1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PicLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Actualizar Software Sierra Net"
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.Licencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Version, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Conexion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Servidor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LicPc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region


End Class
