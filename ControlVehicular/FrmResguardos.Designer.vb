Partial Class FrmResguardos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuResguardo As System.Windows.Forms.MainMenu
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNumEcon As System.Windows.Forms.TextBox
    Friend WithEvents mnuAsingar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuModificar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuQuitar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGuardar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCancelar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuImprimir As System.Windows.Forms.MenuItem
    Friend WithEvents mnuConsultar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSalir As System.Windows.Forms.MenuItem
    Friend WithEvents CmbEmpleado As System.Windows.Forms.ComboBox
    Friend WithEvents Linea1 As System.Windows.Forms.MenuItem
    Friend WithEvents Linea2 As System.Windows.Forms.MenuItem
    Friend WithEvents Linea3 As System.Windows.Forms.MenuItem
    Friend WithEvents lblMarca As System.Windows.Forms.Label
    Friend WithEvents lblModelo As System.Windows.Forms.Label
    Friend WithEvents lblClase As System.Windows.Forms.Label
    Friend WithEvents lblTipo As System.Windows.Forms.Label
    Friend WithEvents lblLinea As System.Windows.Forms.Label
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents lblCilindros As System.Windows.Forms.Label
    Friend WithEvents lblSerie As System.Windows.Forms.Label
    Friend WithEvents lblPlacas As System.Windows.Forms.Label
    Friend WithEvents lblPuertas As System.Windows.Forms.Label
    Friend WithEvents lblEdoFis As System.Windows.Forms.Label
    Friend WithEvents gpobVehiculo As System.Windows.Forms.GroupBox
    Friend WithEvents tctlResguardo As System.Windows.Forms.TabControl
    Friend WithEvents CmbMotor As System.Windows.Forms.ComboBox
    Friend WithEvents txtHerramientas As System.Windows.Forms.TextBox
    Friend WithEvents txtEquipado As System.Windows.Forms.TextBox
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents txtVestiduras As System.Windows.Forms.TextBox
    Friend WithEvents txtManija As System.Windows.Forms.TextBox
    Friend WithEvents txtCarrocerias As System.Windows.Forms.TextBox
    Friend WithEvents txtVidrios As System.Windows.Forms.TextBox
    Friend WithEvents CmbFrenos As System.Windows.Forms.ComboBox
    Friend WithEvents CmbSuspen As System.Windows.Forms.ComboBox
    Friend WithEvents CmbLlantas As System.Windows.Forms.ComboBox
    Friend WithEvents CmbElectrico As System.Windows.Forms.ComboBox
    Friend WithEvents CmbRines As System.Windows.Forms.ComboBox
    Friend WithEvents CmbAcumulador As System.Windows.Forms.ComboBox
    Friend WithEvents dtpFechaRes As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtRFC As System.Windows.Forms.TextBox
    Friend WithEvents txtPuesto As System.Windows.Forms.TextBox
    Friend WithEvents txtUbicacion As System.Windows.Forms.TextBox
    Friend WithEvents txtTitularUAA As System.Windows.Forms.TextBox
    Friend WithEvents txtTitularDep As System.Windows.Forms.TextBox
    Friend WithEvents lblUbicacion As System.Windows.Forms.Label
    Friend WithEvents txtkm As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents BtnBuscarAuto As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmResguardos))
        Me.gpobVehiculo = New System.Windows.Forms.GroupBox()
        Me.lblEdoFis = New System.Windows.Forms.Label()
        Me.lblPuertas = New System.Windows.Forms.Label()
        Me.lblPlacas = New System.Windows.Forms.Label()
        Me.lblSerie = New System.Windows.Forms.Label()
        Me.lblCilindros = New System.Windows.Forms.Label()
        Me.lblColor = New System.Windows.Forms.Label()
        Me.lblLinea = New System.Windows.Forms.Label()
        Me.lblTipo = New System.Windows.Forms.Label()
        Me.lblClase = New System.Windows.Forms.Label()
        Me.lblModelo = New System.Windows.Forms.Label()
        Me.lblMarca = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tctlResguardo = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dtpFechaRes = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTitularUAA = New System.Windows.Forms.TextBox()
        Me.txtTitularDep = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtRFC = New System.Windows.Forms.TextBox()
        Me.txtPuesto = New System.Windows.Forms.TextBox()
        Me.CmbEmpleado = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtUbicacion = New System.Windows.Forms.TextBox()
        Me.lblUbicacion = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtkm = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.CmbLlantas = New System.Windows.Forms.ComboBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.CmbFrenos = New System.Windows.Forms.ComboBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.CmbAcumulador = New System.Windows.Forms.ComboBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.CmbRines = New System.Windows.Forms.ComboBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.CmbElectrico = New System.Windows.Forms.ComboBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CmbSuspen = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CmbMotor = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtHerramientas = New System.Windows.Forms.TextBox()
        Me.txtEquipado = New System.Windows.Forms.TextBox()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.txtVestiduras = New System.Windows.Forms.TextBox()
        Me.txtManija = New System.Windows.Forms.TextBox()
        Me.txtCarrocerias = New System.Windows.Forms.TextBox()
        Me.txtVidrios = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MenuResguardo = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuAsingar = New System.Windows.Forms.MenuItem()
        Me.mnuModificar = New System.Windows.Forms.MenuItem()
        Me.mnuQuitar = New System.Windows.Forms.MenuItem()
        Me.mnuGuardar = New System.Windows.Forms.MenuItem()
        Me.mnuCancelar = New System.Windows.Forms.MenuItem()
        Me.Linea1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.mnuImprimir = New System.Windows.Forms.MenuItem()
        Me.Linea2 = New System.Windows.Forms.MenuItem()
        Me.mnuConsultar = New System.Windows.Forms.MenuItem()
        Me.Linea3 = New System.Windows.Forms.MenuItem()
        Me.mnuSalir = New System.Windows.Forms.MenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNumEcon = New System.Windows.Forms.TextBox()
        Me.BtnBuscarAuto = New System.Windows.Forms.Button()
        Me.gpobVehiculo.SuspendLayout()
        Me.tctlResguardo.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'gpobVehiculo
        '
        Me.gpobVehiculo.Controls.Add(Me.lblEdoFis)
        Me.gpobVehiculo.Controls.Add(Me.lblPuertas)
        Me.gpobVehiculo.Controls.Add(Me.lblPlacas)
        Me.gpobVehiculo.Controls.Add(Me.lblSerie)
        Me.gpobVehiculo.Controls.Add(Me.lblCilindros)
        Me.gpobVehiculo.Controls.Add(Me.lblColor)
        Me.gpobVehiculo.Controls.Add(Me.lblLinea)
        Me.gpobVehiculo.Controls.Add(Me.lblTipo)
        Me.gpobVehiculo.Controls.Add(Me.lblClase)
        Me.gpobVehiculo.Controls.Add(Me.lblModelo)
        Me.gpobVehiculo.Controls.Add(Me.lblMarca)
        Me.gpobVehiculo.Controls.Add(Me.Label29)
        Me.gpobVehiculo.Controls.Add(Me.Label27)
        Me.gpobVehiculo.Controls.Add(Me.Label26)
        Me.gpobVehiculo.Controls.Add(Me.Label25)
        Me.gpobVehiculo.Controls.Add(Me.Label24)
        Me.gpobVehiculo.Controls.Add(Me.Label23)
        Me.gpobVehiculo.Controls.Add(Me.Label22)
        Me.gpobVehiculo.Controls.Add(Me.Label21)
        Me.gpobVehiculo.Controls.Add(Me.Label20)
        Me.gpobVehiculo.Controls.Add(Me.Label19)
        Me.gpobVehiculo.Controls.Add(Me.Label18)
        Me.gpobVehiculo.Enabled = False
        Me.gpobVehiculo.Location = New System.Drawing.Point(3, 29)
        Me.gpobVehiculo.Name = "gpobVehiculo"
        Me.gpobVehiculo.Size = New System.Drawing.Size(629, 121)
        Me.gpobVehiculo.TabIndex = 0
        Me.gpobVehiculo.TabStop = False
        Me.gpobVehiculo.Text = "Datos del Vehículo"
        '
        'lblEdoFis
        '
        Me.lblEdoFis.Location = New System.Drawing.Point(548, 18)
        Me.lblEdoFis.Name = "lblEdoFis"
        Me.lblEdoFis.Size = New System.Drawing.Size(76, 16)
        Me.lblEdoFis.TabIndex = 26
        '
        'lblPuertas
        '
        Me.lblPuertas.Location = New System.Drawing.Point(340, 98)
        Me.lblPuertas.Name = "lblPuertas"
        Me.lblPuertas.Size = New System.Drawing.Size(136, 16)
        Me.lblPuertas.TabIndex = 25
        '
        'lblPlacas
        '
        Me.lblPlacas.Location = New System.Drawing.Point(340, 78)
        Me.lblPlacas.Name = "lblPlacas"
        Me.lblPlacas.Size = New System.Drawing.Size(136, 16)
        Me.lblPlacas.TabIndex = 24
        '
        'lblSerie
        '
        Me.lblSerie.Location = New System.Drawing.Point(340, 58)
        Me.lblSerie.Name = "lblSerie"
        Me.lblSerie.Size = New System.Drawing.Size(136, 16)
        Me.lblSerie.TabIndex = 23
        '
        'lblCilindros
        '
        Me.lblCilindros.Location = New System.Drawing.Point(340, 38)
        Me.lblCilindros.Name = "lblCilindros"
        Me.lblCilindros.Size = New System.Drawing.Size(136, 16)
        Me.lblCilindros.TabIndex = 22
        '
        'lblColor
        '
        Me.lblColor.Location = New System.Drawing.Point(340, 17)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(136, 16)
        Me.lblColor.TabIndex = 21
        '
        'lblLinea
        '
        Me.lblLinea.Location = New System.Drawing.Point(64, 98)
        Me.lblLinea.Name = "lblLinea"
        Me.lblLinea.Size = New System.Drawing.Size(192, 16)
        Me.lblLinea.TabIndex = 20
        '
        'lblTipo
        '
        Me.lblTipo.Location = New System.Drawing.Point(64, 78)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(192, 16)
        Me.lblTipo.TabIndex = 19
        '
        'lblClase
        '
        Me.lblClase.Location = New System.Drawing.Point(64, 58)
        Me.lblClase.Name = "lblClase"
        Me.lblClase.Size = New System.Drawing.Size(192, 16)
        Me.lblClase.TabIndex = 18
        '
        'lblModelo
        '
        Me.lblModelo.Location = New System.Drawing.Point(64, 38)
        Me.lblModelo.Name = "lblModelo"
        Me.lblModelo.Size = New System.Drawing.Size(192, 16)
        Me.lblModelo.TabIndex = 17
        '
        'lblMarca
        '
        Me.lblMarca.Location = New System.Drawing.Point(64, 17)
        Me.lblMarca.Name = "lblMarca"
        Me.lblMarca.Size = New System.Drawing.Size(192, 16)
        Me.lblMarca.TabIndex = 16
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(266, 98)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(70, 16)
        Me.Label29.TabIndex = 15
        Me.Label29.Text = "No. Puertas:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(265, 57)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 16)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "Serie:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(265, 77)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(43, 16)
        Me.Label26.TabIndex = 12
        Me.Label26.Text = "Placas:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(10, 58)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 16)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "Clase:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(9, 77)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(31, 16)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "Tipo:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(265, 17)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(36, 16)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "Color:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(9, 95)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 16)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "Linea:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(265, 37)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(69, 16)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "No. Cilindro:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(480, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 16)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "Edo. Fisico:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(9, 37)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(46, 16)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Modelo:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(9, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 16)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Marca:"
        '
        'tctlResguardo
        '
        Me.tctlResguardo.Alignment = System.Windows.Forms.TabAlignment.Right
        Me.tctlResguardo.Controls.Add(Me.TabPage1)
        Me.tctlResguardo.Controls.Add(Me.TabPage2)
        Me.tctlResguardo.Enabled = False
        Me.tctlResguardo.Location = New System.Drawing.Point(0, 158)
        Me.tctlResguardo.Multiline = True
        Me.tctlResguardo.Name = "tctlResguardo"
        Me.tctlResguardo.SelectedIndex = 0
        Me.tctlResguardo.Size = New System.Drawing.Size(632, 286)
        Me.tctlResguardo.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dtpFechaRes)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(605, 278)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Resguardo"
        '
        'dtpFechaRes
        '
        Me.dtpFechaRes.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaRes.Location = New System.Drawing.Point(488, 3)
        Me.dtpFechaRes.Name = "dtpFechaRes"
        Me.dtpFechaRes.Size = New System.Drawing.Size(112, 20)
        Me.dtpFechaRes.TabIndex = 23
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(376, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Fecha Resguardo :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtTitularUAA)
        Me.GroupBox3.Controls.Add(Me.txtTitularDep)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 169)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(592, 88)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Nombre de los Titulares"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 59)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 16)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Jefe UAA"
        '
        'txtTitularUAA
        '
        Me.txtTitularUAA.Location = New System.Drawing.Point(104, 56)
        Me.txtTitularUAA.Name = "txtTitularUAA"
        Me.txtTitularUAA.Size = New System.Drawing.Size(272, 20)
        Me.txtTitularUAA.TabIndex = 18
        Me.txtTitularUAA.Text = ""
        '
        'txtTitularDep
        '
        Me.txtTitularDep.Location = New System.Drawing.Point(104, 24)
        Me.txtTitularDep.Name = "txtTitularDep"
        Me.txtTitularDep.Size = New System.Drawing.Size(272, 20)
        Me.txtTitularDep.TabIndex = 17
        Me.txtTitularDep.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 16)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Titular Dep."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtRFC)
        Me.GroupBox2.Controls.Add(Me.txtPuesto)
        Me.GroupBox2.Controls.Add(Me.CmbEmpleado)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtUbicacion)
        Me.GroupBox2.Controls.Add(Me.lblUbicacion)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 31)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(592, 129)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Empleado"
        '
        'txtRFC
        '
        Me.txtRFC.Location = New System.Drawing.Point(280, 103)
        Me.txtRFC.Name = "txtRFC"
        Me.txtRFC.Size = New System.Drawing.Size(128, 20)
        Me.txtRFC.TabIndex = 26
        Me.txtRFC.Text = ""
        '
        'txtPuesto
        '
        Me.txtPuesto.Location = New System.Drawing.Point(8, 103)
        Me.txtPuesto.Name = "txtPuesto"
        Me.txtPuesto.Size = New System.Drawing.Size(256, 20)
        Me.txtPuesto.TabIndex = 25
        Me.txtPuesto.Text = ""
        '
        'CmbEmpleado
        '
        Me.CmbEmpleado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEmpleado.Location = New System.Drawing.Point(8, 40)
        Me.CmbEmpleado.Name = "CmbEmpleado"
        Me.CmbEmpleado.Size = New System.Drawing.Size(256, 21)
        Me.CmbEmpleado.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(282, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 16)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "RFC"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 16)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Puesto"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 16)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Nombre"
        '
        'txtUbicacion
        '
        Me.txtUbicacion.Location = New System.Drawing.Point(280, 40)
        Me.txtUbicacion.Multiline = True
        Me.txtUbicacion.Name = "txtUbicacion"
        Me.txtUbicacion.Size = New System.Drawing.Size(304, 40)
        Me.txtUbicacion.TabIndex = 17
        Me.txtUbicacion.Text = ""
        '
        'lblUbicacion
        '
        Me.lblUbicacion.AutoSize = True
        Me.lblUbicacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUbicacion.Location = New System.Drawing.Point(280, 24)
        Me.lblUbicacion.Name = "lblUbicacion"
        Me.lblUbicacion.Size = New System.Drawing.Size(56, 16)
        Me.lblUbicacion.TabIndex = 16
        Me.lblUbicacion.Text = "Ubicación"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtkm)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.GroupBox13)
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(605, 278)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Condiciones"
        '
        'txtkm
        '
        Me.txtkm.Location = New System.Drawing.Point(419, 251)
        Me.txtkm.MaxLength = 7
        Me.txtkm.Name = "txtkm"
        Me.txtkm.Size = New System.Drawing.Size(126, 20)
        Me.txtkm.TabIndex = 8
        Me.txtkm.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(432, 234)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "Kilometraje Actual"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.CmbLlantas)
        Me.GroupBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(418, 189)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(128, 42)
        Me.GroupBox13.TabIndex = 4
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Llantas"
        '
        'CmbLlantas
        '
        Me.CmbLlantas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLlantas.Items.AddRange(New Object() {"BUENO", "REGULAR", "MALO", ""})
        Me.CmbLlantas.Location = New System.Drawing.Point(6, 13)
        Me.CmbLlantas.Name = "CmbLlantas"
        Me.CmbLlantas.Size = New System.Drawing.Size(116, 21)
        Me.CmbLlantas.TabIndex = 36
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.CmbFrenos)
        Me.GroupBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(144, 188)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(128, 42)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Frenos"
        '
        'CmbFrenos
        '
        Me.CmbFrenos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFrenos.Items.AddRange(New Object() {"BUENO", "REGULAR", "MALO", ""})
        Me.CmbFrenos.Location = New System.Drawing.Point(6, 15)
        Me.CmbFrenos.Name = "CmbFrenos"
        Me.CmbFrenos.Size = New System.Drawing.Size(116, 21)
        Me.CmbFrenos.TabIndex = 36
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CmbAcumulador)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(280, 232)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(128, 42)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Acumulador"
        '
        'CmbAcumulador
        '
        Me.CmbAcumulador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAcumulador.Items.AddRange(New Object() {"BUENO", "REGULAR", "MALO", ""})
        Me.CmbAcumulador.Location = New System.Drawing.Point(6, 15)
        Me.CmbAcumulador.Name = "CmbAcumulador"
        Me.CmbAcumulador.Size = New System.Drawing.Size(116, 21)
        Me.CmbAcumulador.TabIndex = 36
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CmbRines)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(144, 232)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(128, 42)
        Me.GroupBox8.TabIndex = 6
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Rines"
        '
        'CmbRines
        '
        Me.CmbRines.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRines.Items.AddRange(New Object() {"BUENO", "REGULAR", "MALO", ""})
        Me.CmbRines.Location = New System.Drawing.Point(6, 15)
        Me.CmbRines.Name = "CmbRines"
        Me.CmbRines.Size = New System.Drawing.Size(116, 21)
        Me.CmbRines.TabIndex = 36
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.CmbElectrico)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(8, 231)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(128, 42)
        Me.GroupBox9.TabIndex = 5
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Sist. Elect."
        '
        'CmbElectrico
        '
        Me.CmbElectrico.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbElectrico.Items.AddRange(New Object() {"BUENO", "REGULAR", "MALO", ""})
        Me.CmbElectrico.Location = New System.Drawing.Point(6, 16)
        Me.CmbElectrico.Name = "CmbElectrico"
        Me.CmbElectrico.Size = New System.Drawing.Size(116, 21)
        Me.CmbElectrico.TabIndex = 36
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CmbSuspen)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(280, 188)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(128, 42)
        Me.GroupBox10.TabIndex = 3
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Susp. y Amort."
        '
        'CmbSuspen
        '
        Me.CmbSuspen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSuspen.Items.AddRange(New Object() {"BUENO", "REGULAR", "MALO", ""})
        Me.CmbSuspen.Location = New System.Drawing.Point(6, 16)
        Me.CmbSuspen.Name = "CmbSuspen"
        Me.CmbSuspen.Size = New System.Drawing.Size(116, 21)
        Me.CmbSuspen.TabIndex = 36
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CmbMotor)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(8, 188)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(128, 42)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Motor"
        '
        'CmbMotor
        '
        Me.CmbMotor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMotor.Items.AddRange(New Object() {"BUENO", "REGULAR", "MALO", ""})
        Me.CmbMotor.Location = New System.Drawing.Point(6, 15)
        Me.CmbMotor.Name = "CmbMotor"
        Me.CmbMotor.Size = New System.Drawing.Size(116, 21)
        Me.CmbMotor.TabIndex = 35
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.txtHerramientas)
        Me.GroupBox5.Controls.Add(Me.txtEquipado)
        Me.GroupBox5.Controls.Add(Me.txtObservaciones)
        Me.GroupBox5.Controls.Add(Me.txtVestiduras)
        Me.GroupBox5.Controls.Add(Me.txtManija)
        Me.GroupBox5.Controls.Add(Me.txtCarrocerias)
        Me.GroupBox5.Controls.Add(Me.txtVidrios)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 1)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(588, 185)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 16)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Herramientas"
        '
        'txtHerramientas
        '
        Me.txtHerramientas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHerramientas.Location = New System.Drawing.Point(8, 104)
        Me.txtHerramientas.Multiline = True
        Me.txtHerramientas.Name = "txtHerramientas"
        Me.txtHerramientas.Size = New System.Drawing.Size(280, 20)
        Me.txtHerramientas.TabIndex = 4
        Me.txtHerramientas.Text = ""
        '
        'txtEquipado
        '
        Me.txtEquipado.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEquipado.Location = New System.Drawing.Point(299, 104)
        Me.txtEquipado.Multiline = True
        Me.txtEquipado.Name = "txtEquipado"
        Me.txtEquipado.Size = New System.Drawing.Size(280, 22)
        Me.txtEquipado.TabIndex = 5
        Me.txtEquipado.Text = ""
        '
        'txtObservaciones
        '
        Me.txtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObservaciones.Location = New System.Drawing.Point(7, 142)
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(572, 36)
        Me.txtObservaciones.TabIndex = 6
        Me.txtObservaciones.Text = ""
        '
        'txtVestiduras
        '
        Me.txtVestiduras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVestiduras.Location = New System.Drawing.Point(299, 64)
        Me.txtVestiduras.MaxLength = 40
        Me.txtVestiduras.Name = "txtVestiduras"
        Me.txtVestiduras.Size = New System.Drawing.Size(280, 20)
        Me.txtVestiduras.TabIndex = 3
        Me.txtVestiduras.Text = ""
        '
        'txtManija
        '
        Me.txtManija.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtManija.Location = New System.Drawing.Point(8, 64)
        Me.txtManija.MaxLength = 40
        Me.txtManija.Name = "txtManija"
        Me.txtManija.Size = New System.Drawing.Size(280, 20)
        Me.txtManija.TabIndex = 2
        Me.txtManija.Text = ""
        '
        'txtCarrocerias
        '
        Me.txtCarrocerias.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCarrocerias.Location = New System.Drawing.Point(299, 24)
        Me.txtCarrocerias.MaxLength = 40
        Me.txtCarrocerias.Name = "txtCarrocerias"
        Me.txtCarrocerias.Size = New System.Drawing.Size(280, 20)
        Me.txtCarrocerias.TabIndex = 1
        Me.txtCarrocerias.Text = ""
        '
        'txtVidrios
        '
        Me.txtVidrios.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVidrios.Location = New System.Drawing.Point(8, 24)
        Me.txtVidrios.MaxLength = 40
        Me.txtVidrios.Name = "txtVidrios"
        Me.txtVidrios.Size = New System.Drawing.Size(280, 20)
        Me.txtVidrios.TabIndex = 0
        Me.txtVidrios.Text = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 16)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "Vidrios"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(299, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(79, 16)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Equipado con:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(299, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 16)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Carrocerias"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 16)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Manija y Perillas"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(299, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 16)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Vestiduras:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 128)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 16)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Observaciones"
        '
        'MenuResguardo
        '
        Me.MenuResguardo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAsingar, Me.mnuModificar, Me.mnuQuitar, Me.mnuGuardar, Me.mnuCancelar, Me.Linea1, Me.MenuItem2, Me.mnuImprimir, Me.Linea2, Me.mnuConsultar, Me.Linea3, Me.mnuSalir})
        Me.MenuItem1.Text = "Opciones"
        '
        'mnuAsingar
        '
        Me.mnuAsingar.Index = 0
        Me.mnuAsingar.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.mnuAsingar.Text = "Asignar Resguardo"
        '
        'mnuModificar
        '
        Me.mnuModificar.Index = 1
        Me.mnuModificar.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        Me.mnuModificar.Text = "Modificar Resguardo"
        '
        'mnuQuitar
        '
        Me.mnuQuitar.Index = 2
        Me.mnuQuitar.Shortcut = System.Windows.Forms.Shortcut.CtrlQ
        Me.mnuQuitar.Text = "Quitar Resguardo"
        '
        'mnuGuardar
        '
        Me.mnuGuardar.Index = 3
        Me.mnuGuardar.Text = "Procesar"
        Me.mnuGuardar.Visible = False
        '
        'mnuCancelar
        '
        Me.mnuCancelar.Index = 4
        Me.mnuCancelar.Text = "Cancelar"
        Me.mnuCancelar.Visible = False
        '
        'Linea1
        '
        Me.Linea1.Index = 5
        Me.Linea1.Text = "-"
        Me.Linea1.Visible = False
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 6
        Me.MenuItem2.Text = "-"
        '
        'mnuImprimir
        '
        Me.mnuImprimir.Index = 7
        Me.mnuImprimir.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Me.mnuImprimir.Text = "Imprimir"
        '
        'Linea2
        '
        Me.Linea2.Index = 8
        Me.Linea2.Text = "-"
        Me.Linea2.Visible = False
        '
        'mnuConsultar
        '
        Me.mnuConsultar.Index = 9
        Me.mnuConsultar.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Me.mnuConsultar.Text = "Consultar"
        Me.mnuConsultar.Visible = False
        '
        'Linea3
        '
        Me.Linea3.Index = 10
        Me.Linea3.Text = "-"
        '
        'mnuSalir
        '
        Me.mnuSalir.Index = 11
        Me.mnuSalir.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.mnuSalir.Text = "Salir"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "No. Económico :"
        '
        'txtNumEcon
        '
        Me.txtNumEcon.Enabled = False
        Me.txtNumEcon.Location = New System.Drawing.Point(104, 4)
        Me.txtNumEcon.Name = "txtNumEcon"
        Me.txtNumEcon.Size = New System.Drawing.Size(144, 20)
        Me.txtNumEcon.TabIndex = 4
        Me.txtNumEcon.Text = ""
        '
        'BtnBuscarAuto
        '
        Me.BtnBuscarAuto.Enabled = False
        Me.BtnBuscarAuto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscarAuto.Location = New System.Drawing.Point(252, 4)
        Me.BtnBuscarAuto.Name = "BtnBuscarAuto"
        Me.BtnBuscarAuto.Size = New System.Drawing.Size(22, 21)
        Me.BtnBuscarAuto.TabIndex = 39
        Me.BtnBuscarAuto.Text = "..."
        '
        'FrmResguardos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(636, 439)
        Me.Controls.Add(Me.BtnBuscarAuto)
        Me.Controls.Add(Me.txtNumEcon)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tctlResguardo)
        Me.Controls.Add(Me.gpobVehiculo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MenuResguardo
        Me.MinimizeBox = False
        Me.Name = "FrmResguardos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resguardos Vehículares"
        Me.gpobVehiculo.ResumeLayout(False)
        Me.tctlResguardo.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
