Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Me.PanelFondo = New System.Windows.Forms.Panel()
        Me.PanelTeclado = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.bt_8 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.bt_9 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.bt_6 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.bt_5 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.bt_4 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.bt_1 = New System.Windows.Forms.Button()
        Me.bt_2 = New System.Windows.Forms.Button()
        Me.bt_3 = New System.Windows.Forms.Button()
        Me.bt_7 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.bt_0 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.bt_ce = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Separacioninferior = New System.Windows.Forms.Panel()
        Me.BotonAyuda1 = New BotonAyuda.BotonAyuda()
        Me.bt_eliminardatosprueba = New System.Windows.Forms.Button()
        Me.bt_cancelar = New System.Windows.Forms.Button()
        Me.bt_aceptar = New System.Windows.Forms.Button()
        Me.bt_salir = New System.Windows.Forms.Button()
        Me.SeparacionSuperior = New System.Windows.Forms.Panel()
        Me.LineaHorizontal1 = New LineaHorizontal.LineaHorizontal()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Bandera = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Lb_color9 = New System.Windows.Forms.Label()
        Me.txt_color9 = New System.Windows.Forms.TextBox()
        Me.lb_color_actual = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Lb_color8 = New System.Windows.Forms.Label()
        Me.txt_color1 = New System.Windows.Forms.TextBox()
        Me.Lb_color7 = New System.Windows.Forms.Label()
        Me.txt_color3 = New System.Windows.Forms.TextBox()
        Me.Lb_color2 = New System.Windows.Forms.Label()
        Me.txt_color5 = New System.Windows.Forms.TextBox()
        Me.Lb_color3 = New System.Windows.Forms.Label()
        Me.txt_color7 = New System.Windows.Forms.TextBox()
        Me.Lb_color4 = New System.Windows.Forms.Label()
        Me.txt_color4 = New System.Windows.Forms.TextBox()
        Me.Lb_color6 = New System.Windows.Forms.Label()
        Me.txt_color6 = New System.Windows.Forms.TextBox()
        Me.txt_color8 = New System.Windows.Forms.TextBox()
        Me.Lb_color5 = New System.Windows.Forms.Label()
        Me.txt_color2 = New System.Windows.Forms.TextBox()
        Me.Lb_color1 = New System.Windows.Forms.Label()
        Me.lblDatosFactura = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkVeriFactu = New System.Windows.Forms.CheckBox()
        Me.LocucionVozMini1 = New LocucionVoz.LocucionVozMini()
        Me.chkFacturasRect = New System.Windows.Forms.CheckBox()
        Me.chkTicketBai = New System.Windows.Forms.CheckBox()
        Me.lblUltBoleta = New System.Windows.Forms.Label()
        Me.txtBoletaInicial = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkDobleNumeracion = New System.Windows.Forms.CheckBox()
        Me.lb_ultimonumero = New System.Windows.Forms.Label()
        Me.txtNumFacInicial = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LocucionVozMini2 = New LocucionVoz.LocucionVozMini()
        Me.Check_A5 = New System.Windows.Forms.CheckBox()
        Me.Check_10 = New System.Windows.Forms.CheckBox()
        Me.Check_A4 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LocucionVozMini3 = New LocucionVoz.LocucionVozMini()
        Me.btnQuitarLogo = New System.Windows.Forms.Button()
        Me.pic_foto = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblDatosEmpresa = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txt_cp = New System.Windows.Forms.TextBox()
        Me.txt_nombre = New System.Windows.Forms.TextBox()
        Me.txt_mail = New System.Windows.Forms.TextBox()
        Me.txt_web = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lb_web = New System.Windows.Forms.Label()
        Me.lb_mail = New System.Windows.Forms.Label()
        Me.lb_nombre = New System.Windows.Forms.Label()
        Me.txt_telefono = New System.Windows.Forms.TextBox()
        Me.txt_pais = New System.Windows.Forms.TextBox()
        Me.txt_poblacion = New System.Windows.Forms.TextBox()
        Me.lb_nif = New System.Windows.Forms.Label()
        Me.lb_direccion = New System.Windows.Forms.Label()
        Me.lb_pais = New System.Windows.Forms.Label()
        Me.lb_poblacion = New System.Windows.Forms.Label()
        Me.txt_nif = New System.Windows.Forms.TextBox()
        Me.txt_direccion = New System.Windows.Forms.TextBox()
        Me.txt_provincia = New System.Windows.Forms.TextBox()
        Me.lb_provincia = New System.Windows.Forms.Label()
        Me.lb_cp = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rd_noincluidos = New System.Windows.Forms.RadioButton()
        Me.rd_incluidos = New System.Windows.Forms.RadioButton()
        Me.tmrIdiomas = New System.Windows.Forms.Timer(Me.components)
        Me.PanelFondo.SuspendLayout()
        Me.PanelTeclado.SuspendLayout()
        Me.Separacioninferior.SuspendLayout()
        Me.SeparacionSuperior.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.pic_foto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelFondo
        '
        Me.PanelFondo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.PanelFondo.Controls.Add(Me.PanelTeclado)
        Me.PanelFondo.Controls.Add(Me.Separacioninferior)
        Me.PanelFondo.Controls.Add(Me.SeparacionSuperior)
        Me.PanelFondo.Controls.Add(Me.Panel1)
        Me.PanelFondo.Controls.Add(Me.Panel2)
        Me.PanelFondo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.PanelFondo.Location = New System.Drawing.Point(0, 0)
        Me.PanelFondo.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelFondo.Name = "PanelFondo"
        Me.PanelFondo.Size = New System.Drawing.Size(1024, 768)
        Me.PanelFondo.TabIndex = 0
        '
        'PanelTeclado
        '
        Me.PanelTeclado.Controls.Add(Me.Button1)
        Me.PanelTeclado.Controls.Add(Me.bt_8)
        Me.PanelTeclado.Controls.Add(Me.Button24)
        Me.PanelTeclado.Controls.Add(Me.bt_9)
        Me.PanelTeclado.Controls.Add(Me.Button25)
        Me.PanelTeclado.Controls.Add(Me.bt_6)
        Me.PanelTeclado.Controls.Add(Me.Button26)
        Me.PanelTeclado.Controls.Add(Me.bt_5)
        Me.PanelTeclado.Controls.Add(Me.Button27)
        Me.PanelTeclado.Controls.Add(Me.bt_4)
        Me.PanelTeclado.Controls.Add(Me.Button28)
        Me.PanelTeclado.Controls.Add(Me.bt_1)
        Me.PanelTeclado.Controls.Add(Me.bt_2)
        Me.PanelTeclado.Controls.Add(Me.bt_3)
        Me.PanelTeclado.Controls.Add(Me.bt_7)
        Me.PanelTeclado.Controls.Add(Me.Button32)
        Me.PanelTeclado.Controls.Add(Me.bt_0)
        Me.PanelTeclado.Controls.Add(Me.Button33)
        Me.PanelTeclado.Controls.Add(Me.bt_ce)
        Me.PanelTeclado.Controls.Add(Me.Button11)
        Me.PanelTeclado.Controls.Add(Me.Button13)
        Me.PanelTeclado.Controls.Add(Me.Button10)
        Me.PanelTeclado.Controls.Add(Me.Button14)
        Me.PanelTeclado.Controls.Add(Me.Button9)
        Me.PanelTeclado.Controls.Add(Me.Button15)
        Me.PanelTeclado.Controls.Add(Me.Button16)
        Me.PanelTeclado.Controls.Add(Me.Button17)
        Me.PanelTeclado.Controls.Add(Me.Button5)
        Me.PanelTeclado.Controls.Add(Me.Button2)
        Me.PanelTeclado.Controls.Add(Me.Button21)
        Me.PanelTeclado.Controls.Add(Me.Button22)
        Me.PanelTeclado.Controls.Add(Me.Button34)
        Me.PanelTeclado.Controls.Add(Me.Button35)
        Me.PanelTeclado.Controls.Add(Me.Button36)
        Me.PanelTeclado.Controls.Add(Me.Button23)
        Me.PanelTeclado.Controls.Add(Me.Button29)
        Me.PanelTeclado.Controls.Add(Me.Button30)
        Me.PanelTeclado.Controls.Add(Me.Button31)
        Me.PanelTeclado.Controls.Add(Me.Button12)
        Me.PanelTeclado.Controls.Add(Me.Button8)
        Me.PanelTeclado.Controls.Add(Me.Button7)
        Me.PanelTeclado.Controls.Add(Me.Button6)
        Me.PanelTeclado.Controls.Add(Me.Button18)
        Me.PanelTeclado.Controls.Add(Me.Button19)
        Me.PanelTeclado.Controls.Add(Me.Button20)
        Me.PanelTeclado.Location = New System.Drawing.Point(3, 476)
        Me.PanelTeclado.Name = "PanelTeclado"
        Me.PanelTeclado.Size = New System.Drawing.Size(1003, 181)
        Me.PanelTeclado.TabIndex = 362
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button1.Location = New System.Drawing.Point(940, 60)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 60)
        Me.Button1.TabIndex = 307
        Me.Button1.Tag = "*"
        Me.Button1.Text = "*"
        Me.Button1.UseVisualStyleBackColor = true
        '
        'bt_8
        '
        Me.bt_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_8.Image = CType(resources.GetObject("bt_8.Image"),System.Drawing.Image)
        Me.bt_8.Location = New System.Drawing.Point(822, 1)
        Me.bt_8.Name = "bt_8"
        Me.bt_8.Size = New System.Drawing.Size(60, 60)
        Me.bt_8.TabIndex = 263
        Me.bt_8.Tag = "8"
        Me.bt_8.UseVisualStyleBackColor = true
        '
        'Button24
        '
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button24.Location = New System.Drawing.Point(203, 119)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(60, 60)
        Me.Button24.TabIndex = 305
        Me.Button24.Tag = "6"
        Me.Button24.Text = "6"
        Me.Button24.UseVisualStyleBackColor = true
        '
        'bt_9
        '
        Me.bt_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_9.Image = CType(resources.GetObject("bt_9.Image"),System.Drawing.Image)
        Me.bt_9.Location = New System.Drawing.Point(881, 1)
        Me.bt_9.Name = "bt_9"
        Me.bt_9.Size = New System.Drawing.Size(60, 60)
        Me.bt_9.TabIndex = 264
        Me.bt_9.Tag = "9"
        Me.bt_9.UseVisualStyleBackColor = true
        '
        'Button25
        '
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button25.Location = New System.Drawing.Point(22, 1)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(60, 60)
        Me.Button25.TabIndex = 304
        Me.Button25.Tag = "5"
        Me.Button25.Text = "5"
        Me.Button25.UseVisualStyleBackColor = true
        '
        'bt_6
        '
        Me.bt_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_6.Image = CType(resources.GetObject("bt_6.Image"),System.Drawing.Image)
        Me.bt_6.Location = New System.Drawing.Point(881, 60)
        Me.bt_6.Name = "bt_6"
        Me.bt_6.Size = New System.Drawing.Size(60, 60)
        Me.bt_6.TabIndex = 265
        Me.bt_6.Tag = "6"
        Me.bt_6.UseVisualStyleBackColor = true
        '
        'Button26
        '
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button26.Location = New System.Drawing.Point(144, 119)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(60, 60)
        Me.Button26.TabIndex = 303
        Me.Button26.Tag = "7"
        Me.Button26.Text = "7"
        Me.Button26.UseVisualStyleBackColor = true
        '
        'bt_5
        '
        Me.bt_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_5.Image = CType(resources.GetObject("bt_5.Image"),System.Drawing.Image)
        Me.bt_5.Location = New System.Drawing.Point(822, 60)
        Me.bt_5.Name = "bt_5"
        Me.bt_5.Size = New System.Drawing.Size(60, 60)
        Me.bt_5.TabIndex = 266
        Me.bt_5.Tag = "5"
        Me.bt_5.UseVisualStyleBackColor = true
        '
        'Button27
        '
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button27.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button27.Location = New System.Drawing.Point(85, 119)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(60, 60)
        Me.Button27.TabIndex = 302
        Me.Button27.Tag = "8"
        Me.Button27.Text = "8"
        Me.Button27.UseVisualStyleBackColor = true
        '
        'bt_4
        '
        Me.bt_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_4.Image = CType(resources.GetObject("bt_4.Image"),System.Drawing.Image)
        Me.bt_4.Location = New System.Drawing.Point(763, 60)
        Me.bt_4.Name = "bt_4"
        Me.bt_4.Size = New System.Drawing.Size(60, 60)
        Me.bt_4.TabIndex = 267
        Me.bt_4.Tag = "4"
        Me.bt_4.UseVisualStyleBackColor = true
        '
        'Button28
        '
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button28.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button28.Location = New System.Drawing.Point(27, 119)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(60, 60)
        Me.Button28.TabIndex = 301
        Me.Button28.Tag = "9"
        Me.Button28.Text = "9"
        Me.Button28.UseVisualStyleBackColor = true
        '
        'bt_1
        '
        Me.bt_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_1.Image = CType(resources.GetObject("bt_1.Image"),System.Drawing.Image)
        Me.bt_1.Location = New System.Drawing.Point(763, 119)
        Me.bt_1.Name = "bt_1"
        Me.bt_1.Size = New System.Drawing.Size(60, 60)
        Me.bt_1.TabIndex = 268
        Me.bt_1.Tag = "1"
        Me.bt_1.UseVisualStyleBackColor = true
        '
        'bt_2
        '
        Me.bt_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_2.Image = CType(resources.GetObject("bt_2.Image"),System.Drawing.Image)
        Me.bt_2.Location = New System.Drawing.Point(822, 119)
        Me.bt_2.Name = "bt_2"
        Me.bt_2.Size = New System.Drawing.Size(60, 60)
        Me.bt_2.TabIndex = 269
        Me.bt_2.Tag = "2"
        Me.bt_2.UseVisualStyleBackColor = true
        '
        'bt_3
        '
        Me.bt_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_3.Image = CType(resources.GetObject("bt_3.Image"),System.Drawing.Image)
        Me.bt_3.Location = New System.Drawing.Point(881, 119)
        Me.bt_3.Name = "bt_3"
        Me.bt_3.Size = New System.Drawing.Size(60, 60)
        Me.bt_3.TabIndex = 270
        Me.bt_3.Tag = "3"
        Me.bt_3.UseVisualStyleBackColor = true
        '
        'bt_7
        '
        Me.bt_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_7.Image = CType(resources.GetObject("bt_7.Image"),System.Drawing.Image)
        Me.bt_7.Location = New System.Drawing.Point(763, 1)
        Me.bt_7.Name = "bt_7"
        Me.bt_7.Size = New System.Drawing.Size(60, 60)
        Me.bt_7.TabIndex = 271
        Me.bt_7.Tag = "7"
        Me.bt_7.UseVisualStyleBackColor = true
        '
        'Button32
        '
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button32.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button32.Location = New System.Drawing.Point(140, 1)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(60, 60)
        Me.Button32.TabIndex = 297
        Me.Button32.Tag = "4"
        Me.Button32.Text = "4"
        Me.Button32.UseVisualStyleBackColor = true
        '
        'bt_0
        '
        Me.bt_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_0.Image = CType(resources.GetObject("bt_0.Image"),System.Drawing.Image)
        Me.bt_0.Location = New System.Drawing.Point(940, 1)
        Me.bt_0.Name = "bt_0"
        Me.bt_0.Size = New System.Drawing.Size(60, 60)
        Me.bt_0.TabIndex = 272
        Me.bt_0.Tag = "0"
        Me.bt_0.UseVisualStyleBackColor = true
        '
        'Button33
        '
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button33.Location = New System.Drawing.Point(81, 1)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(60, 60)
        Me.Button33.TabIndex = 296
        Me.Button33.Tag = "3"
        Me.Button33.Text = "3"
        Me.Button33.UseVisualStyleBackColor = true
        '
        'bt_ce
        '
        Me.bt_ce.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_ce.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_ce.Location = New System.Drawing.Point(940, 119)
        Me.bt_ce.Name = "bt_ce"
        Me.bt_ce.Size = New System.Drawing.Size(60, 60)
        Me.bt_ce.TabIndex = 273
        Me.bt_ce.Tag = "RETROCESO"
        Me.bt_ce.Text = "BorrarCaracter"
        Me.bt_ce.UseVisualStyleBackColor = true
        '
        'Button11
        '
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button11.Location = New System.Drawing.Point(435, 1)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(60, 60)
        Me.Button11.TabIndex = 274
        Me.Button11.Tag = "A.Y"
        Me.Button11.Text = "A.Y"
        Me.Button11.UseVisualStyleBackColor = true
        '
        'Button13
        '
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button13.Location = New System.Drawing.Point(439, 119)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(132, 60)
        Me.Button13.TabIndex = 294
        Me.Button13.Tag = "BARRA"
        Me.Button13.Text = "ESPACIO"
        Me.Button13.UseVisualStyleBackColor = true
        '
        'Button10
        '
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button10.Location = New System.Drawing.Point(494, 1)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(60, 60)
        Me.Button10.TabIndex = 275
        Me.Button10.Tag = "Ñ"
        Me.Button10.Text = "Ñ"
        Me.Button10.UseVisualStyleBackColor = true
        '
        'Button14
        '
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button14.Location = New System.Drawing.Point(199, 1)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(60, 60)
        Me.Button14.TabIndex = 293
        Me.Button14.Tag = "2"
        Me.Button14.Text = "2"
        Me.Button14.UseVisualStyleBackColor = true
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button9.Location = New System.Drawing.Point(612, 1)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(141, 60)
        Me.Button9.TabIndex = 276
        Me.Button9.Tag = "SUPRIMIR"
        Me.Button9.Text = "SUPRIMIR"
        Me.Button9.UseVisualStyleBackColor = true
        '
        'Button15
        '
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button15.Location = New System.Drawing.Point(380, 119)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(60, 60)
        Me.Button15.TabIndex = 292
        Me.Button15.Tag = "0"
        Me.Button15.Text = "0"
        Me.Button15.UseVisualStyleBackColor = true
        '
        'Button16
        '
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button16.Location = New System.Drawing.Point(321, 119)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(60, 60)
        Me.Button16.TabIndex = 291
        Me.Button16.Tag = "="
        Me.Button16.Text = "="
        Me.Button16.UseVisualStyleBackColor = true
        '
        'Button17
        '
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button17.Location = New System.Drawing.Point(262, 119)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(60, 60)
        Me.Button17.TabIndex = 290
        Me.Button17.Tag = "+"
        Me.Button17.Text = "+"
        Me.Button17.UseVisualStyleBackColor = true
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button5.Location = New System.Drawing.Point(570, 119)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(60, 60)
        Me.Button5.TabIndex = 280
        Me.Button5.Tag = "-"
        Me.Button5.Text = "-"
        Me.Button5.UseVisualStyleBackColor = true
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button2.Location = New System.Drawing.Point(629, 119)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 60)
        Me.Button2.TabIndex = 281
        Me.Button2.Tag = "."
        Me.Button2.Text = "."
        Me.Button2.UseVisualStyleBackColor = true
        '
        'Button21
        '
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button21.Location = New System.Drawing.Point(376, 1)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(60, 60)
        Me.Button21.TabIndex = 282
        Me.Button21.Tag = " ─ "
        Me.Button21.Text = " ─ "
        Me.Button21.UseVisualStyleBackColor = true
        '
        'Button22
        '
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button22.Location = New System.Drawing.Point(317, 1)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(60, 60)
        Me.Button22.TabIndex = 286
        Me.Button22.Tag = "|"
        Me.Button22.Text = "|"
        Me.Button22.UseVisualStyleBackColor = true
        '
        'Button34
        '
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button34.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button34.Location = New System.Drawing.Point(688, 60)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(65, 119)
        Me.Button34.TabIndex = 283
        Me.Button34.Tag = "Intro"
        Me.Button34.Text = "Intro"
        Me.Button34.UseVisualStyleBackColor = true
        '
        'Button35
        '
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button35.Location = New System.Drawing.Point(258, 1)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(60, 60)
        Me.Button35.TabIndex = 285
        Me.Button35.Tag = "$"
        Me.Button35.Text = "$"
        Me.Button35.UseVisualStyleBackColor = true
        '
        'Button36
        '
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button36.Location = New System.Drawing.Point(553, 1)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(60, 60)
        Me.Button36.TabIndex = 284
        Me.Button36.Tag = "("
        Me.Button36.Text = "("
        Me.Button36.UseVisualStyleBackColor = true
        '
        'Button23
        '
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button23.Location = New System.Drawing.Point(216, 60)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(60, 60)
        Me.Button23.TabIndex = 306
        Me.Button23.Tag = "@"
        Me.Button23.Text = "@"
        Me.Button23.UseVisualStyleBackColor = true
        '
        'Button29
        '
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button29.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button29.Location = New System.Drawing.Point(39, 60)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(60, 60)
        Me.Button29.TabIndex = 300
        Me.Button29.Tag = "W"
        Me.Button29.Text = "W"
        Me.Button29.UseVisualStyleBackColor = true
        '
        'Button30
        '
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button30.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button30.Location = New System.Drawing.Point(98, 60)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(60, 60)
        Me.Button30.TabIndex = 299
        Me.Button30.Tag = "E"
        Me.Button30.Text = "E"
        Me.Button30.UseVisualStyleBackColor = true
        '
        'Button31
        '
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button31.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button31.Location = New System.Drawing.Point(157, 60)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(60, 60)
        Me.Button31.TabIndex = 298
        Me.Button31.Tag = "R"
        Me.Button31.Text = "R"
        Me.Button31.UseVisualStyleBackColor = true
        '
        'Button12
        '
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button12.Location = New System.Drawing.Point(452, 60)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(60, 60)
        Me.Button12.TabIndex = 295
        Me.Button12.Tag = "S"
        Me.Button12.Text = "S"
        Me.Button12.UseVisualStyleBackColor = true
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button8.Location = New System.Drawing.Point(570, 60)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(60, 60)
        Me.Button8.TabIndex = 277
        Me.Button8.Tag = "J"
        Me.Button8.Text = "J"
        Me.Button8.UseVisualStyleBackColor = true
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button7.Location = New System.Drawing.Point(511, 60)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(60, 60)
        Me.Button7.TabIndex = 278
        Me.Button7.Tag = "H"
        Me.Button7.Text = "H"
        Me.Button7.UseVisualStyleBackColor = true
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button6.Location = New System.Drawing.Point(629, 60)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(60, 60)
        Me.Button6.TabIndex = 279
        Me.Button6.Tag = "K"
        Me.Button6.Text = "K"
        Me.Button6.UseVisualStyleBackColor = true
        '
        'Button18
        '
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button18.Location = New System.Drawing.Point(275, 60)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(60, 60)
        Me.Button18.TabIndex = 289
        Me.Button18.Tag = "T"
        Me.Button18.Text = "T"
        Me.Button18.UseVisualStyleBackColor = true
        '
        'Button19
        '
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button19.Location = New System.Drawing.Point(334, 60)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(60, 60)
        Me.Button19.TabIndex = 288
        Me.Button19.Tag = "U"
        Me.Button19.Text = "U"
        Me.Button19.UseVisualStyleBackColor = true
        '
        'Button20
        '
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button20.Location = New System.Drawing.Point(393, 60)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(60, 60)
        Me.Button20.TabIndex = 287
        Me.Button20.Tag = "Y"
        Me.Button20.Text = "Y"
        Me.Button20.UseVisualStyleBackColor = true
        '
        'Separacioninferior
        '
        Me.Separacioninferior.BackColor = System.Drawing.Color.Transparent
        Me.Separacioninferior.Controls.Add(Me.BotonAyuda1)
        Me.Separacioninferior.Controls.Add(Me.bt_eliminardatosprueba)
        Me.Separacioninferior.Controls.Add(Me.bt_cancelar)
        Me.Separacioninferior.Controls.Add(Me.bt_aceptar)
        Me.Separacioninferior.Controls.Add(Me.bt_salir)
        Me.Separacioninferior.Location = New System.Drawing.Point(0, 658)
        Me.Separacioninferior.Name = "Separacioninferior"
        Me.Separacioninferior.Size = New System.Drawing.Size(1024, 70)
        Me.Separacioninferior.TabIndex = 1
        '
        'BotonAyuda1
        '
        Me.BotonAyuda1.Location = New System.Drawing.Point(14, 5)
        Me.BotonAyuda1.Margin = New System.Windows.Forms.Padding(4)
        Me.BotonAyuda1.Name = "BotonAyuda1"
        Me.BotonAyuda1.Size = New System.Drawing.Size(111, 60)
        Me.BotonAyuda1.TabIndex = 217
        Me.BotonAyuda1.WebAyuda = "Datos+de+la+empresa"
        '
        'bt_eliminardatosprueba
        '
        Me.bt_eliminardatosprueba.BackColor = System.Drawing.Color.NavajoWhite
        Me.bt_eliminardatosprueba.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_eliminardatosprueba.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt_eliminardatosprueba.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_eliminardatosprueba.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_eliminardatosprueba.ForeColor = System.Drawing.Color.Black
        Me.bt_eliminardatosprueba.Image = CType(resources.GetObject("bt_eliminardatosprueba.Image"),System.Drawing.Image)
        Me.bt_eliminardatosprueba.Location = New System.Drawing.Point(123, 5)
        Me.bt_eliminardatosprueba.Name = "bt_eliminardatosprueba"
        Me.bt_eliminardatosprueba.Size = New System.Drawing.Size(296, 60)
        Me.bt_eliminardatosprueba.TabIndex = 216
        Me.bt_eliminardatosprueba.Text = "Eliminar todos los datos del programa  "
        Me.bt_eliminardatosprueba.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_eliminardatosprueba.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_eliminardatosprueba.UseVisualStyleBackColor = false
        '
        'bt_cancelar
        '
        Me.bt_cancelar.BackColor = System.Drawing.Color.NavajoWhite
        Me.bt_cancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_cancelar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt_cancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_cancelar.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_cancelar.ForeColor = System.Drawing.Color.Black
        Me.bt_cancelar.Image = CType(resources.GetObject("bt_cancelar.Image"),System.Drawing.Image)
        Me.bt_cancelar.Location = New System.Drawing.Point(100, 5)
        Me.bt_cancelar.Name = "bt_cancelar"
        Me.bt_cancelar.Size = New System.Drawing.Size(400, 60)
        Me.bt_cancelar.TabIndex = 215
        Me.bt_cancelar.Text = "CANCELAR CAMBIOS"
        Me.bt_cancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_cancelar.UseVisualStyleBackColor = false
        Me.bt_cancelar.Visible = false
        '
        'bt_aceptar
        '
        Me.bt_aceptar.BackColor = System.Drawing.Color.NavajoWhite
        Me.bt_aceptar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_aceptar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt_aceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_aceptar.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_aceptar.ForeColor = System.Drawing.Color.Black
        Me.bt_aceptar.Image = CType(resources.GetObject("bt_aceptar.Image"),System.Drawing.Image)
        Me.bt_aceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_aceptar.Location = New System.Drawing.Point(420, 5)
        Me.bt_aceptar.Name = "bt_aceptar"
        Me.bt_aceptar.Size = New System.Drawing.Size(400, 60)
        Me.bt_aceptar.TabIndex = 214
        Me.bt_aceptar.Text = "ACEPTAR CAMBIOS"
        Me.bt_aceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_aceptar.UseVisualStyleBackColor = false
        Me.bt_aceptar.Visible = false
        '
        'bt_salir
        '
        Me.bt_salir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salir.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_salir.ForeColor = System.Drawing.Color.Black
        Me.bt_salir.Image = CType(resources.GetObject("bt_salir.Image"),System.Drawing.Image)
        Me.bt_salir.Location = New System.Drawing.Point(820, 5)
        Me.bt_salir.Name = "bt_salir"
        Me.bt_salir.Size = New System.Drawing.Size(176, 60)
        Me.bt_salir.TabIndex = 37
        Me.bt_salir.Text = "Salir"
        Me.bt_salir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salir.UseVisualStyleBackColor = false
        '
        'SeparacionSuperior
        '
        Me.SeparacionSuperior.BackColor = System.Drawing.Color.Transparent
        Me.SeparacionSuperior.Controls.Add(Me.LineaHorizontal1)
        Me.SeparacionSuperior.Controls.Add(Me.PictureBox4)
        Me.SeparacionSuperior.Controls.Add(Me.Label16)
        Me.SeparacionSuperior.Controls.Add(Me.Bandera)
        Me.SeparacionSuperior.Location = New System.Drawing.Point(0, 0)
        Me.SeparacionSuperior.Name = "SeparacionSuperior"
        Me.SeparacionSuperior.Size = New System.Drawing.Size(1024, 53)
        Me.SeparacionSuperior.TabIndex = 0
        '
        'LineaHorizontal1
        '
        Me.LineaHorizontal1.BackColor = System.Drawing.Color.Transparent
        Me.LineaHorizontal1.ColorLinea = System.Drawing.Color.WhiteSmoke
        Me.LineaHorizontal1.Location = New System.Drawing.Point(0, 52)
        Me.LineaHorizontal1.Margin = New System.Windows.Forms.Padding(4)
        Me.LineaHorizontal1.Name = "LineaHorizontal1"
        Me.LineaHorizontal1.Size = New System.Drawing.Size(1024, 1)
        Me.LineaHorizontal1.TabIndex = 27
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"),System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(5, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(53, 47)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 26
        Me.PictureBox4.TabStop = false
        Me.PictureBox4.Tag = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.Font = New System.Drawing.Font("Arial", 18!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(52, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(289, 29)
        Me.Label16.TabIndex = 25
        Me.Label16.Tag = ""
        Me.Label16.Text = "Datos de la empresa:"
        '
        'Bandera
        '
        Me.Bandera.Image = CType(resources.GetObject("Bandera.Image"),System.Drawing.Image)
        Me.Bandera.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Bandera.Location = New System.Drawing.Point(987, 3)
        Me.Bandera.Name = "Bandera"
        Me.Bandera.Size = New System.Drawing.Size(23, 18)
        Me.Bandera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Bandera.TabIndex = 20
        Me.Bandera.TabStop = false
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.lblDatosFactura)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Location = New System.Drawing.Point(501, 54)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(520, 405)
        Me.Panel1.TabIndex = 162
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Lb_color9)
        Me.GroupBox6.Controls.Add(Me.txt_color9)
        Me.GroupBox6.Controls.Add(Me.lb_color_actual)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.Lb_color8)
        Me.GroupBox6.Controls.Add(Me.txt_color1)
        Me.GroupBox6.Controls.Add(Me.Lb_color7)
        Me.GroupBox6.Controls.Add(Me.txt_color3)
        Me.GroupBox6.Controls.Add(Me.Lb_color2)
        Me.GroupBox6.Controls.Add(Me.txt_color5)
        Me.GroupBox6.Controls.Add(Me.Lb_color3)
        Me.GroupBox6.Controls.Add(Me.txt_color7)
        Me.GroupBox6.Controls.Add(Me.Lb_color4)
        Me.GroupBox6.Controls.Add(Me.txt_color4)
        Me.GroupBox6.Controls.Add(Me.Lb_color6)
        Me.GroupBox6.Controls.Add(Me.txt_color6)
        Me.GroupBox6.Controls.Add(Me.txt_color8)
        Me.GroupBox6.Controls.Add(Me.Lb_color5)
        Me.GroupBox6.Controls.Add(Me.txt_color2)
        Me.GroupBox6.Controls.Add(Me.Lb_color1)
        Me.GroupBox6.Location = New System.Drawing.Point(34, 242)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(266, 153)
        Me.GroupBox6.TabIndex = 137
        Me.GroupBox6.TabStop = false
        Me.GroupBox6.Text = "Color empresa"
        '
        'Lb_color9
        '
        Me.Lb_color9.AutoSize = true
        Me.Lb_color9.Font = New System.Drawing.Font("Arial", 9!)
        Me.Lb_color9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_color9.Location = New System.Drawing.Point(206, 90)
        Me.Lb_color9.Name = "Lb_color9"
        Me.Lb_color9.Size = New System.Drawing.Size(52, 14)
        Me.Lb_color9.TabIndex = 32
        Me.Lb_color9.Text = "Como + ˇ"
        '
        'txt_color9
        '
        Me.txt_color9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_color9.Location = New System.Drawing.Point(182, 88)
        Me.txt_color9.Name = "txt_color9"
        Me.txt_color9.Size = New System.Drawing.Size(20, 16)
        Me.txt_color9.TabIndex = 31
        '
        'lb_color_actual
        '
        Me.lb_color_actual.AutoSize = true
        Me.lb_color_actual.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lb_color_actual.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_color_actual.Location = New System.Drawing.Point(194, 0)
        Me.lb_color_actual.Name = "lb_color_actual"
        Me.lb_color_actual.Size = New System.Drawing.Size(66, 18)
        Me.lb_color_actual.TabIndex = 29
        Me.lb_color_actual.Text = "Como +"
        '
        'Label31
        '
        Me.Label31.AutoSize = true
        Me.Label31.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(9, 126)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(221, 12)
        Me.Label31.TabIndex = 30
        Me.Label31.Text = "CLICK sobre el nombre del color para modificarlo"
        Me.Label31.Visible = false
        '
        'Lb_color8
        '
        Me.Lb_color8.AutoSize = true
        Me.Lb_color8.Font = New System.Drawing.Font("Arial", 9!)
        Me.Lb_color8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_color8.Location = New System.Drawing.Point(120, 90)
        Me.Lb_color8.Name = "Lb_color8"
        Me.Lb_color8.Size = New System.Drawing.Size(52, 14)
        Me.Lb_color8.TabIndex = 23
        Me.Lb_color8.Text = "Como + ˇ"
        '
        'txt_color1
        '
        Me.txt_color1.BackColor = System.Drawing.Color.FromArgb(CType(CType(63,Byte),Integer), CType(CType(143,Byte),Integer), CType(CType(85,Byte),Integer))
        Me.txt_color1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_color1.Location = New System.Drawing.Point(11, 36)
        Me.txt_color1.Name = "txt_color1"
        Me.txt_color1.Size = New System.Drawing.Size(20, 16)
        Me.txt_color1.TabIndex = 12
        '
        'Lb_color7
        '
        Me.Lb_color7.AutoSize = true
        Me.Lb_color7.Font = New System.Drawing.Font("Arial", 9!)
        Me.Lb_color7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_color7.Location = New System.Drawing.Point(35, 91)
        Me.Lb_color7.Name = "Lb_color7"
        Me.Lb_color7.Size = New System.Drawing.Size(52, 14)
        Me.Lb_color7.TabIndex = 28
        Me.Lb_color7.Text = "Como + ˇ"
        '
        'txt_color3
        '
        Me.txt_color3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_color3.Location = New System.Drawing.Point(182, 36)
        Me.txt_color3.Name = "txt_color3"
        Me.txt_color3.Size = New System.Drawing.Size(20, 16)
        Me.txt_color3.TabIndex = 13
        '
        'Lb_color2
        '
        Me.Lb_color2.AutoSize = true
        Me.Lb_color2.Font = New System.Drawing.Font("Arial", 9!)
        Me.Lb_color2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_color2.Location = New System.Drawing.Point(120, 38)
        Me.Lb_color2.Name = "Lb_color2"
        Me.Lb_color2.Size = New System.Drawing.Size(52, 14)
        Me.Lb_color2.TabIndex = 27
        Me.Lb_color2.Text = "Como +"
        '
        'txt_color5
        '
        Me.txt_color5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_color5.Location = New System.Drawing.Point(93, 63)
        Me.txt_color5.Name = "txt_color5"
        Me.txt_color5.Size = New System.Drawing.Size(20, 16)
        Me.txt_color5.TabIndex = 14
        '
        'Lb_color3
        '
        Me.Lb_color3.AutoSize = true
        Me.Lb_color3.Font = New System.Drawing.Font("Arial", 9!)
        Me.Lb_color3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_color3.Location = New System.Drawing.Point(206, 38)
        Me.Lb_color3.Name = "Lb_color3"
        Me.Lb_color3.Size = New System.Drawing.Size(52, 14)
        Me.Lb_color3.TabIndex = 26
        Me.Lb_color3.Text = "Como + ˇ"
        '
        'txt_color7
        '
        Me.txt_color7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_color7.Location = New System.Drawing.Point(11, 89)
        Me.txt_color7.Name = "txt_color7"
        Me.txt_color7.Size = New System.Drawing.Size(20, 16)
        Me.txt_color7.TabIndex = 15
        '
        'Lb_color4
        '
        Me.Lb_color4.AutoSize = true
        Me.Lb_color4.Font = New System.Drawing.Font("Arial", 9!)
        Me.Lb_color4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_color4.Location = New System.Drawing.Point(35, 64)
        Me.Lb_color4.Name = "Lb_color4"
        Me.Lb_color4.Size = New System.Drawing.Size(52, 14)
        Me.Lb_color4.TabIndex = 25
        Me.Lb_color4.Text = "Como + ˇ"
        '
        'txt_color4
        '
        Me.txt_color4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_color4.Location = New System.Drawing.Point(11, 63)
        Me.txt_color4.Name = "txt_color4"
        Me.txt_color4.Size = New System.Drawing.Size(20, 16)
        Me.txt_color4.TabIndex = 16
        '
        'Lb_color6
        '
        Me.Lb_color6.AutoSize = true
        Me.Lb_color6.Font = New System.Drawing.Font("Arial", 9!)
        Me.Lb_color6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_color6.Location = New System.Drawing.Point(205, 63)
        Me.Lb_color6.Name = "Lb_color6"
        Me.Lb_color6.Size = New System.Drawing.Size(52, 14)
        Me.Lb_color6.TabIndex = 24
        Me.Lb_color6.Text = "Como + ˇ"
        '
        'txt_color6
        '
        Me.txt_color6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_color6.Location = New System.Drawing.Point(182, 63)
        Me.txt_color6.Name = "txt_color6"
        Me.txt_color6.Size = New System.Drawing.Size(20, 16)
        Me.txt_color6.TabIndex = 17
        '
        'txt_color8
        '
        Me.txt_color8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_color8.Location = New System.Drawing.Point(93, 89)
        Me.txt_color8.Name = "txt_color8"
        Me.txt_color8.Size = New System.Drawing.Size(20, 16)
        Me.txt_color8.TabIndex = 18
        '
        'Lb_color5
        '
        Me.Lb_color5.AutoSize = true
        Me.Lb_color5.Font = New System.Drawing.Font("Arial", 9!)
        Me.Lb_color5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_color5.Location = New System.Drawing.Point(119, 65)
        Me.Lb_color5.Name = "Lb_color5"
        Me.Lb_color5.Size = New System.Drawing.Size(52, 14)
        Me.Lb_color5.TabIndex = 22
        Me.Lb_color5.Text = "Como + ˇ"
        '
        'txt_color2
        '
        Me.txt_color2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_color2.Location = New System.Drawing.Point(93, 36)
        Me.txt_color2.Name = "txt_color2"
        Me.txt_color2.Size = New System.Drawing.Size(20, 16)
        Me.txt_color2.TabIndex = 20
        '
        'Lb_color1
        '
        Me.Lb_color1.AutoSize = true
        Me.Lb_color1.Font = New System.Drawing.Font("Arial", 9!)
        Me.Lb_color1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_color1.Location = New System.Drawing.Point(35, 38)
        Me.Lb_color1.Name = "Lb_color1"
        Me.Lb_color1.Size = New System.Drawing.Size(52, 14)
        Me.Lb_color1.TabIndex = 21
        Me.Lb_color1.Text = "Como + ˇ"
        '
        'lblDatosFactura
        '
        Me.lblDatosFactura.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblDatosFactura.Location = New System.Drawing.Point(47, 4)
        Me.lblDatosFactura.Name = "lblDatosFactura"
        Me.lblDatosFactura.Size = New System.Drawing.Size(417, 25)
        Me.lblDatosFactura.TabIndex = 132
        Me.lblDatosFactura.Text = "Datos de  facturación"
        Me.lblDatosFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkVeriFactu)
        Me.GroupBox1.Controls.Add(Me.LocucionVozMini1)
        Me.GroupBox1.Controls.Add(Me.chkFacturasRect)
        Me.GroupBox1.Controls.Add(Me.chkTicketBai)
        Me.GroupBox1.Controls.Add(Me.lblUltBoleta)
        Me.GroupBox1.Controls.Add(Me.txtBoletaInicial)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.chkDobleNumeracion)
        Me.GroupBox1.Controls.Add(Me.lb_ultimonumero)
        Me.GroupBox1.Controls.Add(Me.txtNumFacInicial)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(34, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(461, 161)
        Me.GroupBox1.TabIndex = 133
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Facturación"
        '
        'chkVeriFactu
        '
        Me.chkVeriFactu.BackColor = System.Drawing.Color.White
        Me.chkVeriFactu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkVeriFactu.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.chkVeriFactu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkVeriFactu.Location = New System.Drawing.Point(18, 136)
        Me.chkVeriFactu.Name = "chkVeriFactu"
        Me.chkVeriFactu.Size = New System.Drawing.Size(426, 20)
        Me.chkVeriFactu.TabIndex = 156
        Me.chkVeriFactu.Tag = "1"
        Me.chkVeriFactu.Text = "CL-ID:642 Utilizar VERI*FACTU"
        Me.chkVeriFactu.UseVisualStyleBackColor = false
        '
        'LocucionVozMini1
        '
        Me.LocucionVozMini1.AudiosBotonAyuda = ""
        Me.LocucionVozMini1.AudiosNomPrograma = "Datos_de_la_empresa"
        Me.LocucionVozMini1.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini1.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini1.IdAudio = "lv_boleta_desglose"
        Me.LocucionVozMini1.Location = New System.Drawing.Point(4, 65)
        Me.LocucionVozMini1.Margin = New System.Windows.Forms.Padding(4)
        Me.LocucionVozMini1.Name = "LocucionVozMini1"
        Me.LocucionVozMini1.Size = New System.Drawing.Size(10, 10)
        Me.LocucionVozMini1.TabIndex = 155
        Me.LocucionVozMini1.Tag = ""
        '
        'chkFacturasRect
        '
        Me.chkFacturasRect.BackColor = System.Drawing.Color.White
        Me.chkFacturasRect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkFacturasRect.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.chkFacturasRect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkFacturasRect.Location = New System.Drawing.Point(63, 116)
        Me.chkFacturasRect.Name = "chkFacturasRect"
        Me.chkFacturasRect.Size = New System.Drawing.Size(426, 20)
        Me.chkFacturasRect.TabIndex = 154
        Me.chkFacturasRect.Tag = "1"
        Me.chkFacturasRect.Text = "CL:ID78 Clave Facturas Rectificativas"
        Me.chkFacturasRect.UseVisualStyleBackColor = false
        Me.chkFacturasRect.Visible = false
        '
        'chkTicketBai
        '
        Me.chkTicketBai.BackColor = System.Drawing.Color.White
        Me.chkTicketBai.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkTicketBai.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.chkTicketBai.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkTicketBai.Location = New System.Drawing.Point(18, 115)
        Me.chkTicketBai.Name = "chkTicketBai"
        Me.chkTicketBai.Size = New System.Drawing.Size(426, 20)
        Me.chkTicketBai.TabIndex = 153
        Me.chkTicketBai.Tag = "1"
        Me.chkTicketBai.Text = "CL-ID650 Utilizar TicketBai en Facturas"
        Me.chkTicketBai.UseVisualStyleBackColor = false
        Me.chkTicketBai.Visible = false
        '
        'lblUltBoleta
        '
        Me.lblUltBoleta.BackColor = System.Drawing.Color.Transparent
        Me.lblUltBoleta.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblUltBoleta.ForeColor = System.Drawing.Color.Black
        Me.lblUltBoleta.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUltBoleta.Location = New System.Drawing.Point(240, 91)
        Me.lblUltBoleta.Name = "lblUltBoleta"
        Me.lblUltBoleta.Size = New System.Drawing.Size(201, 19)
        Me.lblUltBoleta.TabIndex = 151
        Me.lblUltBoleta.Text = "[Sin número]"
        '
        'txtBoletaInicial
        '
        Me.txtBoletaInicial.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.txtBoletaInicial.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBoletaInicial.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtBoletaInicial.ForeColor = System.Drawing.Color.Black
        Me.txtBoletaInicial.Location = New System.Drawing.Point(125, 91)
        Me.txtBoletaInicial.Name = "txtBoletaInicial"
        Me.txtBoletaInicial.Size = New System.Drawing.Size(71, 19)
        Me.txtBoletaInicial.TabIndex = 152
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(13, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 19)
        Me.Label4.TabIndex = 150
        Me.Label4.Text = "Boletas Simplificadas:"
        '
        'chkDobleNumeracion
        '
        Me.chkDobleNumeracion.AutoSize = true
        Me.chkDobleNumeracion.BackColor = System.Drawing.Color.Transparent
        Me.chkDobleNumeracion.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.chkDobleNumeracion.Location = New System.Drawing.Point(16, 28)
        Me.chkDobleNumeracion.Name = "chkDobleNumeracion"
        Me.chkDobleNumeracion.Size = New System.Drawing.Size(357, 20)
        Me.chkDobleNumeracion.TabIndex = 149
        Me.chkDobleNumeracion.Text = "Doble numeración (solo en programas de Restauración y Catering)"
        Me.chkDobleNumeracion.UseVisualStyleBackColor = false
        '
        'lb_ultimonumero
        '
        Me.lb_ultimonumero.BackColor = System.Drawing.Color.Transparent
        Me.lb_ultimonumero.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lb_ultimonumero.ForeColor = System.Drawing.Color.Black
        Me.lb_ultimonumero.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_ultimonumero.Location = New System.Drawing.Point(240, 63)
        Me.lb_ultimonumero.Name = "lb_ultimonumero"
        Me.lb_ultimonumero.Size = New System.Drawing.Size(201, 19)
        Me.lb_ultimonumero.TabIndex = 120
        Me.lb_ultimonumero.Text = "[Sin número]"
        '
        'txtNumFacInicial
        '
        Me.txtNumFacInicial.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.txtNumFacInicial.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNumFacInicial.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtNumFacInicial.ForeColor = System.Drawing.Color.Black
        Me.txtNumFacInicial.Location = New System.Drawing.Point(125, 63)
        Me.txtNumFacInicial.Name = "txtNumFacInicial"
        Me.txtNumFacInicial.Size = New System.Drawing.Size(71, 19)
        Me.txtNumFacInicial.TabIndex = 148
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(13, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 19)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Facturas simpl.:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LocucionVozMini2)
        Me.GroupBox3.Controls.Add(Me.Check_A5)
        Me.GroupBox3.Controls.Add(Me.Check_10)
        Me.GroupBox3.Controls.Add(Me.Check_A4)
        Me.GroupBox3.Location = New System.Drawing.Point(34, 192)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(461, 48)
        Me.GroupBox3.TabIndex = 135
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.Text = "Configuración impresora"
        '
        'LocucionVozMini2
        '
        Me.LocucionVozMini2.AudiosBotonAyuda = ""
        Me.LocucionVozMini2.AudiosNomPrograma = "Datos_de_la_empresa"
        Me.LocucionVozMini2.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini2.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini2.IdAudio = "lv_1_5"
        Me.LocucionVozMini2.Location = New System.Drawing.Point(3, 26)
        Me.LocucionVozMini2.Margin = New System.Windows.Forms.Padding(4)
        Me.LocucionVozMini2.Name = "LocucionVozMini2"
        Me.LocucionVozMini2.Size = New System.Drawing.Size(10, 10)
        Me.LocucionVozMini2.TabIndex = 130
        Me.LocucionVozMini2.Tag = ""
        '
        'Check_A5
        '
        Me.Check_A5.AutoSize = true
        Me.Check_A5.BackColor = System.Drawing.Color.Transparent
        Me.Check_A5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Check_A5.Location = New System.Drawing.Point(285, 22)
        Me.Check_A5.Name = "Check_A5"
        Me.Check_A5.Size = New System.Drawing.Size(141, 20)
        Me.Check_A5.TabIndex = 128
        Me.Check_A5.Text = "A5 (simplificado)"
        Me.Check_A5.UseVisualStyleBackColor = false
        '
        'Check_10
        '
        Me.Check_10.AutoSize = true
        Me.Check_10.BackColor = System.Drawing.Color.Transparent
        Me.Check_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Check_10.Location = New System.Drawing.Point(166, 22)
        Me.Check_10.Name = "Check_10"
        Me.Check_10.Size = New System.Drawing.Size(112, 20)
        Me.Check_10.TabIndex = 129
        Me.Check_10.Text = "10 (simplificado)"
        Me.Check_10.UseVisualStyleBackColor = false
        '
        'Check_A4
        '
        Me.Check_A4.AutoSize = true
        Me.Check_A4.BackColor = System.Drawing.Color.Transparent
        Me.Check_A4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Check_A4.Location = New System.Drawing.Point(18, 22)
        Me.Check_A4.Name = "Check_A4"
        Me.Check_A4.Size = New System.Drawing.Size(141, 20)
        Me.Check_A4.TabIndex = 127
        Me.Check_A4.Text = "A4 (completa) "
        Me.Check_A4.UseVisualStyleBackColor = false
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LocucionVozMini3)
        Me.GroupBox4.Controls.Add(Me.btnQuitarLogo)
        Me.GroupBox4.Controls.Add(Me.pic_foto)
        Me.GroupBox4.Location = New System.Drawing.Point(306, 242)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(189, 161)
        Me.GroupBox4.TabIndex = 136
        Me.GroupBox4.TabStop = false
        Me.GroupBox4.Text = "Logotipo"
        '
        'LocucionVozMini3
        '
        Me.LocucionVozMini3.AudiosBotonAyuda = ""
        Me.LocucionVozMini3.AudiosNomPrograma = "Datos_de_la_empresa"
        Me.LocucionVozMini3.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini3.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini3.IdAudio = "lv_opc_cambiar_logo"
        Me.LocucionVozMini3.Location = New System.Drawing.Point(2, 22)
        Me.LocucionVozMini3.Margin = New System.Windows.Forms.Padding(5)
        Me.LocucionVozMini3.Name = "LocucionVozMini3"
        Me.LocucionVozMini3.Size = New System.Drawing.Size(13, 12)
        Me.LocucionVozMini3.TabIndex = 158
        Me.LocucionVozMini3.Tag = ""
        '
        'btnQuitarLogo
        '
        Me.btnQuitarLogo.BackColor = System.Drawing.Color.NavajoWhite
        Me.btnQuitarLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQuitarLogo.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnQuitarLogo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQuitarLogo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnQuitarLogo.ForeColor = System.Drawing.Color.Black
        Me.btnQuitarLogo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnQuitarLogo.Location = New System.Drawing.Point(17, 128)
        Me.btnQuitarLogo.Name = "btnQuitarLogo"
        Me.btnQuitarLogo.Size = New System.Drawing.Size(155, 24)
        Me.btnQuitarLogo.TabIndex = 301
        Me.btnQuitarLogo.Text = "Quitar logo"
        Me.btnQuitarLogo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnQuitarLogo.UseVisualStyleBackColor = false
        '
        'pic_foto
        '
        Me.pic_foto.Image = CType(resources.GetObject("pic_foto.Image"),System.Drawing.Image)
        Me.pic_foto.Location = New System.Drawing.Point(17, 22)
        Me.pic_foto.Name = "pic_foto"
        Me.pic_foto.Size = New System.Drawing.Size(155, 100)
        Me.pic_foto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic_foto.TabIndex = 122
        Me.pic_foto.TabStop = false
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblDatosEmpresa)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Location = New System.Drawing.Point(0, 54)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(500, 405)
        Me.Panel2.TabIndex = 163
        '
        'lblDatosEmpresa
        '
        Me.lblDatosEmpresa.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblDatosEmpresa.Location = New System.Drawing.Point(30, 4)
        Me.lblDatosEmpresa.Name = "lblDatosEmpresa"
        Me.lblDatosEmpresa.Size = New System.Drawing.Size(428, 25)
        Me.lblDatosEmpresa.TabIndex = 116
        Me.lblDatosEmpresa.Text = "Datos de la empresa"
        Me.lblDatosEmpresa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txt_cp)
        Me.GroupBox5.Controls.Add(Me.txt_nombre)
        Me.GroupBox5.Controls.Add(Me.txt_mail)
        Me.GroupBox5.Controls.Add(Me.txt_web)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.lb_web)
        Me.GroupBox5.Controls.Add(Me.lb_mail)
        Me.GroupBox5.Controls.Add(Me.lb_nombre)
        Me.GroupBox5.Controls.Add(Me.txt_telefono)
        Me.GroupBox5.Controls.Add(Me.txt_pais)
        Me.GroupBox5.Controls.Add(Me.txt_poblacion)
        Me.GroupBox5.Controls.Add(Me.lb_nif)
        Me.GroupBox5.Controls.Add(Me.lb_direccion)
        Me.GroupBox5.Controls.Add(Me.lb_pais)
        Me.GroupBox5.Controls.Add(Me.lb_poblacion)
        Me.GroupBox5.Controls.Add(Me.txt_nif)
        Me.GroupBox5.Controls.Add(Me.txt_direccion)
        Me.GroupBox5.Controls.Add(Me.txt_provincia)
        Me.GroupBox5.Controls.Add(Me.lb_provincia)
        Me.GroupBox5.Controls.Add(Me.lb_cp)
        Me.GroupBox5.Location = New System.Drawing.Point(23, 34)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(455, 307)
        Me.GroupBox5.TabIndex = 158
        Me.GroupBox5.TabStop = false
        Me.GroupBox5.Text = "Datos de la empresa"
        '
        'txt_cp
        '
        Me.txt_cp.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.txt_cp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_cp.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_cp.ForeColor = System.Drawing.Color.Black
        Me.txt_cp.Location = New System.Drawing.Point(185, 196)
        Me.txt_cp.Name = "txt_cp"
        Me.txt_cp.Size = New System.Drawing.Size(250, 19)
        Me.txt_cp.TabIndex = 144
        '
        'txt_nombre
        '
        Me.txt_nombre.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.txt_nombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_nombre.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_nombre.ForeColor = System.Drawing.Color.Black
        Me.txt_nombre.Location = New System.Drawing.Point(185, 22)
        Me.txt_nombre.Name = "txt_nombre"
        Me.txt_nombre.Size = New System.Drawing.Size(250, 19)
        Me.txt_nombre.TabIndex = 138
        '
        'txt_mail
        '
        Me.txt_mail.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.txt_mail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_mail.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_mail.ForeColor = System.Drawing.Color.Black
        Me.txt_mail.Location = New System.Drawing.Point(185, 253)
        Me.txt_mail.Name = "txt_mail"
        Me.txt_mail.Size = New System.Drawing.Size(250, 19)
        Me.txt_mail.TabIndex = 146
        '
        'txt_web
        '
        Me.txt_web.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.txt_web.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_web.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_web.ForeColor = System.Drawing.Color.Black
        Me.txt_web.Location = New System.Drawing.Point(185, 283)
        Me.txt_web.Name = "txt_web"
        Me.txt_web.Size = New System.Drawing.Size(250, 19)
        Me.txt_web.TabIndex = 147
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(16, 228)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 14)
        Me.Label3.TabIndex = 149
        Me.Label3.Text = "Teléfono:"
        '
        'lb_web
        '
        Me.lb_web.AutoSize = true
        Me.lb_web.BackColor = System.Drawing.Color.Transparent
        Me.lb_web.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lb_web.ForeColor = System.Drawing.Color.Black
        Me.lb_web.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_web.Location = New System.Drawing.Point(16, 286)
        Me.lb_web.Name = "lb_web"
        Me.lb_web.Size = New System.Drawing.Size(82, 14)
        Me.lb_web.TabIndex = 157
        Me.lb_web.Text = "Página web:"
        '
        'lb_mail
        '
        Me.lb_mail.AutoSize = true
        Me.lb_mail.BackColor = System.Drawing.Color.Transparent
        Me.lb_mail.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lb_mail.ForeColor = System.Drawing.Color.Black
        Me.lb_mail.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_mail.Location = New System.Drawing.Point(16, 256)
        Me.lb_mail.Name = "lb_mail"
        Me.lb_mail.Size = New System.Drawing.Size(40, 14)
        Me.lb_mail.TabIndex = 148
        Me.lb_mail.Text = "Mail:"
        '
        'lb_nombre
        '
        Me.lb_nombre.BackColor = System.Drawing.Color.Transparent
        Me.lb_nombre.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lb_nombre.ForeColor = System.Drawing.Color.Black
        Me.lb_nombre.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_nombre.Location = New System.Drawing.Point(16, 25)
        Me.lb_nombre.Name = "lb_nombre"
        Me.lb_nombre.Size = New System.Drawing.Size(163, 19)
        Me.lb_nombre.TabIndex = 144
        Me.lb_nombre.Text = "Nombre y apellidos:"
        '
        'txt_telefono
        '
        Me.txt_telefono.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.txt_telefono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_telefono.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_telefono.ForeColor = System.Drawing.Color.Black
        Me.txt_telefono.Location = New System.Drawing.Point(185, 225)
        Me.txt_telefono.Name = "txt_telefono"
        Me.txt_telefono.Size = New System.Drawing.Size(250, 19)
        Me.txt_telefono.TabIndex = 145
        '
        'txt_pais
        '
        Me.txt_pais.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.txt_pais.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_pais.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_pais.ForeColor = System.Drawing.Color.Black
        Me.txt_pais.Location = New System.Drawing.Point(185, 166)
        Me.txt_pais.Name = "txt_pais"
        Me.txt_pais.Size = New System.Drawing.Size(250, 19)
        Me.txt_pais.TabIndex = 143
        '
        'txt_poblacion
        '
        Me.txt_poblacion.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.txt_poblacion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_poblacion.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_poblacion.ForeColor = System.Drawing.Color.Black
        Me.txt_poblacion.Location = New System.Drawing.Point(185, 109)
        Me.txt_poblacion.Name = "txt_poblacion"
        Me.txt_poblacion.Size = New System.Drawing.Size(250, 19)
        Me.txt_poblacion.TabIndex = 141
        '
        'lb_nif
        '
        Me.lb_nif.AutoSize = true
        Me.lb_nif.BackColor = System.Drawing.Color.Transparent
        Me.lb_nif.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lb_nif.ForeColor = System.Drawing.Color.Black
        Me.lb_nif.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_nif.Location = New System.Drawing.Point(16, 55)
        Me.lb_nif.Name = "lb_nif"
        Me.lb_nif.Size = New System.Drawing.Size(62, 13)
        Me.lb_nif.TabIndex = 145
        Me.lb_nif.Text = "NIF/CIF:"
        '
        'lb_direccion
        '
        Me.lb_direccion.AutoSize = true
        Me.lb_direccion.BackColor = System.Drawing.Color.Transparent
        Me.lb_direccion.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lb_direccion.ForeColor = System.Drawing.Color.Black
        Me.lb_direccion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_direccion.Location = New System.Drawing.Point(16, 83)
        Me.lb_direccion.Name = "lb_direccion"
        Me.lb_direccion.Size = New System.Drawing.Size(63, 14)
        Me.lb_direccion.TabIndex = 151
        Me.lb_direccion.Text = "Dirección:"
        '
        'lb_pais
        '
        Me.lb_pais.AutoSize = true
        Me.lb_pais.BackColor = System.Drawing.Color.Transparent
        Me.lb_pais.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lb_pais.ForeColor = System.Drawing.Color.Black
        Me.lb_pais.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_pais.Location = New System.Drawing.Point(16, 169)
        Me.lb_pais.Name = "lb_pais"
        Me.lb_pais.Size = New System.Drawing.Size(33, 14)
        Me.lb_pais.TabIndex = 155
        Me.lb_pais.Text = "País:"
        '
        'lb_poblacion
        '
        Me.lb_poblacion.AutoSize = true
        Me.lb_poblacion.BackColor = System.Drawing.Color.Transparent
        Me.lb_poblacion.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lb_poblacion.ForeColor = System.Drawing.Color.Black
        Me.lb_poblacion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_poblacion.Location = New System.Drawing.Point(16, 112)
        Me.lb_poblacion.Name = "lb_poblacion"
        Me.lb_poblacion.Size = New System.Drawing.Size(67, 14)
        Me.lb_poblacion.TabIndex = 147
        Me.lb_poblacion.Text = "Población:"
        '
        'txt_nif
        '
        Me.txt_nif.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.txt_nif.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_nif.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_nif.ForeColor = System.Drawing.Color.Black
        Me.txt_nif.Location = New System.Drawing.Point(185, 51)
        Me.txt_nif.Name = "txt_nif"
        Me.txt_nif.Size = New System.Drawing.Size(250, 19)
        Me.txt_nif.TabIndex = 139
        '
        'txt_direccion
        '
        Me.txt_direccion.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.txt_direccion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_direccion.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_direccion.ForeColor = System.Drawing.Color.Black
        Me.txt_direccion.Location = New System.Drawing.Point(185, 80)
        Me.txt_direccion.Name = "txt_direccion"
        Me.txt_direccion.Size = New System.Drawing.Size(250, 19)
        Me.txt_direccion.TabIndex = 140
        '
        'txt_provincia
        '
        Me.txt_provincia.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.txt_provincia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_provincia.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_provincia.ForeColor = System.Drawing.Color.Black
        Me.txt_provincia.Location = New System.Drawing.Point(185, 137)
        Me.txt_provincia.Name = "txt_provincia"
        Me.txt_provincia.Size = New System.Drawing.Size(250, 19)
        Me.txt_provincia.TabIndex = 142
        '
        'lb_provincia
        '
        Me.lb_provincia.AutoSize = true
        Me.lb_provincia.BackColor = System.Drawing.Color.Transparent
        Me.lb_provincia.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lb_provincia.ForeColor = System.Drawing.Color.Black
        Me.lb_provincia.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_provincia.Location = New System.Drawing.Point(16, 140)
        Me.lb_provincia.Name = "lb_provincia"
        Me.lb_provincia.Size = New System.Drawing.Size(63, 14)
        Me.lb_provincia.TabIndex = 153
        Me.lb_provincia.Text = "Provincia:"
        '
        'lb_cp
        '
        Me.lb_cp.AutoSize = true
        Me.lb_cp.BackColor = System.Drawing.Color.Transparent
        Me.lb_cp.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lb_cp.ForeColor = System.Drawing.Color.Black
        Me.lb_cp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_cp.Location = New System.Drawing.Point(16, 199)
        Me.lb_cp.Name = "lb_cp"
        Me.lb_cp.Size = New System.Drawing.Size(94, 14)
        Me.lb_cp.TabIndex = 146
        Me.lb_cp.Text = "Código postal:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rd_noincluidos)
        Me.GroupBox2.Controls.Add(Me.rd_incluidos)
        Me.GroupBox2.Location = New System.Drawing.Point(23, 343)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(455, 57)
        Me.GroupBox2.TabIndex = 134
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "Precios en BBDD"
        '
        'rd_noincluidos
        '
        Me.rd_noincluidos.AutoSize = true
        Me.rd_noincluidos.BackColor = System.Drawing.Color.Transparent
        Me.rd_noincluidos.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rd_noincluidos.Location = New System.Drawing.Point(274, 24)
        Me.rd_noincluidos.Name = "rd_noincluidos"
        Me.rd_noincluidos.Size = New System.Drawing.Size(102, 18)
        Me.rd_noincluidos.TabIndex = 125
        Me.rd_noincluidos.TabStop = true
        Me.rd_noincluidos.Text = "No incluidos IVA"
        Me.rd_noincluidos.UseVisualStyleBackColor = false
        '
        'rd_incluidos
        '
        Me.rd_incluidos.AutoSize = true
        Me.rd_incluidos.BackColor = System.Drawing.Color.Transparent
        Me.rd_incluidos.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rd_incluidos.Location = New System.Drawing.Point(117, 24)
        Me.rd_incluidos.Name = "rd_incluidos"
        Me.rd_incluidos.Size = New System.Drawing.Size(81, 18)
        Me.rd_incluidos.TabIndex = 124
        Me.rd_incluidos.TabStop = true
        Me.rd_incluidos.Text = "Incluidos IVA"
        Me.rd_incluidos.UseVisualStyleBackColor = false
        '
        'tmrIdiomas
        '
        Me.tmrIdiomas.Interval = 5000
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.PanelFondo)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "frmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Datos de la empresa"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelFondo.ResumeLayout(false)
        Me.PanelTeclado.ResumeLayout(false)
        Me.Separacioninferior.ResumeLayout(false)
        Me.SeparacionSuperior.ResumeLayout(false)
        Me.SeparacionSuperior.PerformLayout
        CType(Me.PictureBox4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Bandera,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel1.ResumeLayout(false)
        Me.GroupBox6.ResumeLayout(false)
        Me.GroupBox6.PerformLayout
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        Me.GroupBox4.ResumeLayout(false)
        CType(Me.pic_foto,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel2.ResumeLayout(false)
        Me.GroupBox5.ResumeLayout(false)
        Me.GroupBox5.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.ResumeLayout(false)

End Sub
End Class
