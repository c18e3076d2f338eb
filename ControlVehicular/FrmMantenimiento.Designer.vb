<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMantenimiento
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmMantenimiento))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNumEcon = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.CmbTaller = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtpFechaServicio = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtImporte = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNumFactura = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbtnCorrectivo = New System.Windows.Forms.RadioButton
        Me.rbtnPreventivo = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtDescripServicio = New System.Windows.Forms.TextBox
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.MnuMantenimiento = New System.Windows.Forms.MainMenu
        Me.mnuMantto = New System.Windows.Forms.MenuItem
        Me.mnuAgregar = New System.Windows.Forms.MenuItem
        Me.mnuActualizar = New System.Windows.Forms.MenuItem
        Me.mnuEliminar = New System.Windows.Forms.MenuItem
        Me.mnuLinea1 = New System.Windows.Forms.MenuItem
        Me.mnuGuardar = New System.Windows.Forms.MenuItem
        Me.mnuCancelar = New System.Windows.Forms.MenuItem
        Me.mnuLinea2 = New System.Windows.Forms.MenuItem
        Me.mnuConsultar = New System.Windows.Forms.MenuItem
        Me.mnuLinea3 = New System.Windows.Forms.MenuItem
        Me.mnuSalir = New System.Windows.Forms.MenuItem
        Me.mnuReportes = New System.Windows.Forms.MenuItem
        Me.mnuRptVehiculos = New System.Windows.Forms.MenuItem
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtKm = New System.Windows.Forms.TextBox
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.tbbAgregar = New System.Windows.Forms.ToolBarButton
        Me.tbbModificar = New System.Windows.Forms.ToolBarButton
        Me.tbbEliminar = New System.Windows.Forms.ToolBarButton
        Me.tbbSeparador1 = New System.Windows.Forms.ToolBarButton
        Me.tbbImprimir = New System.Windows.Forms.ToolBarButton
        Me.tbbAceptar = New System.Windows.Forms.ToolBarButton
        Me.tbbCancelar = New System.Windows.Forms.ToolBarButton
        Me.tbbSeparador2 = New System.Windows.Forms.ToolBarButton
        Me.tbbSalir = New System.Windows.Forms.ToolBarButton
        Me.imgOpciones = New System.Windows.Forms.ImageList(Me.components)
        Me.gpobVehiculo = New System.Windows.Forms.GroupBox
        Me.BtnBuscarNoEcon = New System.Windows.Forms.Button
        Me.lblEdoFis = New System.Windows.Forms.Label
        Me.lblPuertas = New System.Windows.Forms.Label
        Me.lblPlacas = New System.Windows.Forms.Label
        Me.lblSerie = New System.Windows.Forms.Label
        Me.lblCilindros = New System.Windows.Forms.Label
        Me.lblColor = New System.Windows.Forms.Label
        Me.lblLinea = New System.Windows.Forms.Label
        Me.lblTipo = New System.Windows.Forms.Label
        Me.lblClase = New System.Windows.Forms.Label
        Me.lblModelo = New System.Windows.Forms.Label
        Me.lblMarca = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.tctlMantto = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lvwServicios = New System.Windows.Forms.ListView
        Me.colServicios = New System.Windows.Forms.ColumnHeader
        Me.colId_Servicio = New System.Windows.Forms.ColumnHeader
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMantto = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblFecha = New System.Windows.Forms.Label
        Me.BtnBuscarMantto = New System.Windows.Forms.Button
        Me.BtnActualizar = New System.Windows.Forms.Button
        Me.BtnCreaTmp = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gpobVehiculo.SuspendLayout()
        Me.tctlMantto.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "No. Económico :"
        '
        'txtNumEcon
        '
        Me.txtNumEcon.BackColor = System.Drawing.Color.White
        Me.txtNumEcon.Location = New System.Drawing.Point(111, 16)
        Me.txtNumEcon.MaxLength = 15
        Me.txtNumEcon.Name = "txtNumEcon"
        Me.txtNumEcon.Size = New System.Drawing.Size(136, 20)
        Me.txtNumEcon.TabIndex = 19
        Me.txtNumEcon.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.CmbTaller)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dtpFechaServicio)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtImporte)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtNumFactura)
        Me.GroupBox1.Location = New System.Drawing.Point(308, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(288, 158)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Factura"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 16)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Taller :"
        '
        'CmbTaller
        '
        Me.CmbTaller.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTaller.Location = New System.Drawing.Point(8, 128)
        Me.CmbTaller.Name = "CmbTaller"
        Me.CmbTaller.Size = New System.Drawing.Size(272, 21)
        Me.CmbTaller.TabIndex = 29
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 16)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Fecha de Servicio :"
        '
        'dtpFechaServicio
        '
        Me.dtpFechaServicio.Location = New System.Drawing.Point(8, 80)
        Me.dtpFechaServicio.Name = "dtpFechaServicio"
        Me.dtpFechaServicio.Size = New System.Drawing.Size(272, 20)
        Me.dtpFechaServicio.TabIndex = 27
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(152, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 16)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Importe :"
        '
        'txtImporte
        '
        Me.txtImporte.BackColor = System.Drawing.Color.White
        Me.txtImporte.Location = New System.Drawing.Point(152, 32)
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.Size = New System.Drawing.Size(120, 20)
        Me.txtImporte.TabIndex = 23
        Me.txtImporte.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Número :"
        '
        'txtNumFactura
        '
        Me.txtNumFactura.BackColor = System.Drawing.Color.White
        Me.txtNumFactura.Location = New System.Drawing.Point(8, 32)
        Me.txtNumFactura.Name = "txtNumFactura"
        Me.txtNumFactura.Size = New System.Drawing.Size(120, 20)
        Me.txtNumFactura.TabIndex = 21
        Me.txtNumFactura.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtnCorrectivo)
        Me.GroupBox2.Controls.Add(Me.rbtnPreventivo)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 156)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(293, 41)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tipo de Servicio"
        '
        'rbtnCorrectivo
        '
        Me.rbtnCorrectivo.Location = New System.Drawing.Point(175, 17)
        Me.rbtnCorrectivo.Name = "rbtnCorrectivo"
        Me.rbtnCorrectivo.Size = New System.Drawing.Size(80, 16)
        Me.rbtnCorrectivo.TabIndex = 1
        Me.rbtnCorrectivo.Text = "Correctivo"
        '
        'rbtnPreventivo
        '
        Me.rbtnPreventivo.Location = New System.Drawing.Point(40, 16)
        Me.rbtnPreventivo.Name = "rbtnPreventivo"
        Me.rbtnPreventivo.Size = New System.Drawing.Size(80, 16)
        Me.rbtnPreventivo.TabIndex = 0
        Me.rbtnPreventivo.Text = "Preventivo"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(298, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 16)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Observaciones :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(131, 16)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Descripción del Servicio :"
        '
        'txtDescripServicio
        '
        Me.txtDescripServicio.BackColor = System.Drawing.Color.White
        Me.txtDescripServicio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescripServicio.Location = New System.Drawing.Point(8, 18)
        Me.txtDescripServicio.Multiline = True
        Me.txtDescripServicio.Name = "txtDescripServicio"
        Me.txtDescripServicio.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescripServicio.Size = New System.Drawing.Size(293, 136)
        Me.txtDescripServicio.TabIndex = 26
        Me.txtDescripServicio.Text = ""
        '
        'txtObservaciones
        '
        Me.txtObservaciones.BackColor = System.Drawing.Color.White
        Me.txtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObservaciones.Location = New System.Drawing.Point(297, 17)
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(295, 186)
        Me.txtObservaciones.TabIndex = 24
        Me.txtObservaciones.Text = ""
        '
        'MnuMantenimiento
        '
        Me.MnuMantenimiento.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMantto, Me.mnuReportes})
        '
        'mnuMantto
        '
        Me.mnuMantto.Index = 0
        Me.mnuMantto.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAgregar, Me.mnuActualizar, Me.mnuEliminar, Me.mnuLinea1, Me.mnuGuardar, Me.mnuCancelar, Me.mnuLinea2, Me.mnuConsultar, Me.mnuLinea3, Me.mnuSalir})
        Me.mnuMantto.Text = "Mantenimiento"
        '
        'mnuAgregar
        '
        Me.mnuAgregar.Index = 0
        Me.mnuAgregar.Text = "Agregar"
        '
        'mnuActualizar
        '
        Me.mnuActualizar.Index = 1
        Me.mnuActualizar.Text = "Actualizar"
        '
        'mnuEliminar
        '
        Me.mnuEliminar.Index = 2
        Me.mnuEliminar.Text = "Eliminar"
        '
        'mnuLinea1
        '
        Me.mnuLinea1.Index = 3
        Me.mnuLinea1.Text = "-"
        Me.mnuLinea1.Visible = False
        '
        'mnuGuardar
        '
        Me.mnuGuardar.Index = 4
        Me.mnuGuardar.Text = "Guardar"
        Me.mnuGuardar.Visible = False
        '
        'mnuCancelar
        '
        Me.mnuCancelar.Index = 5
        Me.mnuCancelar.Text = "Cancelar"
        Me.mnuCancelar.Visible = False
        '
        'mnuLinea2
        '
        Me.mnuLinea2.Index = 6
        Me.mnuLinea2.Text = "-"
        '
        'mnuConsultar
        '
        Me.mnuConsultar.Index = 7
        Me.mnuConsultar.Text = "Consultas"
        '
        'mnuLinea3
        '
        Me.mnuLinea3.Index = 8
        Me.mnuLinea3.Text = "-"
        '
        'mnuSalir
        '
        Me.mnuSalir.Index = 9
        Me.mnuSalir.Text = "Salir"
        '
        'mnuReportes
        '
        Me.mnuReportes.Index = 1
        Me.mnuReportes.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuRptVehiculos})
        Me.mnuReportes.Text = "Reportes"
        '
        'mnuRptVehiculos
        '
        Me.mnuRptVehiculos.Index = 0
        Me.mnuRptVehiculos.Text = "Mantenimiento"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(314, 176)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Kilometraje:"
        '
        'txtKm
        '
        Me.txtKm.BackColor = System.Drawing.Color.White
        Me.txtKm.Location = New System.Drawing.Point(388, 172)
        Me.txtKm.Name = "txtKm"
        Me.txtKm.Size = New System.Drawing.Size(168, 20)
        Me.txtKm.TabIndex = 29
        Me.txtKm.Text = ""
        '
        'ToolBar1
        '
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbAgregar, Me.tbbModificar, Me.tbbEliminar, Me.tbbSeparador1, Me.tbbImprimir, Me.tbbAceptar, Me.tbbCancelar, Me.tbbSeparador2, Me.tbbSalir})
        Me.ToolBar1.ButtonSize = New System.Drawing.Size(16, 16)
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.imgOpciones
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(641, 28)
        Me.ToolBar1.TabIndex = 30
        '
        'tbbAgregar
        '
        Me.tbbAgregar.ImageIndex = 0
        Me.tbbAgregar.Tag = "1"
        Me.tbbAgregar.ToolTipText = "Agregar Registro de Mantenimiento"
        '
        'tbbModificar
        '
        Me.tbbModificar.ImageIndex = 1
        Me.tbbModificar.Tag = "2"
        Me.tbbModificar.ToolTipText = "Modificar Registro de Mantenimiento "
        '
        'tbbEliminar
        '
        Me.tbbEliminar.ImageIndex = 2
        Me.tbbEliminar.Tag = "3"
        Me.tbbEliminar.ToolTipText = "Eliminar Registro de Mantenimiento"
        '
        'tbbSeparador1
        '
        Me.tbbSeparador1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbSeparador1.Visible = False
        '
        'tbbImprimir
        '
        Me.tbbImprimir.ImageIndex = 3
        Me.tbbImprimir.Tag = "4"
        Me.tbbImprimir.ToolTipText = "Imprimir Registro de Mantenimiento"
        Me.tbbImprimir.Visible = False
        '
        'tbbAceptar
        '
        Me.tbbAceptar.ImageIndex = 4
        Me.tbbAceptar.Tag = "5"
        Me.tbbAceptar.ToolTipText = "Aceptar Movimiento"
        Me.tbbAceptar.Visible = False
        '
        'tbbCancelar
        '
        Me.tbbCancelar.ImageIndex = 5
        Me.tbbCancelar.Tag = "6"
        Me.tbbCancelar.ToolTipText = "Cancelar Movimiento"
        Me.tbbCancelar.Visible = False
        '
        'tbbSeparador2
        '
        Me.tbbSeparador2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbSalir
        '
        Me.tbbSalir.ImageIndex = 6
        Me.tbbSalir.Tag = "7"
        '
        'imgOpciones
        '
        Me.imgOpciones.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgOpciones.ImageStream = CType(resources.GetObject("imgOpciones.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgOpciones.TransparentColor = System.Drawing.Color.Transparent
        '
        'gpobVehiculo
        '
        Me.gpobVehiculo.Controls.Add(Me.BtnBuscarNoEcon)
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
        Me.gpobVehiculo.Controls.Add(Me.Label1)
        Me.gpobVehiculo.Controls.Add(Me.txtNumEcon)
        Me.gpobVehiculo.Enabled = False
        Me.gpobVehiculo.Location = New System.Drawing.Point(7, 58)
        Me.gpobVehiculo.Name = "gpobVehiculo"
        Me.gpobVehiculo.Size = New System.Drawing.Size(629, 145)
        Me.gpobVehiculo.TabIndex = 31
        Me.gpobVehiculo.TabStop = False
        Me.gpobVehiculo.Text = "Datos del Vehículo"
        '
        'BtnBuscarNoEcon
        '
        Me.BtnBuscarNoEcon.Enabled = False
        Me.BtnBuscarNoEcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscarNoEcon.Location = New System.Drawing.Point(250, 16)
        Me.BtnBuscarNoEcon.Name = "BtnBuscarNoEcon"
        Me.BtnBuscarNoEcon.Size = New System.Drawing.Size(22, 21)
        Me.BtnBuscarNoEcon.TabIndex = 38
        Me.BtnBuscarNoEcon.Text = "..."
        '
        'lblEdoFis
        '
        Me.lblEdoFis.Location = New System.Drawing.Point(570, 20)
        Me.lblEdoFis.Name = "lblEdoFis"
        Me.lblEdoFis.Size = New System.Drawing.Size(45, 16)
        Me.lblEdoFis.TabIndex = 26
        '
        'lblPuertas
        '
        Me.lblPuertas.Location = New System.Drawing.Point(460, 124)
        Me.lblPuertas.Name = "lblPuertas"
        Me.lblPuertas.Size = New System.Drawing.Size(158, 16)
        Me.lblPuertas.TabIndex = 25
        '
        'lblPlacas
        '
        Me.lblPlacas.Location = New System.Drawing.Point(460, 104)
        Me.lblPlacas.Name = "lblPlacas"
        Me.lblPlacas.Size = New System.Drawing.Size(158, 16)
        Me.lblPlacas.TabIndex = 24
        '
        'lblSerie
        '
        Me.lblSerie.Location = New System.Drawing.Point(460, 84)
        Me.lblSerie.Name = "lblSerie"
        Me.lblSerie.Size = New System.Drawing.Size(158, 16)
        Me.lblSerie.TabIndex = 23
        '
        'lblCilindros
        '
        Me.lblCilindros.Location = New System.Drawing.Point(460, 64)
        Me.lblCilindros.Name = "lblCilindros"
        Me.lblCilindros.Size = New System.Drawing.Size(158, 16)
        Me.lblCilindros.TabIndex = 22
        '
        'lblColor
        '
        Me.lblColor.Location = New System.Drawing.Point(460, 43)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(158, 16)
        Me.lblColor.TabIndex = 21
        '
        'lblLinea
        '
        Me.lblLinea.Location = New System.Drawing.Point(63, 124)
        Me.lblLinea.Name = "lblLinea"
        Me.lblLinea.Size = New System.Drawing.Size(301, 16)
        Me.lblLinea.TabIndex = 20
        '
        'lblTipo
        '
        Me.lblTipo.Location = New System.Drawing.Point(63, 104)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(302, 16)
        Me.lblTipo.TabIndex = 19
        '
        'lblClase
        '
        Me.lblClase.Location = New System.Drawing.Point(63, 84)
        Me.lblClase.Name = "lblClase"
        Me.lblClase.Size = New System.Drawing.Size(261, 16)
        Me.lblClase.TabIndex = 18
        '
        'lblModelo
        '
        Me.lblModelo.Location = New System.Drawing.Point(63, 64)
        Me.lblModelo.Name = "lblModelo"
        Me.lblModelo.Size = New System.Drawing.Size(192, 16)
        Me.lblModelo.TabIndex = 17
        '
        'lblMarca
        '
        Me.lblMarca.Location = New System.Drawing.Point(63, 43)
        Me.lblMarca.Name = "lblMarca"
        Me.lblMarca.Size = New System.Drawing.Size(192, 16)
        Me.lblMarca.TabIndex = 16
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(380, 124)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(70, 16)
        Me.Label29.TabIndex = 15
        Me.Label29.Text = "No. Puertas:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(380, 83)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 16)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "Serie:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(380, 103)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(43, 16)
        Me.Label26.TabIndex = 12
        Me.Label26.Text = "Placas:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(9, 84)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 16)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "Clase:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(9, 103)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(31, 16)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "Tipo:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(380, 43)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(36, 16)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "Color:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(9, 121)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 16)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "Linea:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(380, 63)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(69, 16)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "No. Cilindro:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(500, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 16)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "Edo. Fisico:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(9, 63)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(46, 16)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Modelo:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(9, 43)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 16)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Marca:"
        '
        'tctlMantto
        '
        Me.tctlMantto.Alignment = System.Windows.Forms.TabAlignment.Right
        Me.tctlMantto.Controls.Add(Me.TabPage1)
        Me.tctlMantto.Controls.Add(Me.TabPage2)
        Me.tctlMantto.Enabled = False
        Me.tctlMantto.Location = New System.Drawing.Point(5, 208)
        Me.tctlMantto.Multiline = True
        Me.tctlMantto.Name = "tctlMantto"
        Me.tctlMantto.SelectedIndex = 0
        Me.tctlMantto.Size = New System.Drawing.Size(629, 209)
        Me.tctlMantto.TabIndex = 32
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtKm)
        Me.TabPage1.Controls.Add(Me.txtDescripServicio)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(602, 201)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Generales"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lvwServicios)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.txtObservaciones)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(602, 201)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Servicios"
        '
        'lvwServicios
        '
        Me.lvwServicios.CheckBoxes = True
        Me.lvwServicios.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colServicios, Me.colId_Servicio})
        Me.lvwServicios.FullRowSelect = True
        Me.lvwServicios.Location = New System.Drawing.Point(5, 17)
        Me.lvwServicios.Name = "lvwServicios"
        Me.lvwServicios.Size = New System.Drawing.Size(287, 185)
        Me.lvwServicios.TabIndex = 29
        '
        'colServicios
        '
        Me.colServicios.Text = ""
        Me.colServicios.Width = 265
        '
        'colId_Servicio
        '
        Me.colId_Servicio.Text = "Id_Servicio"
        Me.colId_Servicio.Width = 0
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 12)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Servicios :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(28, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 16)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "Folio Mantto. :"
        '
        'txtMantto
        '
        Me.txtMantto.BackColor = System.Drawing.Color.White
        Me.txtMantto.Enabled = False
        Me.txtMantto.Location = New System.Drawing.Point(118, 32)
        Me.txtMantto.MaxLength = 15
        Me.txtMantto.Name = "txtMantto"
        Me.txtMantto.Size = New System.Drawing.Size(136, 20)
        Me.txtMantto.TabIndex = 33
        Me.txtMantto.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(432, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 14)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "Fecha :"
        '
        'lblFecha
        '
        Me.lblFecha.Location = New System.Drawing.Point(485, 36)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(104, 13)
        Me.lblFecha.TabIndex = 36
        '
        'BtnBuscarMantto
        '
        Me.BtnBuscarMantto.Enabled = False
        Me.BtnBuscarMantto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscarMantto.Location = New System.Drawing.Point(258, 32)
        Me.BtnBuscarMantto.Name = "BtnBuscarMantto"
        Me.BtnBuscarMantto.Size = New System.Drawing.Size(22, 21)
        Me.BtnBuscarMantto.TabIndex = 37
        Me.BtnBuscarMantto.Text = "..."
        '
        'BtnActualizar
        '
        Me.BtnActualizar.Location = New System.Drawing.Point(285, 127)
        Me.BtnActualizar.Name = "BtnActualizar"
        Me.BtnActualizar.Size = New System.Drawing.Size(120, 71)
        Me.BtnActualizar.TabIndex = 40
        Me.BtnActualizar.Text = "Actualizar"
        Me.BtnActualizar.Visible = False
        '
        'BtnCreaTmp
        '
        Me.BtnCreaTmp.Location = New System.Drawing.Point(171, 126)
        Me.BtnCreaTmp.Name = "BtnCreaTmp"
        Me.BtnCreaTmp.Size = New System.Drawing.Size(108, 72)
        Me.BtnCreaTmp.TabIndex = 42
        Me.BtnCreaTmp.Text = "Crea Tmp_Mantto"
        Me.BtnCreaTmp.Visible = False
        '
        'FrmMantenimiento
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(641, 422)
        Me.Controls.Add(Me.BtnCreaTmp)
        Me.Controls.Add(Me.BtnActualizar)
        Me.Controls.Add(Me.BtnBuscarMantto)
        Me.Controls.Add(Me.lblFecha)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtMantto)
        Me.Controls.Add(Me.tctlMantto)
        Me.Controls.Add(Me.gpobVehiculo)
        Me.Controls.Add(Me.ToolBar1)
        ' FixedDialog y no FixedToolWindow: Mono no dibuja el menu (Reportes) de una ventana de herramientas
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Menu = Me.MnuMantenimiento
        Me.Name = "FrmMantenimiento"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mantenimiento y Servicio"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.gpobVehiculo.ResumeLayout(False)
        Me.tctlMantto.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MnuMantenimiento As System.Windows.Forms.MainMenu
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents tbbAgregar As System.Windows.Forms.ToolBarButton
    Friend WithEvents imgOpciones As System.Windows.Forms.ImageList
    Friend WithEvents tbbModificar As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbEliminar As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSeparador1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbImprimir As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAceptar As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbCancelar As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSalir As System.Windows.Forms.ToolBarButton
    Friend WithEvents gpobVehiculo As System.Windows.Forms.GroupBox
    Friend WithEvents lblEdoFis As System.Windows.Forms.Label
    Friend WithEvents lblPuertas As System.Windows.Forms.Label
    Friend WithEvents lblPlacas As System.Windows.Forms.Label
    Friend WithEvents lblSerie As System.Windows.Forms.Label
    Friend WithEvents lblCilindros As System.Windows.Forms.Label
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents lblLinea As System.Windows.Forms.Label
    Friend WithEvents lblTipo As System.Windows.Forms.Label
    Friend WithEvents lblClase As System.Windows.Forms.Label
    Friend WithEvents lblModelo As System.Windows.Forms.Label
    Friend WithEvents lblMarca As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNumEcon As System.Windows.Forms.TextBox
    Friend WithEvents dtpFechaServicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtImporte As System.Windows.Forms.TextBox
    Friend WithEvents txtNumFactura As System.Windows.Forms.TextBox
    Friend WithEvents rbtnCorrectivo As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnPreventivo As System.Windows.Forms.RadioButton
    Friend WithEvents txtDescripServicio As System.Windows.Forms.TextBox
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents txtKm As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMantto As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblFecha As System.Windows.Forms.Label
    Friend WithEvents mnuMantto As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAgregar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuActualizar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEliminar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLinea1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGuardar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCancelar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLinea2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuConsultar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLinea3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSalir As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReportes As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRptVehiculos As System.Windows.Forms.MenuItem
    Friend WithEvents CmbTaller As System.Windows.Forms.ComboBox
    Friend WithEvents colServicios As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnCreaTmp As System.Windows.Forms.Button
    Friend WithEvents BtnActualizar As System.Windows.Forms.Button
    Friend WithEvents lvwServicios As System.Windows.Forms.ListView
    Friend WithEvents BtnBuscarNoEcon As System.Windows.Forms.Button
    Friend WithEvents BtnBuscarMantto As System.Windows.Forms.Button
    Friend WithEvents tbbSeparador2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tctlMantto As System.Windows.Forms.TabControl
    Friend WithEvents colId_Servicio As System.Windows.Forms.ColumnHeader

End Class
