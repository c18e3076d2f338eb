<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCrearCedulas
    Inherits System.Windows.Forms.Form

    '****************************************************************************************************
    '*  NOMBRE:
    '*               InitializeComponent
    '*  FUNCION:
    '*               Creacion de componentes que conforman el formulario principal
    '*  PARAMETROS:
    '*               ninguno
    '*  VALORES DE RETORNO:
    '*               ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
#Region " Código generado por el Diseñador de Windows Forms "

    'El Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmbEjercicio As System.Windows.Forms.ComboBox
    Friend WithEvents TxtDependencia As System.Windows.Forms.TextBox
    Friend WithEvents TxtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents DtFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtNoCedula As System.Windows.Forms.TextBox
    Friend WithEvents CmdAceptar As System.Windows.Forms.Button
    Friend WithEvents CmdSalir As System.Windows.Forms.Button
    Friend WithEvents LblCedula As System.Windows.Forms.Label
    Friend WithEvents GpoClaseCed As System.Windows.Forms.GroupBox
    Friend WithEvents RbAlta As System.Windows.Forms.RadioButton
    Friend WithEvents RbTransferencia As System.Windows.Forms.RadioButton
    Friend WithEvents RbBaja As System.Windows.Forms.RadioButton
    Friend WithEvents GpoTipoCedula As System.Windows.Forms.GroupBox
    Friend WithEvents RbDependencia As System.Windows.Forms.RadioButton
    Friend WithEvents RbPatrimonio As System.Windows.Forms.RadioButton
    Friend WithEvents GpoDatosCedula As System.Windows.Forms.GroupBox
    Friend WithEvents LblNoCedula As System.Windows.Forms.Label
    Friend WithEvents CmbDepReceptora As System.Windows.Forms.ComboBox
    Friend WithEvents LblDepReceptora As System.Windows.Forms.Label
    Friend WithEvents LblDependencia As System.Windows.Forms.Label
    Friend WithEvents GpoDatosResponsables As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtNombreR As System.Windows.Forms.TextBox
    Friend WithEvents TxtPuestoR As System.Windows.Forms.TextBox
    Friend WithEvents TxtNombreE As System.Windows.Forms.TextBox
    Friend WithEvents TxtPuestoE As System.Windows.Forms.TextBox
    Friend WithEvents GpoTipoBaja As System.Windows.Forms.GroupBox
    Friend WithEvents CmbTipoBaja As System.Windows.Forms.ComboBox
    Friend WithEvents ChkIngresaAlmacenes As System.Windows.Forms.CheckBox

    '****************************************************************************************************
    '*  NOMBRE:
    '*               InitializeComponent
    '*  FUNCION:
    '*               Mètodo requerido para admitir el Diseñador
    '*               No se puede modificar el contenido del mètodo con el editor de cödigo.
    '*  PARAMETROS:
    '*               ninguno
    '*  VALORES DE RETORNO:
    '*               ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmCrearCedulas))
        Me.GpoClaseCed = New System.Windows.Forms.GroupBox()
        Me.RbAlta = New System.Windows.Forms.RadioButton()
        Me.RbTransferencia = New System.Windows.Forms.RadioButton()
        Me.RbBaja = New System.Windows.Forms.RadioButton()
        Me.GpoTipoCedula = New System.Windows.Forms.GroupBox()
        Me.RbDependencia = New System.Windows.Forms.RadioButton()
        Me.RbPatrimonio = New System.Windows.Forms.RadioButton()
        Me.GpoDatosCedula = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtDescripcion = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DtFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtNoCedula = New System.Windows.Forms.TextBox()
        Me.CmbEjercicio = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtDependencia = New System.Windows.Forms.TextBox()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.LblCedula = New System.Windows.Forms.Label()
        Me.LblNoCedula = New System.Windows.Forms.Label()
        Me.CmbDepReceptora = New System.Windows.Forms.ComboBox()
        Me.LblDepReceptora = New System.Windows.Forms.Label()
        Me.LblDependencia = New System.Windows.Forms.Label()
        Me.GpoDatosResponsables = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtPuestoE = New System.Windows.Forms.TextBox()
        Me.TxtNombreE = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtPuestoR = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtNombreR = New System.Windows.Forms.TextBox()
        Me.GpoTipoBaja = New System.Windows.Forms.GroupBox()
        Me.ChkIngresaAlmacenes = New System.Windows.Forms.CheckBox()
        Me.CmbTipoBaja = New System.Windows.Forms.ComboBox()
        Me.GpoClaseCed.SuspendLayout()
        Me.GpoTipoCedula.SuspendLayout()
        Me.GpoDatosCedula.SuspendLayout()
        Me.GpoDatosResponsables.SuspendLayout()
        Me.GpoTipoBaja.SuspendLayout()
        Me.SuspendLayout()
        '
        'GpoClaseCed
        '
        Me.GpoClaseCed.Controls.Add(Me.RbAlta)
        Me.GpoClaseCed.Controls.Add(Me.RbTransferencia)
        Me.GpoClaseCed.Controls.Add(Me.RbBaja)
        Me.GpoClaseCed.Location = New System.Drawing.Point(8, 8)
        Me.GpoClaseCed.Name = "GpoClaseCed"
        Me.GpoClaseCed.Size = New System.Drawing.Size(216, 40)
        Me.GpoClaseCed.TabIndex = 0
        Me.GpoClaseCed.TabStop = False
        Me.GpoClaseCed.Text = "Clase de Cédula"
        '
        'RbAlta
        '
        Me.RbAlta.Checked = True
        Me.RbAlta.Location = New System.Drawing.Point(8, 16)
        Me.RbAlta.Name = "RbAlta"
        Me.RbAlta.Size = New System.Drawing.Size(48, 16)
        Me.RbAlta.TabIndex = 2
        Me.RbAlta.TabStop = True
        Me.RbAlta.Text = "Alta"
        '
        'RbTransferencia
        '
        Me.RbTransferencia.Location = New System.Drawing.Point(112, 16)
        Me.RbTransferencia.Name = "RbTransferencia"
        Me.RbTransferencia.Size = New System.Drawing.Size(96, 16)
        Me.RbTransferencia.TabIndex = 1
        Me.RbTransferencia.Text = "Transferencia"
        '
        'RbBaja
        '
        Me.RbBaja.Location = New System.Drawing.Point(56, 16)
        Me.RbBaja.Name = "RbBaja"
        Me.RbBaja.Size = New System.Drawing.Size(48, 16)
        Me.RbBaja.TabIndex = 0
        Me.RbBaja.Text = "Baja"
        '
        'GpoTipoCedula
        '
        Me.GpoTipoCedula.Controls.Add(Me.RbDependencia)
        Me.GpoTipoCedula.Controls.Add(Me.RbPatrimonio)
        Me.GpoTipoCedula.Location = New System.Drawing.Point(232, 8)
        Me.GpoTipoCedula.Name = "GpoTipoCedula"
        Me.GpoTipoCedula.Size = New System.Drawing.Size(208, 40)
        Me.GpoTipoCedula.TabIndex = 1
        Me.GpoTipoCedula.TabStop = False
        Me.GpoTipoCedula.Text = "Tipo de Cédula"
        '
        'RbDependencia
        '
        Me.RbDependencia.Location = New System.Drawing.Point(104, 16)
        Me.RbDependencia.Name = "RbDependencia"
        Me.RbDependencia.Size = New System.Drawing.Size(92, 16)
        Me.RbDependencia.TabIndex = 4
        Me.RbDependencia.Text = "Dependencia"
        '
        'RbPatrimonio
        '
        Me.RbPatrimonio.Location = New System.Drawing.Point(8, 16)
        Me.RbPatrimonio.Name = "RbPatrimonio"
        Me.RbPatrimonio.Size = New System.Drawing.Size(80, 16)
        Me.RbPatrimonio.TabIndex = 3
        Me.RbPatrimonio.Text = "Patrimonio"
        '
        'GpoDatosCedula
        '
        Me.GpoDatosCedula.Controls.Add(Me.Label5)
        Me.GpoDatosCedula.Controls.Add(Me.TxtDescripcion)
        Me.GpoDatosCedula.Controls.Add(Me.Label4)
        Me.GpoDatosCedula.Controls.Add(Me.DtFecha)
        Me.GpoDatosCedula.Controls.Add(Me.Label3)
        Me.GpoDatosCedula.Controls.Add(Me.TxtNoCedula)
        Me.GpoDatosCedula.Controls.Add(Me.CmbEjercicio)
        Me.GpoDatosCedula.Controls.Add(Me.Label2)
        Me.GpoDatosCedula.Controls.Add(Me.Label1)
        Me.GpoDatosCedula.Controls.Add(Me.TxtDependencia)
        Me.GpoDatosCedula.Location = New System.Drawing.Point(8, 72)
        Me.GpoDatosCedula.Name = "GpoDatosCedula"
        Me.GpoDatosCedula.Size = New System.Drawing.Size(432, 112)
        Me.GpoDatosCedula.TabIndex = 2
        Me.GpoDatosCedula.TabStop = False
        Me.GpoDatosCedula.Text = "Datos de la Cédula"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Descripción"
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDescripcion.Location = New System.Drawing.Point(8, 72)
        Me.TxtDescripcion.Multiline = True
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.Size = New System.Drawing.Size(408, 32)
        Me.TxtDescripcion.TabIndex = 4
        Me.TxtDescripcion.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(328, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Fecha Creación"
        '
        'DtFecha
        '
        Me.DtFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtFecha.Location = New System.Drawing.Point(328, 32)
        Me.DtFecha.Name = "DtFecha"
        Me.DtFecha.Size = New System.Drawing.Size(88, 20)
        Me.DtFecha.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(224, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "No. de Cédula"
        '
        'TxtNoCedula
        '
        Me.TxtNoCedula.Location = New System.Drawing.Point(224, 32)
        Me.TxtNoCedula.MaxLength = 5
        Me.TxtNoCedula.Name = "TxtNoCedula"
        Me.TxtNoCedula.ReadOnly = True
        Me.TxtNoCedula.Size = New System.Drawing.Size(88, 20)
        Me.TxtNoCedula.TabIndex = 2
        Me.TxtNoCedula.Text = ""
        '
        'CmbEjercicio
        '
        Me.CmbEjercicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEjercicio.Items.AddRange(New Object() {"2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020"})
        Me.CmbEjercicio.Location = New System.Drawing.Point(112, 32)
        Me.CmbEjercicio.Name = "CmbEjercicio"
        Me.CmbEjercicio.Size = New System.Drawing.Size(96, 21)
        Me.CmbEjercicio.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(112, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Año de Ejercicio"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Clave Depend"
        '
        'TxtDependencia
        '
        Me.TxtDependencia.Location = New System.Drawing.Point(8, 32)
        Me.TxtDependencia.MaxLength = 5
        Me.TxtDependencia.Name = "TxtDependencia"
        Me.TxtDependencia.ReadOnly = True
        Me.TxtDependencia.Size = New System.Drawing.Size(88, 20)
        Me.TxtDependencia.TabIndex = 0
        Me.TxtDependencia.Text = ""
        '
        'CmdAceptar
        '
        Me.CmdAceptar.ForeColor = System.Drawing.Color.Blue
        Me.CmdAceptar.Image = CType(resources.GetObject("CmdAceptar.Image"), System.Drawing.Image)
        Me.CmdAceptar.Location = New System.Drawing.Point(360, 312)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(32, 32)
        Me.CmdAceptar.TabIndex = 5
        '
        'CmdSalir
        '
        Me.CmdSalir.Image = CType(resources.GetObject("CmdSalir.Image"), System.Drawing.Image)
        Me.CmdSalir.Location = New System.Drawing.Point(400, 312)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(32, 32)
        Me.CmdSalir.TabIndex = 6
        '
        'LblCedula
        '
        Me.LblCedula.AutoSize = True
        Me.LblCedula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCedula.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCedula.Location = New System.Drawing.Point(264, 51)
        Me.LblCedula.Name = "LblCedula"
        Me.LblCedula.Size = New System.Drawing.Size(64, 16)
        Me.LblCedula.TabIndex = 6
        Me.LblCedula.Text = "No. Cédula:"
        Me.LblCedula.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblNoCedula
        '
        Me.LblNoCedula.AutoSize = True
        Me.LblNoCedula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNoCedula.ForeColor = System.Drawing.Color.Blue
        Me.LblNoCedula.Location = New System.Drawing.Point(328, 51)
        Me.LblNoCedula.Name = "LblNoCedula"
        Me.LblNoCedula.Size = New System.Drawing.Size(110, 16)
        Me.LblNoCedula.TabIndex = 7
        Me.LblNoCedula.Text = "XXXXXXXXXXXXXX"
        Me.LblNoCedula.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbDepReceptora
        '
        Me.CmbDepReceptora.Location = New System.Drawing.Point(16, 320)
        Me.CmbDepReceptora.Name = "CmbDepReceptora"
        Me.CmbDepReceptora.Size = New System.Drawing.Size(320, 21)
        Me.CmbDepReceptora.TabIndex = 8
        Me.CmbDepReceptora.Visible = False
        '
        'LblDepReceptora
        '
        Me.LblDepReceptora.AutoSize = True
        Me.LblDepReceptora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDepReceptora.ForeColor = System.Drawing.Color.Black
        Me.LblDepReceptora.Location = New System.Drawing.Point(16, 304)
        Me.LblDepReceptora.Name = "LblDepReceptora"
        Me.LblDepReceptora.Size = New System.Drawing.Size(86, 16)
        Me.LblDepReceptora.TabIndex = 9
        Me.LblDepReceptora.Text = "Dep. Receptora"
        Me.LblDepReceptora.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblDepReceptora.Visible = False
        '
        'LblDependencia
        '
        Me.LblDependencia.AutoSize = True
        Me.LblDependencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDependencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDependencia.Location = New System.Drawing.Point(8, 51)
        Me.LblDependencia.Name = "LblDependencia"
        Me.LblDependencia.Size = New System.Drawing.Size(71, 16)
        Me.LblDependencia.TabIndex = 10
        Me.LblDependencia.Text = "Dependencia"
        Me.LblDependencia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GpoDatosResponsables
        '
        Me.GpoDatosResponsables.Controls.Add(Me.Label10)
        Me.GpoDatosResponsables.Controls.Add(Me.Label8)
        Me.GpoDatosResponsables.Controls.Add(Me.TxtPuestoE)
        Me.GpoDatosResponsables.Controls.Add(Me.TxtNombreE)
        Me.GpoDatosResponsables.Controls.Add(Me.Label7)
        Me.GpoDatosResponsables.Controls.Add(Me.TxtPuestoR)
        Me.GpoDatosResponsables.Controls.Add(Me.Label6)
        Me.GpoDatosResponsables.Controls.Add(Me.TxtNombreR)
        Me.GpoDatosResponsables.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GpoDatosResponsables.ForeColor = System.Drawing.Color.Navy
        Me.GpoDatosResponsables.Location = New System.Drawing.Point(8, 192)
        Me.GpoDatosResponsables.Name = "GpoDatosResponsables"
        Me.GpoDatosResponsables.Size = New System.Drawing.Size(432, 104)
        Me.GpoDatosResponsables.TabIndex = 3
        Me.GpoDatosResponsables.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(137, 16)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Nombre del Responsable"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(224, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 16)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Puesto Responsable"
        '
        'TxtPuestoE
        '
        Me.TxtPuestoE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPuestoE.Location = New System.Drawing.Point(224, 72)
        Me.TxtPuestoE.MaxLength = 60
        Me.TxtPuestoE.Name = "TxtPuestoE"
        Me.TxtPuestoE.Size = New System.Drawing.Size(192, 20)
        Me.TxtPuestoE.TabIndex = 3
        Me.TxtPuestoE.Text = ""
        '
        'TxtNombreE
        '
        Me.TxtNombreE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNombreE.Location = New System.Drawing.Point(8, 72)
        Me.TxtNombreE.MaxLength = 60
        Me.TxtNombreE.Name = "TxtNombreE"
        Me.TxtNombreE.Size = New System.Drawing.Size(192, 20)
        Me.TxtNombreE.TabIndex = 2
        Me.TxtNombreE.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(224, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Puesto Elabora"
        '
        'TxtPuestoR
        '
        Me.TxtPuestoR.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPuestoR.Location = New System.Drawing.Point(224, 24)
        Me.TxtPuestoR.MaxLength = 60
        Me.TxtPuestoR.Name = "TxtPuestoR"
        Me.TxtPuestoR.Size = New System.Drawing.Size(192, 20)
        Me.TxtPuestoR.TabIndex = 1
        Me.TxtPuestoR.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(138, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Nombre de quien Elabora"
        '
        'TxtNombreR
        '
        Me.TxtNombreR.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNombreR.Location = New System.Drawing.Point(8, 24)
        Me.TxtNombreR.MaxLength = 60
        Me.TxtNombreR.Name = "TxtNombreR"
        Me.TxtNombreR.Size = New System.Drawing.Size(192, 20)
        Me.TxtNombreR.TabIndex = 0
        Me.TxtNombreR.Text = ""
        '
        'GpoTipoBaja
        '
        Me.GpoTipoBaja.Controls.Add(Me.ChkIngresaAlmacenes)
        Me.GpoTipoBaja.Controls.Add(Me.CmbTipoBaja)
        Me.GpoTipoBaja.Location = New System.Drawing.Point(8, 304)
        Me.GpoTipoBaja.Name = "GpoTipoBaja"
        Me.GpoTipoBaja.Size = New System.Drawing.Size(336, 48)
        Me.GpoTipoBaja.TabIndex = 4
        Me.GpoTipoBaja.TabStop = False
        Me.GpoTipoBaja.Text = "Tipo de Baja"
        Me.GpoTipoBaja.Visible = False
        '
        'ChkIngresaAlmacenes
        '
        Me.ChkIngresaAlmacenes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIngresaAlmacenes.ForeColor = System.Drawing.Color.Black
        Me.ChkIngresaAlmacenes.Location = New System.Drawing.Point(176, 20)
        Me.ChkIngresaAlmacenes.Name = "ChkIngresaAlmacenes"
        Me.ChkIngresaAlmacenes.Size = New System.Drawing.Size(144, 16)
        Me.ChkIngresaAlmacenes.TabIndex = 1
        Me.ChkIngresaAlmacenes.Text = "¿Ingresar a Almacenes?"
        '
        'CmbTipoBaja
        '
        Me.CmbTipoBaja.Items.AddRange(New Object() {"2005", "2006", "2007"})
        Me.CmbTipoBaja.Location = New System.Drawing.Point(8, 16)
        Me.CmbTipoBaja.Name = "CmbTipoBaja"
        Me.CmbTipoBaja.Size = New System.Drawing.Size(160, 21)
        Me.CmbTipoBaja.TabIndex = 0
        '
        'FrmCrearCedulas
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(448, 357)
        Me.Controls.Add(Me.GpoTipoBaja)
        Me.Controls.Add(Me.GpoDatosResponsables)
        Me.Controls.Add(Me.LblDepReceptora)
        Me.Controls.Add(Me.CmbDepReceptora)
        Me.Controls.Add(Me.LblNoCedula)
        Me.Controls.Add(Me.LblCedula)
        Me.Controls.Add(Me.CmdSalir)
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.GpoDatosCedula)
        Me.Controls.Add(Me.GpoTipoCedula)
        Me.Controls.Add(Me.GpoClaseCed)
        Me.Controls.Add(Me.LblDependencia)
        Me.ForeColor = System.Drawing.Color.Black
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCrearCedulas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Crear Cédulas"
        Me.GpoClaseCed.ResumeLayout(False)
        Me.GpoTipoCedula.ResumeLayout(False)
        Me.GpoDatosCedula.ResumeLayout(False)
        Me.GpoDatosResponsables.ResumeLayout(False)
        Me.GpoTipoBaja.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
