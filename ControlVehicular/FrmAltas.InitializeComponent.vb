Partial Public Class FrmAltas
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmAltas))
        Me.GpBoxCedulaAlta = New System.Windows.Forms.GroupBox()
        Me.DtFechaCedula = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtCedula = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtDependencia = New System.Windows.Forms.TextBox()
        Me.ChkTipoCedula = New System.Windows.Forms.CheckBox()
        Me.TabAltas = New System.Windows.Forms.TabControl()
        Me.TabVehiculo = New System.Windows.Forms.TabPage()
        Me.TxtObservaciones = New System.Windows.Forms.TextBox()
        Me.LblObservaciones = New System.Windows.Forms.Label()
        Me.GpBoxDatosVehiculos1 = New System.Windows.Forms.GroupBox()
        Me.TxtPlacas = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtMotor = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtColor = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtSerie = New System.Windows.Forms.TextBox()
        Me.GpBoxDatosVehiculo2 = New System.Windows.Forms.GroupBox()
        Me.CmbMunicipio = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmbNoPuertas = New System.Windows.Forms.ComboBox()
        Me.CmbModelo = New System.Windows.Forms.ComboBox()
        Me.CmbClase = New System.Windows.Forms.ComboBox()
        Me.CmbCapacidad = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CmbTipo = New System.Windows.Forms.ComboBox()
        Me.CmbLinea = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CmbMarca = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmbNoCilindros = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TabAdquisicion = New System.Windows.Forms.TabPage()
        Me.GpoPedido = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TxtRequisicion = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TxtPedido = New System.Windows.Forms.TextBox()
        Me.GpoFactura = New System.Windows.Forms.GroupBox()
        Me.DtFechaFactura = New System.Windows.Forms.DateTimePicker()
        Me.CmbProveedor = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxtImporte = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtFactura = New System.Windows.Forms.TextBox()
        Me.TabResguardo = New System.Windows.Forms.TabPage()
        Me.TabDetalleResguardo = New System.Windows.Forms.TabControl()
        Me.TabEmpleado = New System.Windows.Forms.TabPage()
        Me.DtFechaResguardo = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GpoTitulares = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtJefe = New System.Windows.Forms.TextBox()
        Me.TxtTitular = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GpoEmpleado = New System.Windows.Forms.GroupBox()
        Me.TxtRFC = New System.Windows.Forms.TextBox()
        Me.TxtPuesto = New System.Windows.Forms.TextBox()
        Me.CmbEmpleado = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TxtUbicacion = New System.Windows.Forms.TextBox()
        Me.LblArea = New System.Windows.Forms.Label()
        Me.TabCondiciones = New System.Windows.Forms.TabPage()
        Me.TxtKilometrajeInicial = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.GpoLlantas = New System.Windows.Forms.GroupBox()
        Me.RbLlantasM = New System.Windows.Forms.RadioButton()
        Me.RbLlantasR = New System.Windows.Forms.RadioButton()
        Me.RbLlantasB = New System.Windows.Forms.RadioButton()
        Me.GpoFrenos = New System.Windows.Forms.GroupBox()
        Me.RbFrenosM = New System.Windows.Forms.RadioButton()
        Me.RbFrenosR = New System.Windows.Forms.RadioButton()
        Me.RbFrenosB = New System.Windows.Forms.RadioButton()
        Me.GpoAcumulador = New System.Windows.Forms.GroupBox()
        Me.RbAcumuladorM = New System.Windows.Forms.RadioButton()
        Me.RbAcumuladorR = New System.Windows.Forms.RadioButton()
        Me.RbAcumuladorB = New System.Windows.Forms.RadioButton()
        Me.GpoRines = New System.Windows.Forms.GroupBox()
        Me.RbRinesM = New System.Windows.Forms.RadioButton()
        Me.RbRinesR = New System.Windows.Forms.RadioButton()
        Me.RbRinesB = New System.Windows.Forms.RadioButton()
        Me.GpoSistElec = New System.Windows.Forms.GroupBox()
        Me.RbSistElectM = New System.Windows.Forms.RadioButton()
        Me.RbSistElectR = New System.Windows.Forms.RadioButton()
        Me.RbSistElectB = New System.Windows.Forms.RadioButton()
        Me.GpoSuspAmort = New System.Windows.Forms.GroupBox()
        Me.RbSuspAmortM = New System.Windows.Forms.RadioButton()
        Me.RbSuspAmortR = New System.Windows.Forms.RadioButton()
        Me.RbSuspAmortB = New System.Windows.Forms.RadioButton()
        Me.GpoMotor = New System.Windows.Forms.GroupBox()
        Me.RbMotorM = New System.Windows.Forms.RadioButton()
        Me.RbMotorR = New System.Windows.Forms.RadioButton()
        Me.RbMotorB = New System.Windows.Forms.RadioButton()
        Me.GpoResguardo = New System.Windows.Forms.GroupBox()
        Me.TxtEquipadoCon = New System.Windows.Forms.TextBox()
        Me.TxtHerramientas = New System.Windows.Forms.TextBox()
        Me.TxtVestiduras = New System.Windows.Forms.TextBox()
        Me.TxtManijas = New System.Windows.Forms.TextBox()
        Me.TxtCarrocerias = New System.Windows.Forms.TextBox()
        Me.TxtVidrios = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.BtnAgregar = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtEconomico = New System.Windows.Forms.TextBox()
        Me.CmbClasificacion = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MnuAgregar = New System.Windows.Forms.MenuItem()
        Me.MnuGuardar = New System.Windows.Forms.MenuItem()
        Me.MnuCancelar = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MnuSalir = New System.Windows.Forms.MenuItem()
        Me.BtnAdelante = New System.Windows.Forms.Button()
        Me.BtnAtras = New System.Windows.Forms.Button()
        Me.LblNombreImagen = New System.Windows.Forms.Label()
        Me.GpBoxCedulaAlta.SuspendLayout()
        Me.TabAltas.SuspendLayout()
        Me.TabVehiculo.SuspendLayout()
        Me.GpBoxDatosVehiculos1.SuspendLayout()
        Me.GpBoxDatosVehiculo2.SuspendLayout()
        Me.TabAdquisicion.SuspendLayout()
        Me.GpoPedido.SuspendLayout()
        Me.GpoFactura.SuspendLayout()
        Me.TabResguardo.SuspendLayout()
        Me.TabDetalleResguardo.SuspendLayout()
        Me.TabEmpleado.SuspendLayout()
        Me.GpoTitulares.SuspendLayout()
        Me.GpoEmpleado.SuspendLayout()
        Me.TabCondiciones.SuspendLayout()
        Me.GpoLlantas.SuspendLayout()
        Me.GpoFrenos.SuspendLayout()
        Me.GpoAcumulador.SuspendLayout()
        Me.GpoRines.SuspendLayout()
        Me.GpoSistElec.SuspendLayout()
        Me.GpoSuspAmort.SuspendLayout()
        Me.GpoMotor.SuspendLayout()
        Me.GpoResguardo.SuspendLayout()
        Me.SuspendLayout()
        '
        'GpBoxCedulaAlta
        '
        Me.GpBoxCedulaAlta.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.GpBoxCedulaAlta.Controls.Add(Me.DtFechaCedula)
        Me.GpBoxCedulaAlta.Controls.Add(Me.Label4)
        Me.GpBoxCedulaAlta.Controls.Add(Me.Label3)
        Me.GpBoxCedulaAlta.Controls.Add(Me.TxtCedula)
        Me.GpBoxCedulaAlta.Controls.Add(Me.Label2)
        Me.GpBoxCedulaAlta.Controls.Add(Me.TxtDependencia)
        Me.GpBoxCedulaAlta.Controls.Add(Me.ChkTipoCedula)
        Me.GpBoxCedulaAlta.ForeColor = System.Drawing.Color.Black
        Me.GpBoxCedulaAlta.Location = New System.Drawing.Point(8, 8)
        Me.GpBoxCedulaAlta.Name = "GpBoxCedulaAlta"
        Me.GpBoxCedulaAlta.Size = New System.Drawing.Size(352, 112)
        Me.GpBoxCedulaAlta.TabIndex = 0
        Me.GpBoxCedulaAlta.TabStop = False
        Me.GpBoxCedulaAlta.Text = "Cédula de Alta"
        '
        'DtFechaCedula
        '
        Me.DtFechaCedula.Enabled = False
        Me.DtFechaCedula.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFechaCedula.Location = New System.Drawing.Point(232, 80)
        Me.DtFechaCedula.Name = "DtFechaCedula"
        Me.DtFechaCedula.Size = New System.Drawing.Size(96, 20)
        Me.DtFechaCedula.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "ID Cédula"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(224, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Fecha de Creación"
        '
        'TxtCedula
        '
        Me.TxtCedula.Location = New System.Drawing.Point(8, 80)
        Me.TxtCedula.MaxLength = 15
        Me.TxtCedula.Name = "TxtCedula"
        Me.TxtCedula.ReadOnly = True
        Me.TxtCedula.Size = New System.Drawing.Size(136, 20)
        Me.TxtCedula.TabIndex = 8
        Me.TxtCedula.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Dependencia"
        '
        'TxtDependencia
        '
        Me.TxtDependencia.Location = New System.Drawing.Point(8, 32)
        Me.TxtDependencia.Name = "TxtDependencia"
        Me.TxtDependencia.ReadOnly = True
        Me.TxtDependencia.Size = New System.Drawing.Size(320, 20)
        Me.TxtDependencia.TabIndex = 6
        Me.TxtDependencia.Text = ""
        '
        'ChkTipoCedula
        '
        Me.ChkTipoCedula.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkTipoCedula.Enabled = False
        Me.ChkTipoCedula.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTipoCedula.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkTipoCedula.Location = New System.Drawing.Point(128, 8)
        Me.ChkTipoCedula.Name = "ChkTipoCedula"
        Me.ChkTipoCedula.Size = New System.Drawing.Size(144, 24)
        Me.ChkTipoCedula.TabIndex = 7
        Me.ChkTipoCedula.Text = "Control Patrimonial"
        '
        'TabAltas
        '
        Me.TabAltas.Controls.Add(Me.TabVehiculo)
        Me.TabAltas.Controls.Add(Me.TabAdquisicion)
        Me.TabAltas.Controls.Add(Me.TabResguardo)
        Me.TabAltas.Location = New System.Drawing.Point(8, 176)
        Me.TabAltas.Name = "TabAltas"
        Me.TabAltas.SelectedIndex = 0
        Me.TabAltas.Size = New System.Drawing.Size(624, 320)
        Me.TabAltas.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabAltas.TabIndex = 2
        '
        'TabVehiculo
        '
        Me.TabVehiculo.Controls.Add(Me.TxtObservaciones)
        Me.TabVehiculo.Controls.Add(Me.LblObservaciones)
        Me.TabVehiculo.Controls.Add(Me.GpBoxDatosVehiculos1)
        Me.TabVehiculo.Controls.Add(Me.GpBoxDatosVehiculo2)
        Me.TabVehiculo.Controls.Add(Me.Label17)
        Me.TabVehiculo.Location = New System.Drawing.Point(4, 22)
        Me.TabVehiculo.Name = "TabVehiculo"
        Me.TabVehiculo.Size = New System.Drawing.Size(616, 294)
        Me.TabVehiculo.TabIndex = 0
        Me.TabVehiculo.Text = "Vehiculo"
        '
        'TxtObservaciones
        '
        Me.TxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtObservaciones.Location = New System.Drawing.Point(16, 248)
        Me.TxtObservaciones.Multiline = True
        Me.TxtObservaciones.Name = "TxtObservaciones"
        Me.TxtObservaciones.Size = New System.Drawing.Size(576, 32)
        Me.TxtObservaciones.TabIndex = 2
        Me.TxtObservaciones.Text = ""
        '
        'LblObservaciones
        '
        Me.LblObservaciones.AutoSize = True
        Me.LblObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObservaciones.Location = New System.Drawing.Point(16, 232)
        Me.LblObservaciones.Name = "LblObservaciones"
        Me.LblObservaciones.Size = New System.Drawing.Size(86, 16)
        Me.LblObservaciones.TabIndex = 38
        Me.LblObservaciones.Text = "Observaciones:"
        '
        'GpBoxDatosVehiculos1
        '
        Me.GpBoxDatosVehiculos1.Controls.Add(Me.TxtPlacas)
        Me.GpBoxDatosVehiculos1.Controls.Add(Me.Label8)
        Me.GpBoxDatosVehiculos1.Controls.Add(Me.Label12)
        Me.GpBoxDatosVehiculos1.Controls.Add(Me.TxtMotor)
        Me.GpBoxDatosVehiculos1.Controls.Add(Me.Label13)
        Me.GpBoxDatosVehiculos1.Controls.Add(Me.TxtColor)
        Me.GpBoxDatosVehiculos1.Controls.Add(Me.Label7)
        Me.GpBoxDatosVehiculos1.Controls.Add(Me.TxtSerie)
        Me.GpBoxDatosVehiculos1.Location = New System.Drawing.Point(8, 8)
        Me.GpBoxDatosVehiculos1.Name = "GpBoxDatosVehiculos1"
        Me.GpBoxDatosVehiculos1.Size = New System.Drawing.Size(192, 224)
        Me.GpBoxDatosVehiculos1.TabIndex = 0
        Me.GpBoxDatosVehiculos1.TabStop = False
        '
        'TxtPlacas
        '
        Me.TxtPlacas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPlacas.Location = New System.Drawing.Point(8, 184)
        Me.TxtPlacas.MaxLength = 10
        Me.TxtPlacas.Name = "TxtPlacas"
        Me.TxtPlacas.Size = New System.Drawing.Size(168, 20)
        Me.TxtPlacas.TabIndex = 3
        Me.TxtPlacas.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 168)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Placas"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 16)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "No. de Motor"
        '
        'TxtMotor
        '
        Me.TxtMotor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMotor.Location = New System.Drawing.Point(8, 88)
        Me.TxtMotor.MaxLength = 30
        Me.TxtMotor.Name = "TxtMotor"
        Me.TxtMotor.Size = New System.Drawing.Size(168, 20)
        Me.TxtMotor.TabIndex = 1
        Me.TxtMotor.Text = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 16)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Color"
        '
        'TxtColor
        '
        Me.TxtColor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtColor.Location = New System.Drawing.Point(8, 136)
        Me.TxtColor.MaxLength = 15
        Me.TxtColor.Name = "TxtColor"
        Me.TxtColor.Size = New System.Drawing.Size(168, 20)
        Me.TxtColor.TabIndex = 2
        Me.TxtColor.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "No. de Serie"
        '
        'TxtSerie
        '
        Me.TxtSerie.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSerie.Location = New System.Drawing.Point(8, 40)
        Me.TxtSerie.MaxLength = 30
        Me.TxtSerie.Name = "TxtSerie"
        Me.TxtSerie.Size = New System.Drawing.Size(168, 20)
        Me.TxtSerie.TabIndex = 0
        Me.TxtSerie.Text = ""
        '
        'GpBoxDatosVehiculo2
        '
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.CmbMunicipio)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.Label18)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.Label16)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.Label6)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.CmbNoPuertas)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.CmbModelo)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.CmbClase)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.CmbCapacidad)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.Label21)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.Label11)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.Label19)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.CmbTipo)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.CmbLinea)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.Label10)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.Label9)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.CmbMarca)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.Label5)
        Me.GpBoxDatosVehiculo2.Controls.Add(Me.CmbNoCilindros)
        Me.GpBoxDatosVehiculo2.Location = New System.Drawing.Point(216, 8)
        Me.GpBoxDatosVehiculo2.Name = "GpBoxDatosVehiculo2"
        Me.GpBoxDatosVehiculo2.Size = New System.Drawing.Size(384, 224)
        Me.GpBoxDatosVehiculo2.TabIndex = 1
        Me.GpBoxDatosVehiculo2.TabStop = False
        '
        'CmbMunicipio
        '
        Me.CmbMunicipio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMunicipio.Location = New System.Drawing.Point(16, 184)
        Me.CmbMunicipio.Name = "CmbMunicipio"
        Me.CmbMunicipio.Size = New System.Drawing.Size(256, 21)
        Me.CmbMunicipio.TabIndex = 7
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(16, 168)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(54, 16)
        Me.Label18.TabIndex = 48
        Me.Label18.Text = "Municipio"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(200, 120)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 16)
        Me.Label16.TabIndex = 47
        Me.Label16.Text = "No. Puertas"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(288, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 16)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "Modelo"
        '
        'CmbNoPuertas
        '
        Me.CmbNoPuertas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbNoPuertas.Location = New System.Drawing.Point(200, 136)
        Me.CmbNoPuertas.Name = "CmbNoPuertas"
        Me.CmbNoPuertas.Size = New System.Drawing.Size(72, 21)
        Me.CmbNoPuertas.TabIndex = 5
        '
        'CmbModelo
        '
        Me.CmbModelo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbModelo.Location = New System.Drawing.Point(288, 136)
        Me.CmbModelo.Name = "CmbModelo"
        Me.CmbModelo.Size = New System.Drawing.Size(80, 21)
        Me.CmbModelo.TabIndex = 6
        '
        'CmbClase
        '
        Me.CmbClase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbClase.Location = New System.Drawing.Point(200, 40)
        Me.CmbClase.Name = "CmbClase"
        Me.CmbClase.Size = New System.Drawing.Size(168, 21)
        Me.CmbClase.TabIndex = 1
        '
        'CmbCapacidad
        '
        Me.CmbCapacidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCapacidad.Location = New System.Drawing.Point(16, 136)
        Me.CmbCapacidad.Name = "CmbCapacidad"
        Me.CmbCapacidad.Size = New System.Drawing.Size(168, 21)
        Me.CmbCapacidad.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(16, 119)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 16)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "Capacidad"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 16)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Linea"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(200, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(27, 16)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "Tipo"
        '
        'CmbTipo
        '
        Me.CmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipo.Location = New System.Drawing.Point(200, 88)
        Me.CmbTipo.Name = "CmbTipo"
        Me.CmbTipo.Size = New System.Drawing.Size(168, 21)
        Me.CmbTipo.TabIndex = 3
        '
        'CmbLinea
        '
        Me.CmbLinea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLinea.Location = New System.Drawing.Point(16, 88)
        Me.CmbLinea.Name = "CmbLinea"
        Me.CmbLinea.Size = New System.Drawing.Size(168, 21)
        Me.CmbLinea.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(286, 168)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "No. Cilindros"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(200, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 16)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Clase"
        '
        'CmbMarca
        '
        Me.CmbMarca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMarca.Location = New System.Drawing.Point(16, 39)
        Me.CmbMarca.Name = "CmbMarca"
        Me.CmbMarca.Size = New System.Drawing.Size(168, 21)
        Me.CmbMarca.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Marca"
        '
        'CmbNoCilindros
        '
        Me.CmbNoCilindros.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbNoCilindros.Location = New System.Drawing.Point(288, 184)
        Me.CmbNoCilindros.Name = "CmbNoCilindros"
        Me.CmbNoCilindros.Size = New System.Drawing.Size(80, 21)
        Me.CmbNoCilindros.TabIndex = 8
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(104, 136)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(0, 16)
        Me.Label17.TabIndex = 30
        '
        'TabAdquisicion
        '
        Me.TabAdquisicion.Controls.Add(Me.GpoPedido)
        Me.TabAdquisicion.Controls.Add(Me.GpoFactura)
        Me.TabAdquisicion.Location = New System.Drawing.Point(4, 22)
        Me.TabAdquisicion.Name = "TabAdquisicion"
        Me.TabAdquisicion.Size = New System.Drawing.Size(616, 294)
        Me.TabAdquisicion.TabIndex = 1
        Me.TabAdquisicion.Text = "Adquisición"
        '
        'GpoPedido
        '
        Me.GpoPedido.Controls.Add(Me.Label29)
        Me.GpoPedido.Controls.Add(Me.TxtRequisicion)
        Me.GpoPedido.Controls.Add(Me.Label30)
        Me.GpoPedido.Controls.Add(Me.TxtPedido)
        Me.GpoPedido.Location = New System.Drawing.Point(344, 40)
        Me.GpoPedido.Name = "GpoPedido"
        Me.GpoPedido.Size = New System.Drawing.Size(232, 200)
        Me.GpoPedido.TabIndex = 1
        Me.GpoPedido.TabStop = False
        Me.GpoPedido.Text = "Pedido"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(40, 112)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(110, 16)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "Número Requisición"
        '
        'TxtRequisicion
        '
        Me.TxtRequisicion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRequisicion.Location = New System.Drawing.Point(40, 136)
        Me.TxtRequisicion.MaxLength = 20
        Me.TxtRequisicion.Name = "TxtRequisicion"
        Me.TxtRequisicion.Size = New System.Drawing.Size(176, 20)
        Me.TxtRequisicion.TabIndex = 1
        Me.TxtRequisicion.Text = ""
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(40, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(86, 16)
        Me.Label30.TabIndex = 8
        Me.Label30.Text = "Número Pedido"
        '
        'TxtPedido
        '
        Me.TxtPedido.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPedido.Location = New System.Drawing.Point(40, 48)
        Me.TxtPedido.MaxLength = 15
        Me.TxtPedido.Name = "TxtPedido"
        Me.TxtPedido.Size = New System.Drawing.Size(168, 20)
        Me.TxtPedido.TabIndex = 0
        Me.TxtPedido.Text = ""
        '
        'GpoFactura
        '
        Me.GpoFactura.Controls.Add(Me.DtFechaFactura)
        Me.GpoFactura.Controls.Add(Me.CmbProveedor)
        Me.GpoFactura.Controls.Add(Me.Label26)
        Me.GpoFactura.Controls.Add(Me.Label25)
        Me.GpoFactura.Controls.Add(Me.Label24)
        Me.GpoFactura.Controls.Add(Me.TxtImporte)
        Me.GpoFactura.Controls.Add(Me.Label20)
        Me.GpoFactura.Controls.Add(Me.TxtFactura)
        Me.GpoFactura.Location = New System.Drawing.Point(48, 40)
        Me.GpoFactura.Name = "GpoFactura"
        Me.GpoFactura.Size = New System.Drawing.Size(280, 200)
        Me.GpoFactura.TabIndex = 0
        Me.GpoFactura.TabStop = False
        Me.GpoFactura.Text = "Factura"
        '
        'DtFechaFactura
        '
        Me.DtFechaFactura.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFechaFactura.Location = New System.Drawing.Point(120, 104)
        Me.DtFechaFactura.Name = "DtFechaFactura"
        Me.DtFechaFactura.Size = New System.Drawing.Size(96, 20)
        Me.DtFechaFactura.TabIndex = 2
        '
        'CmbProveedor
        '
        Me.CmbProveedor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProveedor.Location = New System.Drawing.Point(16, 152)
        Me.CmbProveedor.Name = "CmbProveedor"
        Me.CmbProveedor.Size = New System.Drawing.Size(240, 21)
        Me.CmbProveedor.TabIndex = 3
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(64, 104)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(37, 16)
        Me.Label26.TabIndex = 14
        Me.Label26.Text = "Fecha"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(16, 136)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(58, 16)
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "Proveedor"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(48, 64)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(47, 16)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "Importe:"
        '
        'TxtImporte
        '
        Me.TxtImporte.Location = New System.Drawing.Point(120, 64)
        Me.TxtImporte.Name = "TxtImporte"
        Me.TxtImporte.Size = New System.Drawing.Size(136, 20)
        Me.TxtImporte.TabIndex = 1
        Me.TxtImporte.Text = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(92, 16)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "Número Factura:"
        '
        'TxtFactura
        '
        Me.TxtFactura.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFactura.Location = New System.Drawing.Point(120, 24)
        Me.TxtFactura.MaxLength = 50
        Me.TxtFactura.Name = "TxtFactura"
        Me.TxtFactura.Size = New System.Drawing.Size(136, 20)
        Me.TxtFactura.TabIndex = 0
        Me.TxtFactura.Text = ""
        '
        'TabResguardo
        '
        Me.TabResguardo.Controls.Add(Me.TabDetalleResguardo)
        Me.TabResguardo.Location = New System.Drawing.Point(4, 22)
        Me.TabResguardo.Name = "TabResguardo"
        Me.TabResguardo.Size = New System.Drawing.Size(616, 294)
        Me.TabResguardo.TabIndex = 2
        Me.TabResguardo.Text = "Resguardo"
        '
        'TabDetalleResguardo
        '
        Me.TabDetalleResguardo.Alignment = System.Windows.Forms.TabAlignment.Right
        Me.TabDetalleResguardo.Controls.Add(Me.TabEmpleado)
        Me.TabDetalleResguardo.Controls.Add(Me.TabCondiciones)
        Me.TabDetalleResguardo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabDetalleResguardo.Location = New System.Drawing.Point(8, 8)
        Me.TabDetalleResguardo.Multiline = True
        Me.TabDetalleResguardo.Name = "TabDetalleResguardo"
        Me.TabDetalleResguardo.SelectedIndex = 0
        Me.TabDetalleResguardo.ShowToolTips = True
        Me.TabDetalleResguardo.Size = New System.Drawing.Size(600, 280)
        Me.TabDetalleResguardo.TabIndex = 0
        '
        'TabEmpleado
        '
        Me.TabEmpleado.Controls.Add(Me.DtFechaResguardo)
        Me.TabEmpleado.Controls.Add(Me.Label23)
        Me.TabEmpleado.Controls.Add(Me.GpoTitulares)
        Me.TabEmpleado.Controls.Add(Me.GpoEmpleado)
        Me.TabEmpleado.Location = New System.Drawing.Point(4, 4)
        Me.TabEmpleado.Name = "TabEmpleado"
        Me.TabEmpleado.Size = New System.Drawing.Size(573, 272)
        Me.TabEmpleado.TabIndex = 0
        Me.TabEmpleado.Text = "Empleado"
        '
        'DtFechaResguardo
        '
        Me.DtFechaResguardo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFechaResguardo.Location = New System.Drawing.Point(408, 192)
        Me.DtFechaResguardo.Name = "DtFechaResguardo"
        Me.DtFechaResguardo.Size = New System.Drawing.Size(96, 20)
        Me.DtFechaResguardo.TabIndex = 29
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(408, 168)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(97, 16)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "Fecha Resguado:"
        '
        'GpoTitulares
        '
        Me.GpoTitulares.Controls.Add(Me.Label33)
        Me.GpoTitulares.Controls.Add(Me.TxtJefe)
        Me.GpoTitulares.Controls.Add(Me.TxtTitular)
        Me.GpoTitulares.Controls.Add(Me.Label34)
        Me.GpoTitulares.Location = New System.Drawing.Point(16, 160)
        Me.GpoTitulares.Name = "GpoTitulares"
        Me.GpoTitulares.Size = New System.Drawing.Size(376, 88)
        Me.GpoTitulares.TabIndex = 21
        Me.GpoTitulares.TabStop = False
        Me.GpoTitulares.Text = "Nombre de los Titulares"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(8, 56)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(54, 16)
        Me.Label33.TabIndex = 19
        Me.Label33.Text = "Jefe UAA"
        '
        'TxtJefe
        '
        Me.TxtJefe.Location = New System.Drawing.Point(104, 56)
        Me.TxtJefe.MaxLength = 65
        Me.TxtJefe.Name = "TxtJefe"
        Me.TxtJefe.ReadOnly = True
        Me.TxtJefe.Size = New System.Drawing.Size(248, 20)
        Me.TxtJefe.TabIndex = 18
        Me.TxtJefe.Text = ""
        '
        'TxtTitular
        '
        Me.TxtTitular.Location = New System.Drawing.Point(104, 24)
        Me.TxtTitular.MaxLength = 65
        Me.TxtTitular.Name = "TxtTitular"
        Me.TxtTitular.ReadOnly = True
        Me.TxtTitular.Size = New System.Drawing.Size(248, 20)
        Me.TxtTitular.TabIndex = 17
        Me.TxtTitular.Text = ""
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(8, 32)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(65, 16)
        Me.Label34.TabIndex = 16
        Me.Label34.Text = "Titular Dep."
        '
        'GpoEmpleado
        '
        Me.GpoEmpleado.Controls.Add(Me.TxtRFC)
        Me.GpoEmpleado.Controls.Add(Me.TxtPuesto)
        Me.GpoEmpleado.Controls.Add(Me.CmbEmpleado)
        Me.GpoEmpleado.Controls.Add(Me.Label35)
        Me.GpoEmpleado.Controls.Add(Me.Label36)
        Me.GpoEmpleado.Controls.Add(Me.Label37)
        Me.GpoEmpleado.Controls.Add(Me.TxtUbicacion)
        Me.GpoEmpleado.Controls.Add(Me.LblArea)
        Me.GpoEmpleado.Location = New System.Drawing.Point(16, 16)
        Me.GpoEmpleado.Name = "GpoEmpleado"
        Me.GpoEmpleado.Size = New System.Drawing.Size(536, 128)
        Me.GpoEmpleado.TabIndex = 0
        Me.GpoEmpleado.TabStop = False
        Me.GpoEmpleado.Text = "Empleado"
        '
        'TxtRFC
        '
        Me.TxtRFC.Enabled = False
        Me.TxtRFC.Location = New System.Drawing.Point(280, 88)
        Me.TxtRFC.MaxLength = 13
        Me.TxtRFC.Name = "TxtRFC"
        Me.TxtRFC.ReadOnly = True
        Me.TxtRFC.Size = New System.Drawing.Size(112, 20)
        Me.TxtRFC.TabIndex = 26
        Me.TxtRFC.Text = ""
        '
        'TxtPuesto
        '
        Me.TxtPuesto.Enabled = False
        Me.TxtPuesto.Location = New System.Drawing.Point(8, 88)
        Me.TxtPuesto.MaxLength = 70
        Me.TxtPuesto.Name = "TxtPuesto"
        Me.TxtPuesto.ReadOnly = True
        Me.TxtPuesto.Size = New System.Drawing.Size(256, 20)
        Me.TxtPuesto.TabIndex = 25
        Me.TxtPuesto.Text = ""
        '
        'CmbEmpleado
        '
        Me.CmbEmpleado.Location = New System.Drawing.Point(8, 40)
        Me.CmbEmpleado.Name = "CmbEmpleado"
        Me.CmbEmpleado.Size = New System.Drawing.Size(256, 21)
        Me.CmbEmpleado.TabIndex = 0
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(280, 72)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(28, 16)
        Me.Label35.TabIndex = 23
        Me.Label35.Text = "RFC"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(8, 72)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(41, 16)
        Me.Label36.TabIndex = 22
        Me.Label36.Text = "Puesto"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(8, 24)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(46, 16)
        Me.Label37.TabIndex = 19
        Me.Label37.Text = "Nombre"
        '
        'TxtUbicacion
        '
        Me.TxtUbicacion.Enabled = False
        Me.TxtUbicacion.Location = New System.Drawing.Point(280, 40)
        Me.TxtUbicacion.MaxLength = 70
        Me.TxtUbicacion.Name = "TxtUbicacion"
        Me.TxtUbicacion.ReadOnly = True
        Me.TxtUbicacion.Size = New System.Drawing.Size(240, 20)
        Me.TxtUbicacion.TabIndex = 17
        Me.TxtUbicacion.Text = ""
        '
        'LblArea
        '
        Me.LblArea.AutoSize = True
        Me.LblArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblArea.Location = New System.Drawing.Point(280, 24)
        Me.LblArea.Name = "LblArea"
        Me.LblArea.Size = New System.Drawing.Size(29, 16)
        Me.LblArea.TabIndex = 16
        Me.LblArea.Text = "Area"
        '
        'TabCondiciones
        '
        Me.TabCondiciones.Controls.Add(Me.TxtKilometrajeInicial)
        Me.TabCondiciones.Controls.Add(Me.Label40)
        Me.TabCondiciones.Controls.Add(Me.GpoLlantas)
        Me.TabCondiciones.Controls.Add(Me.GpoFrenos)
        Me.TabCondiciones.Controls.Add(Me.GpoAcumulador)
        Me.TabCondiciones.Controls.Add(Me.GpoRines)
        Me.TabCondiciones.Controls.Add(Me.GpoSistElec)
        Me.TabCondiciones.Controls.Add(Me.GpoSuspAmort)
        Me.TabCondiciones.Controls.Add(Me.GpoMotor)
        Me.TabCondiciones.Controls.Add(Me.GpoResguardo)
        Me.TabCondiciones.Location = New System.Drawing.Point(4, 4)
        Me.TabCondiciones.Name = "TabCondiciones"
        Me.TabCondiciones.Size = New System.Drawing.Size(573, 272)
        Me.TabCondiciones.TabIndex = 1
        Me.TabCondiciones.Text = "Condiciones"
        Me.TabCondiciones.Visible = False
        '
        'TxtKilometrajeInicial
        '
        Me.TxtKilometrajeInicial.Location = New System.Drawing.Point(437, 240)
        Me.TxtKilometrajeInicial.MaxLength = 10
        Me.TxtKilometrajeInicial.Name = "TxtKilometrajeInicial"
        Me.TxtKilometrajeInicial.Size = New System.Drawing.Size(96, 20)
        Me.TxtKilometrajeInicial.TabIndex = 8
        Me.TxtKilometrajeInicial.Text = ""
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(437, 224)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(63, 16)
        Me.Label40.TabIndex = 8
        Me.Label40.Text = "Kilometraje"
        '
        'GpoLlantas
        '
        Me.GpoLlantas.Controls.Add(Me.RbLlantasM)
        Me.GpoLlantas.Controls.Add(Me.RbLlantasR)
        Me.GpoLlantas.Controls.Add(Me.RbLlantasB)
        Me.GpoLlantas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GpoLlantas.Location = New System.Drawing.Point(437, 176)
        Me.GpoLlantas.Name = "GpoLlantas"
        Me.GpoLlantas.Size = New System.Drawing.Size(125, 40)
        Me.GpoLlantas.TabIndex = 4
        Me.GpoLlantas.TabStop = False
        Me.GpoLlantas.Text = "Llantas"
        '
        'RbLlantasM
        '
        Me.RbLlantasM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbLlantasM.Location = New System.Drawing.Point(88, 16)
        Me.RbLlantasM.Name = "RbLlantasM"
        Me.RbLlantasM.Size = New System.Drawing.Size(32, 16)
        Me.RbLlantasM.TabIndex = 4
        Me.RbLlantasM.Text = "M"
        '
        'RbLlantasR
        '
        Me.RbLlantasR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbLlantasR.Location = New System.Drawing.Point(48, 16)
        Me.RbLlantasR.Name = "RbLlantasR"
        Me.RbLlantasR.Size = New System.Drawing.Size(32, 16)
        Me.RbLlantasR.TabIndex = 3
        Me.RbLlantasR.Text = "R"
        '
        'RbLlantasB
        '
        Me.RbLlantasB.Checked = True
        Me.RbLlantasB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbLlantasB.Location = New System.Drawing.Point(8, 16)
        Me.RbLlantasB.Name = "RbLlantasB"
        Me.RbLlantasB.Size = New System.Drawing.Size(32, 16)
        Me.RbLlantasB.TabIndex = 2
        Me.RbLlantasB.TabStop = True
        Me.RbLlantasB.Text = "B"
        '
        'GpoFrenos
        '
        Me.GpoFrenos.Controls.Add(Me.RbFrenosM)
        Me.GpoFrenos.Controls.Add(Me.RbFrenosR)
        Me.GpoFrenos.Controls.Add(Me.RbFrenosB)
        Me.GpoFrenos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GpoFrenos.Location = New System.Drawing.Point(161, 176)
        Me.GpoFrenos.Name = "GpoFrenos"
        Me.GpoFrenos.Size = New System.Drawing.Size(128, 40)
        Me.GpoFrenos.TabIndex = 2
        Me.GpoFrenos.TabStop = False
        Me.GpoFrenos.Text = "Frenos"
        '
        'RbFrenosM
        '
        Me.RbFrenosM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbFrenosM.Location = New System.Drawing.Point(88, 16)
        Me.RbFrenosM.Name = "RbFrenosM"
        Me.RbFrenosM.Size = New System.Drawing.Size(32, 16)
        Me.RbFrenosM.TabIndex = 4
        Me.RbFrenosM.Text = "M"
        '
        'RbFrenosR
        '
        Me.RbFrenosR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbFrenosR.Location = New System.Drawing.Point(48, 16)
        Me.RbFrenosR.Name = "RbFrenosR"
        Me.RbFrenosR.Size = New System.Drawing.Size(32, 16)
        Me.RbFrenosR.TabIndex = 3
        Me.RbFrenosR.Text = "R"
        '
        'RbFrenosB
        '
        Me.RbFrenosB.Checked = True
        Me.RbFrenosB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbFrenosB.Location = New System.Drawing.Point(8, 16)
        Me.RbFrenosB.Name = "RbFrenosB"
        Me.RbFrenosB.Size = New System.Drawing.Size(32, 16)
        Me.RbFrenosB.TabIndex = 2
        Me.RbFrenosB.TabStop = True
        Me.RbFrenosB.Text = "B"
        '
        'GpoAcumulador
        '
        Me.GpoAcumulador.Controls.Add(Me.RbAcumuladorM)
        Me.GpoAcumulador.Controls.Add(Me.RbAcumuladorR)
        Me.GpoAcumulador.Controls.Add(Me.RbAcumuladorB)
        Me.GpoAcumulador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GpoAcumulador.Location = New System.Drawing.Point(300, 224)
        Me.GpoAcumulador.Name = "GpoAcumulador"
        Me.GpoAcumulador.Size = New System.Drawing.Size(128, 40)
        Me.GpoAcumulador.TabIndex = 7
        Me.GpoAcumulador.TabStop = False
        Me.GpoAcumulador.Text = "Acumulador"
        '
        'RbAcumuladorM
        '
        Me.RbAcumuladorM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbAcumuladorM.Location = New System.Drawing.Point(88, 16)
        Me.RbAcumuladorM.Name = "RbAcumuladorM"
        Me.RbAcumuladorM.Size = New System.Drawing.Size(32, 16)
        Me.RbAcumuladorM.TabIndex = 4
        Me.RbAcumuladorM.Text = "M"
        '
        'RbAcumuladorR
        '
        Me.RbAcumuladorR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbAcumuladorR.Location = New System.Drawing.Point(48, 16)
        Me.RbAcumuladorR.Name = "RbAcumuladorR"
        Me.RbAcumuladorR.Size = New System.Drawing.Size(32, 16)
        Me.RbAcumuladorR.TabIndex = 3
        Me.RbAcumuladorR.Text = "R"
        '
        'RbAcumuladorB
        '
        Me.RbAcumuladorB.Checked = True
        Me.RbAcumuladorB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbAcumuladorB.Location = New System.Drawing.Point(8, 16)
        Me.RbAcumuladorB.Name = "RbAcumuladorB"
        Me.RbAcumuladorB.Size = New System.Drawing.Size(32, 16)
        Me.RbAcumuladorB.TabIndex = 2
        Me.RbAcumuladorB.TabStop = True
        Me.RbAcumuladorB.Text = "B"
        '
        'GpoRines
        '
        Me.GpoRines.Controls.Add(Me.RbRinesM)
        Me.GpoRines.Controls.Add(Me.RbRinesR)
        Me.GpoRines.Controls.Add(Me.RbRinesB)
        Me.GpoRines.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GpoRines.Location = New System.Drawing.Point(161, 224)
        Me.GpoRines.Name = "GpoRines"
        Me.GpoRines.Size = New System.Drawing.Size(128, 40)
        Me.GpoRines.TabIndex = 6
        Me.GpoRines.TabStop = False
        Me.GpoRines.Text = "Rines"
        '
        'RbRinesM
        '
        Me.RbRinesM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbRinesM.Location = New System.Drawing.Point(88, 16)
        Me.RbRinesM.Name = "RbRinesM"
        Me.RbRinesM.Size = New System.Drawing.Size(32, 16)
        Me.RbRinesM.TabIndex = 4
        Me.RbRinesM.Text = "M"
        '
        'RbRinesR
        '
        Me.RbRinesR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbRinesR.Location = New System.Drawing.Point(48, 16)
        Me.RbRinesR.Name = "RbRinesR"
        Me.RbRinesR.Size = New System.Drawing.Size(32, 16)
        Me.RbRinesR.TabIndex = 3
        Me.RbRinesR.Text = "R"
        '
        'RbRinesB
        '
        Me.RbRinesB.Checked = True
        Me.RbRinesB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbRinesB.Location = New System.Drawing.Point(8, 16)
        Me.RbRinesB.Name = "RbRinesB"
        Me.RbRinesB.Size = New System.Drawing.Size(32, 16)
        Me.RbRinesB.TabIndex = 2
        Me.RbRinesB.TabStop = True
        Me.RbRinesB.Text = "B"
        '
        'GpoSistElec
        '
        Me.GpoSistElec.Controls.Add(Me.RbSistElectM)
        Me.GpoSistElec.Controls.Add(Me.RbSistElectR)
        Me.GpoSistElec.Controls.Add(Me.RbSistElectB)
        Me.GpoSistElec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GpoSistElec.Location = New System.Drawing.Point(20, 224)
        Me.GpoSistElec.Name = "GpoSistElec"
        Me.GpoSistElec.Size = New System.Drawing.Size(128, 40)
        Me.GpoSistElec.TabIndex = 5
        Me.GpoSistElec.TabStop = False
        Me.GpoSistElec.Text = "Sist. Elect."
        '
        'RbSistElectM
        '
        Me.RbSistElectM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbSistElectM.Location = New System.Drawing.Point(88, 16)
        Me.RbSistElectM.Name = "RbSistElectM"
        Me.RbSistElectM.Size = New System.Drawing.Size(32, 16)
        Me.RbSistElectM.TabIndex = 4
        Me.RbSistElectM.Text = "M"
        '
        'RbSistElectR
        '
        Me.RbSistElectR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbSistElectR.Location = New System.Drawing.Point(48, 16)
        Me.RbSistElectR.Name = "RbSistElectR"
        Me.RbSistElectR.Size = New System.Drawing.Size(32, 16)
        Me.RbSistElectR.TabIndex = 3
        Me.RbSistElectR.Text = "R"
        '
        'RbSistElectB
        '
        Me.RbSistElectB.Checked = True
        Me.RbSistElectB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbSistElectB.Location = New System.Drawing.Point(8, 16)
        Me.RbSistElectB.Name = "RbSistElectB"
        Me.RbSistElectB.Size = New System.Drawing.Size(32, 16)
        Me.RbSistElectB.TabIndex = 2
        Me.RbSistElectB.TabStop = True
        Me.RbSistElectB.Text = "B"
        '
        'GpoSuspAmort
        '
        Me.GpoSuspAmort.Controls.Add(Me.RbSuspAmortM)
        Me.GpoSuspAmort.Controls.Add(Me.RbSuspAmortR)
        Me.GpoSuspAmort.Controls.Add(Me.RbSuspAmortB)
        Me.GpoSuspAmort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GpoSuspAmort.Location = New System.Drawing.Point(300, 176)
        Me.GpoSuspAmort.Name = "GpoSuspAmort"
        Me.GpoSuspAmort.Size = New System.Drawing.Size(128, 40)
        Me.GpoSuspAmort.TabIndex = 3
        Me.GpoSuspAmort.TabStop = False
        Me.GpoSuspAmort.Text = "Susp. y Amort."
        '
        'RbSuspAmortM
        '
        Me.RbSuspAmortM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbSuspAmortM.Location = New System.Drawing.Point(88, 16)
        Me.RbSuspAmortM.Name = "RbSuspAmortM"
        Me.RbSuspAmortM.Size = New System.Drawing.Size(32, 16)
        Me.RbSuspAmortM.TabIndex = 4
        Me.RbSuspAmortM.Text = "M"
        '
        'RbSuspAmortR
        '
        Me.RbSuspAmortR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbSuspAmortR.Location = New System.Drawing.Point(48, 16)
        Me.RbSuspAmortR.Name = "RbSuspAmortR"
        Me.RbSuspAmortR.Size = New System.Drawing.Size(32, 16)
        Me.RbSuspAmortR.TabIndex = 3
        Me.RbSuspAmortR.Text = "R"
        '
        'RbSuspAmortB
        '
        Me.RbSuspAmortB.Checked = True
        Me.RbSuspAmortB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbSuspAmortB.Location = New System.Drawing.Point(8, 16)
        Me.RbSuspAmortB.Name = "RbSuspAmortB"
        Me.RbSuspAmortB.Size = New System.Drawing.Size(32, 16)
        Me.RbSuspAmortB.TabIndex = 2
        Me.RbSuspAmortB.TabStop = True
        Me.RbSuspAmortB.Text = "B"
        '
        'GpoMotor
        '
        Me.GpoMotor.Controls.Add(Me.RbMotorM)
        Me.GpoMotor.Controls.Add(Me.RbMotorR)
        Me.GpoMotor.Controls.Add(Me.RbMotorB)
        Me.GpoMotor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GpoMotor.Location = New System.Drawing.Point(20, 176)
        Me.GpoMotor.Name = "GpoMotor"
        Me.GpoMotor.Size = New System.Drawing.Size(128, 40)
        Me.GpoMotor.TabIndex = 1
        Me.GpoMotor.TabStop = False
        Me.GpoMotor.Text = "Motor"
        '
        'RbMotorM
        '
        Me.RbMotorM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbMotorM.Location = New System.Drawing.Point(88, 16)
        Me.RbMotorM.Name = "RbMotorM"
        Me.RbMotorM.Size = New System.Drawing.Size(32, 16)
        Me.RbMotorM.TabIndex = 4
        Me.RbMotorM.Text = "M"
        '
        'RbMotorR
        '
        Me.RbMotorR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbMotorR.Location = New System.Drawing.Point(48, 16)
        Me.RbMotorR.Name = "RbMotorR"
        Me.RbMotorR.Size = New System.Drawing.Size(32, 16)
        Me.RbMotorR.TabIndex = 3
        Me.RbMotorR.Text = "R"
        '
        'RbMotorB
        '
        Me.RbMotorB.Checked = True
        Me.RbMotorB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbMotorB.Location = New System.Drawing.Point(8, 16)
        Me.RbMotorB.Name = "RbMotorB"
        Me.RbMotorB.Size = New System.Drawing.Size(32, 16)
        Me.RbMotorB.TabIndex = 2
        Me.RbMotorB.TabStop = True
        Me.RbMotorB.Text = "B"
        '
        'GpoResguardo
        '
        Me.GpoResguardo.Controls.Add(Me.TxtEquipadoCon)
        Me.GpoResguardo.Controls.Add(Me.TxtHerramientas)
        Me.GpoResguardo.Controls.Add(Me.TxtVestiduras)
        Me.GpoResguardo.Controls.Add(Me.TxtManijas)
        Me.GpoResguardo.Controls.Add(Me.TxtCarrocerias)
        Me.GpoResguardo.Controls.Add(Me.TxtVidrios)
        Me.GpoResguardo.Controls.Add(Me.Label41)
        Me.GpoResguardo.Controls.Add(Me.Label42)
        Me.GpoResguardo.Controls.Add(Me.Label43)
        Me.GpoResguardo.Controls.Add(Me.Label44)
        Me.GpoResguardo.Controls.Add(Me.Label45)
        Me.GpoResguardo.Controls.Add(Me.Label46)
        Me.GpoResguardo.Location = New System.Drawing.Point(16, 8)
        Me.GpoResguardo.Name = "GpoResguardo"
        Me.GpoResguardo.Size = New System.Drawing.Size(544, 160)
        Me.GpoResguardo.TabIndex = 0
        Me.GpoResguardo.TabStop = False
        '
        'TxtEquipadoCon
        '
        Me.TxtEquipadoCon.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEquipadoCon.Location = New System.Drawing.Point(8, 104)
        Me.TxtEquipadoCon.Multiline = True
        Me.TxtEquipadoCon.Name = "TxtEquipadoCon"
        Me.TxtEquipadoCon.Size = New System.Drawing.Size(232, 48)
        Me.TxtEquipadoCon.TabIndex = 4
        Me.TxtEquipadoCon.Text = ""
        '
        'TxtHerramientas
        '
        Me.TxtHerramientas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtHerramientas.Location = New System.Drawing.Point(256, 104)
        Me.TxtHerramientas.Multiline = True
        Me.TxtHerramientas.Name = "TxtHerramientas"
        Me.TxtHerramientas.Size = New System.Drawing.Size(272, 48)
        Me.TxtHerramientas.TabIndex = 5
        Me.TxtHerramientas.Text = ""
        '
        'TxtVestiduras
        '
        Me.TxtVestiduras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtVestiduras.Location = New System.Drawing.Point(256, 64)
        Me.TxtVestiduras.MaxLength = 40
        Me.TxtVestiduras.Name = "TxtVestiduras"
        Me.TxtVestiduras.Size = New System.Drawing.Size(272, 20)
        Me.TxtVestiduras.TabIndex = 3
        Me.TxtVestiduras.Text = ""
        '
        'TxtManijas
        '
        Me.TxtManijas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtManijas.Location = New System.Drawing.Point(8, 64)
        Me.TxtManijas.MaxLength = 40
        Me.TxtManijas.Name = "TxtManijas"
        Me.TxtManijas.Size = New System.Drawing.Size(232, 20)
        Me.TxtManijas.TabIndex = 2
        Me.TxtManijas.Text = ""
        '
        'TxtCarrocerias
        '
        Me.TxtCarrocerias.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCarrocerias.Location = New System.Drawing.Point(256, 24)
        Me.TxtCarrocerias.MaxLength = 40
        Me.TxtCarrocerias.Name = "TxtCarrocerias"
        Me.TxtCarrocerias.Size = New System.Drawing.Size(272, 20)
        Me.TxtCarrocerias.TabIndex = 1
        Me.TxtCarrocerias.Text = ""
        '
        'TxtVidrios
        '
        Me.TxtVidrios.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtVidrios.Location = New System.Drawing.Point(8, 24)
        Me.TxtVidrios.MaxLength = 40
        Me.TxtVidrios.Name = "TxtVidrios"
        Me.TxtVidrios.Size = New System.Drawing.Size(232, 20)
        Me.TxtVidrios.TabIndex = 0
        Me.TxtVidrios.Text = ""
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(8, 8)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(40, 16)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "Vidrios"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(8, 88)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(79, 16)
        Me.Label42.TabIndex = 25
        Me.Label42.Text = "Equipado con:"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(256, 8)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 16)
        Me.Label43.TabIndex = 24
        Me.Label43.Text = "Carrocerias"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(8, 48)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(90, 16)
        Me.Label44.TabIndex = 23
        Me.Label44.Text = "Manija y Perillas"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(256, 48)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(63, 16)
        Me.Label45.TabIndex = 22
        Me.Label45.Text = "Vestiduras:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(256, 88)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(75, 16)
        Me.Label46.TabIndex = 21
        Me.Label46.Text = "Herramientas"
        '
        'BtnAgregar
        '
        Me.BtnAgregar.Image = CType(resources.GetObject("BtnAgregar.Image"), System.Drawing.Image)
        Me.BtnAgregar.Location = New System.Drawing.Point(600, 123)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(32, 32)
        Me.BtnAgregar.TabIndex = 3
        '
        'ListView1
        '
        Me.ListView1.Enabled = False
        Me.ListView1.Location = New System.Drawing.Point(376, 24)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(216, 136)
        Me.ListView1.TabIndex = 12
        '
        'BtnDelete
        '
        Me.BtnDelete.Image = CType(resources.GetObject("BtnDelete.Image"), System.Drawing.Image)
        Me.BtnDelete.Location = New System.Drawing.Point(600, 27)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(32, 32)
        Me.BtnDelete.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 16)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Número Económico"
        '
        'TxtEconomico
        '
        Me.TxtEconomico.BackColor = System.Drawing.Color.White
        Me.TxtEconomico.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEconomico.Location = New System.Drawing.Point(16, 144)
        Me.TxtEconomico.MaxLength = 11
        Me.TxtEconomico.Name = "TxtEconomico"
        Me.TxtEconomico.ReadOnly = True
        Me.TxtEconomico.Size = New System.Drawing.Size(136, 20)
        Me.TxtEconomico.TabIndex = 17
        Me.TxtEconomico.Text = ""
        '
        'CmbClasificacion
        '
        Me.CmbClasificacion.Location = New System.Drawing.Point(224, 144)
        Me.CmbClasificacion.Name = "CmbClasificacion"
        Me.CmbClasificacion.Size = New System.Drawing.Size(128, 21)
        Me.CmbClasificacion.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(224, 128)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(74, 16)
        Me.Label27.TabIndex = 21
        Me.Label27.Text = "Clasificación:"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuAgregar, Me.MnuGuardar, Me.MnuCancelar, Me.MenuItem6, Me.MnuSalir})
        Me.MenuItem1.Text = "Vehículos"
        '
        'MnuAgregar
        '
        Me.MnuAgregar.Index = 0
        Me.MnuAgregar.Text = "Agregar"
        '
        'MnuGuardar
        '
        Me.MnuGuardar.Index = 1
        Me.MnuGuardar.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.MnuGuardar.Text = "Guardar"
        '
        'MnuCancelar
        '
        Me.MnuCancelar.Index = 2
        Me.MnuCancelar.Text = "Cancelar"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 3
        Me.MenuItem6.Text = "-"
        '
        'MnuSalir
        '
        Me.MnuSalir.Index = 4
        Me.MnuSalir.Text = "Salir"
        '
        'BtnAdelante
        '
        Me.BtnAdelante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdelante.Location = New System.Drawing.Point(600, 91)
        Me.BtnAdelante.Name = "BtnAdelante"
        Me.BtnAdelante.Size = New System.Drawing.Size(32, 32)
        Me.BtnAdelante.TabIndex = 28
        Me.BtnAdelante.Text = ">>"
        '
        'BtnAtras
        '
        Me.BtnAtras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAtras.Location = New System.Drawing.Point(600, 59)
        Me.BtnAtras.Name = "BtnAtras"
        Me.BtnAtras.Size = New System.Drawing.Size(32, 32)
        Me.BtnAtras.TabIndex = 29
        Me.BtnAtras.Text = "<<"
        '
        'LblNombreImagen
        '
        Me.LblNombreImagen.AutoSize = True
        Me.LblNombreImagen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreImagen.ForeColor = System.Drawing.Color.Maroon
        Me.LblNombreImagen.Location = New System.Drawing.Point(376, 8)
        Me.LblNombreImagen.Name = "LblNombreImagen"
        Me.LblNombreImagen.Size = New System.Drawing.Size(117, 16)
        Me.LblNombreImagen.TabIndex = 30
        Me.LblNombreImagen.Text = "Nombre de la Imagen"
        '
        'FrmAltas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(648, 505)
        Me.Controls.Add(Me.LblNombreImagen)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtEconomico)
        Me.Controls.Add(Me.BtnAtras)
        Me.Controls.Add(Me.BtnAdelante)
        Me.Controls.Add(Me.CmbClasificacion)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.BtnAgregar)
        Me.Controls.Add(Me.TabAltas)
        Me.Controls.Add(Me.GpBoxCedulaAlta)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "FrmAltas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alta de Vehiculos"
        Me.GpBoxCedulaAlta.ResumeLayout(False)
        Me.TabAltas.ResumeLayout(False)
        Me.TabVehiculo.ResumeLayout(False)
        Me.GpBoxDatosVehiculos1.ResumeLayout(False)
        Me.GpBoxDatosVehiculo2.ResumeLayout(False)
        Me.TabAdquisicion.ResumeLayout(False)
        Me.GpoPedido.ResumeLayout(False)
        Me.GpoFactura.ResumeLayout(False)
        Me.TabResguardo.ResumeLayout(False)
        Me.TabDetalleResguardo.ResumeLayout(False)
        Me.TabEmpleado.ResumeLayout(False)
        Me.GpoTitulares.ResumeLayout(False)
        Me.GpoEmpleado.ResumeLayout(False)
        Me.TabCondiciones.ResumeLayout(False)
        Me.GpoLlantas.ResumeLayout(False)
        Me.GpoFrenos.ResumeLayout(False)
        Me.GpoAcumulador.ResumeLayout(False)
        Me.GpoRines.ResumeLayout(False)
        Me.GpoSistElec.ResumeLayout(False)
        Me.GpoSuspAmort.ResumeLayout(False)
        Me.GpoMotor.ResumeLayout(False)
        Me.GpoResguardo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
