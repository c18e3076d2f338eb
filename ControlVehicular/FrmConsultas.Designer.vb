Partial Class FrmConsultas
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

    Friend WithEvents GbClaseCedula As System.Windows.Forms.GroupBox
    Friend WithEvents RbAlta As System.Windows.Forms.RadioButton
    Friend WithEvents RbBaja As System.Windows.Forms.RadioButton
    Friend WithEvents RbTransferencia As System.Windows.Forms.RadioButton
    Friend WithEvents IdCedula As System.Windows.Forms.ColumnHeader
    Friend WithEvents TxtEconomico As System.Windows.Forms.TextBox
    Friend WithEvents YearEjercicio As System.Windows.Forms.ColumnHeader
    Friend WithEvents Linea As System.Windows.Forms.ColumnHeader
    Friend WithEvents Marca As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Observaciones As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Fecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents NoEconomico As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents CmdSalir As System.Windows.Forms.Button
    Friend WithEvents CmdDatos As System.Windows.Forms.Button
    Friend WithEvents LvwCedula As System.Windows.Forms.ListView
    Friend WithEvents LvwVehiculos As System.Windows.Forms.ListView
    Friend WithEvents GbTipoCedula As System.Windows.Forms.GroupBox
    Friend WithEvents RbDependencia As System.Windows.Forms.RadioButton
    Friend WithEvents RbPatrimonio As System.Windows.Forms.RadioButton
    Friend WithEvents CmbEjercicio As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblDependencia As System.Windows.Forms.Label
    Friend WithEvents BtnImprimir As System.Windows.Forms.Button
    Friend WithEvents LblEstado As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Status As System.Windows.Forms.ColumnHeader
    Friend WithEvents TxtEconomicoAnterior As System.Windows.Forms.TextBox
    Friend WithEvents TxtEstado As System.Windows.Forms.TextBox
    Friend WithEvents NoCedula As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Clase As System.Windows.Forms.ColumnHeader
    Friend WithEvents Modelo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Serie As System.Windows.Forms.ColumnHeader
    Friend WithEvents Placas As System.Windows.Forms.ColumnHeader
    Friend WithEvents TipMov As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cedula As System.Windows.Forms.ColumnHeader

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GbClaseCedula = New System.Windows.Forms.GroupBox()
        Me.RbTransferencia = New System.Windows.Forms.RadioButton()
        Me.RbBaja = New System.Windows.Forms.RadioButton()
        Me.RbAlta = New System.Windows.Forms.RadioButton()
        Me.LvwCedula = New System.Windows.Forms.ListView()
        Me.IdCedula = New System.Windows.Forms.ColumnHeader()
        Me.YearEjercicio = New System.Windows.Forms.ColumnHeader()
        Me.Status = New System.Windows.Forms.ColumnHeader()
        Me.Observaciones = New System.Windows.Forms.ColumnHeader()
        Me.Fecha = New System.Windows.Forms.ColumnHeader()
        Me.NoCedula = New System.Windows.Forms.ColumnHeader()
        Me.Tipo = New System.Windows.Forms.ColumnHeader()
        Me.GbTipoCedula = New System.Windows.Forms.GroupBox()
        Me.RbDependencia = New System.Windows.Forms.RadioButton()
        Me.RbPatrimonio = New System.Windows.Forms.RadioButton()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdDatos = New System.Windows.Forms.Button()
        Me.LvwVehiculos = New System.Windows.Forms.ListView()
        Me.NoEconomico = New System.Windows.Forms.ColumnHeader()
        Me.Marca = New System.Windows.Forms.ColumnHeader()
        Me.Linea = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.Clase = New System.Windows.Forms.ColumnHeader()
        Me.Modelo = New System.Windows.Forms.ColumnHeader()
        Me.Serie = New System.Windows.Forms.ColumnHeader()
        Me.Placas = New System.Windows.Forms.ColumnHeader()
        Me.TipMov = New System.Windows.Forms.ColumnHeader()
        Me.Cedula = New System.Windows.Forms.ColumnHeader()
        Me.TxtEconomicoAnterior = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtEstado = New System.Windows.Forms.TextBox()
        Me.LblEstado = New System.Windows.Forms.Label()
        Me.TxtEconomico = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbEjercicio = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblDependencia = New System.Windows.Forms.Label()
        Me.BtnImprimir = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GbClaseCedula.SuspendLayout()
        Me.GbTipoCedula.SuspendLayout()
        Me.SuspendLayout()
        '
        'GbClaseCedula
        '
        Me.GbClaseCedula.Controls.Add(Me.RbTransferencia)
        Me.GbClaseCedula.Controls.Add(Me.RbBaja)
        Me.GbClaseCedula.Controls.Add(Me.RbAlta)
        Me.GbClaseCedula.Location = New System.Drawing.Point(16, 16)
        Me.GbClaseCedula.Name = "GbClaseCedula"
        Me.GbClaseCedula.Size = New System.Drawing.Size(408, 40)
        Me.GbClaseCedula.TabIndex = 0
        Me.GbClaseCedula.TabStop = False
        Me.GbClaseCedula.Text = " Seleccione la Clase de Cedula: "
        '
        'RbTransferencia
        '
        Me.RbTransferencia.Location = New System.Drawing.Point(304, 17)
        Me.RbTransferencia.Name = "RbTransferencia"
        Me.RbTransferencia.Size = New System.Drawing.Size(96, 16)
        Me.RbTransferencia.TabIndex = 2
        Me.RbTransferencia.Text = "Transferencia"
        '
        'RbBaja
        '
        Me.RbBaja.Location = New System.Drawing.Point(160, 17)
        Me.RbBaja.Name = "RbBaja"
        Me.RbBaja.Size = New System.Drawing.Size(88, 16)
        Me.RbBaja.TabIndex = 1
        Me.RbBaja.Text = "Baja"
        '
        'RbAlta
        '
        Me.RbAlta.Location = New System.Drawing.Point(16, 17)
        Me.RbAlta.Name = "RbAlta"
        Me.RbAlta.Size = New System.Drawing.Size(88, 16)
        Me.RbAlta.TabIndex = 0
        Me.RbAlta.Text = "Alta"
        '
        'LvwCedula
        '
        Me.LvwCedula.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IdCedula, Me.YearEjercicio, Me.Status, Me.Observaciones, Me.Fecha, Me.NoCedula, Me.Tipo})
        Me.LvwCedula.ForeColor = System.Drawing.Color.Black
        Me.LvwCedula.FullRowSelect = True
        Me.LvwCedula.GridLines = True
        Me.LvwCedula.HideSelection = False
        Me.LvwCedula.Location = New System.Drawing.Point(16, 140)
        Me.LvwCedula.MultiSelect = False
        Me.LvwCedula.Name = "LvwCedula"
        Me.LvwCedula.Size = New System.Drawing.Size(408, 120)
        Me.LvwCedula.TabIndex = 4
        '
        'IdCedula
        '
        Me.IdCedula.Text = "Id Cedula"
        Me.IdCedula.Width = 100
        '
        'YearEjercicio
        '
        Me.YearEjercicio.Text = "Año Ejer."
        '
        'Status
        '
        Me.Status.Text = "Estado"
        Me.Status.Width = 100
        '
        'Observaciones
        '
        Me.Observaciones.Text = "Observaciones"
        Me.Observaciones.Width = 250
        '
        'Fecha
        '
        Me.Fecha.Text = "Fecha"
        Me.Fecha.Width = 80
        '
        'NoCedula
        '
        Me.NoCedula.Text = "No. Céd."
        '
        'Tipo
        '
        Me.Tipo.Text = "Tipo"
        '
        'GbTipoCedula
        '
        Me.GbTipoCedula.Controls.Add(Me.RbDependencia)
        Me.GbTipoCedula.Controls.Add(Me.RbPatrimonio)
        Me.GbTipoCedula.Location = New System.Drawing.Point(16, 72)
        Me.GbTipoCedula.Name = "GbTipoCedula"
        Me.GbTipoCedula.Size = New System.Drawing.Size(256, 40)
        Me.GbTipoCedula.TabIndex = 3
        Me.GbTipoCedula.TabStop = False
        Me.GbTipoCedula.Text = "Tipo de Cédula"
        '
        'RbDependencia
        '
        Me.RbDependencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbDependencia.Location = New System.Drawing.Point(136, 17)
        Me.RbDependencia.Name = "RbDependencia"
        Me.RbDependencia.Size = New System.Drawing.Size(96, 16)
        Me.RbDependencia.TabIndex = 1
        Me.RbDependencia.Text = "Dependencia"
        '
        'RbPatrimonio
        '
        Me.RbPatrimonio.Checked = True
        Me.RbPatrimonio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbPatrimonio.Location = New System.Drawing.Point(16, 17)
        Me.RbPatrimonio.Name = "RbPatrimonio"
        Me.RbPatrimonio.Size = New System.Drawing.Size(80, 16)
        Me.RbPatrimonio.TabIndex = 0
        Me.RbPatrimonio.TabStop = True
        Me.RbPatrimonio.Text = "Patrimonio"
        '
        'CmdSalir
        '
        Me.CmdSalir.Location = New System.Drawing.Point(344, 497)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(72, 24)
        Me.CmdSalir.TabIndex = 71
        Me.CmdSalir.Text = "Salir"
        '
        'CmdDatos
        '
        Me.CmdDatos.Location = New System.Drawing.Point(176, 497)
        Me.CmdDatos.Name = "CmdDatos"
        Me.CmdDatos.Size = New System.Drawing.Size(72, 24)
        Me.CmdDatos.TabIndex = 69
        Me.CmdDatos.Text = "Consultar..."
        '
        'LvwVehiculos
        '
        Me.LvwVehiculos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NoEconomico, Me.Marca, Me.Linea, Me.ColumnHeader1, Me.Clase, Me.Modelo, Me.Serie, Me.Placas, Me.TipMov, Me.Cedula})
        Me.LvwVehiculos.ForeColor = System.Drawing.Color.Black
        Me.LvwVehiculos.FullRowSelect = True
        Me.LvwVehiculos.GridLines = True
        Me.LvwVehiculos.HideSelection = False
        Me.LvwVehiculos.Location = New System.Drawing.Point(16, 282)
        Me.LvwVehiculos.Name = "LvwVehiculos"
        Me.LvwVehiculos.Size = New System.Drawing.Size(408, 152)
        Me.LvwVehiculos.TabIndex = 68
        '
        'NoEconomico
        '
        Me.NoEconomico.Text = "No. Economico"
        Me.NoEconomico.Width = 100
        '
        'Marca
        '
        Me.Marca.Text = "Marca"
        Me.Marca.Width = 100
        '
        'Linea
        '
        Me.Linea.Text = "Linea"
        Me.Linea.Width = 100
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Tipo"
        Me.ColumnHeader1.Width = 104
        '
        'Clase
        '
        Me.Clase.Text = "Clase"
        Me.Clase.Width = 100
        '
        'Modelo
        '
        Me.Modelo.Text = "Modelo"
        Me.Modelo.Width = 100
        '
        'Serie
        '
        Me.Serie.Text = "Serie"
        Me.Serie.Width = 100
        '
        'Placas
        '
        Me.Placas.Text = "Placas"
        Me.Placas.Width = 100
        '
        'TipMov
        '
        Me.TipMov.Text = "TipMov"
        '
        'Cedula
        '
        Me.Cedula.Text = "Cedula"
        Me.Cedula.Width = 100
        '
        'TxtEconomicoAnterior
        '
        Me.TxtEconomicoAnterior.BackColor = System.Drawing.Color.White
        Me.TxtEconomicoAnterior.Location = New System.Drawing.Point(136, 461)
        Me.TxtEconomicoAnterior.Name = "TxtEconomicoAnterior"
        Me.TxtEconomicoAnterior.ReadOnly = True
        Me.TxtEconomicoAnterior.Size = New System.Drawing.Size(72, 20)
        Me.TxtEconomicoAnterior.TabIndex = 78
        Me.TxtEconomicoAnterior.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(136, 445)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 16)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "No. Anterior:"
        '
        'TxtEstado
        '
        Me.TxtEstado.BackColor = System.Drawing.Color.White
        Me.TxtEstado.Location = New System.Drawing.Point(264, 461)
        Me.TxtEstado.Name = "TxtEstado"
        Me.TxtEstado.ReadOnly = True
        Me.TxtEstado.Size = New System.Drawing.Size(160, 20)
        Me.TxtEstado.TabIndex = 76
        Me.TxtEstado.Text = ""
        '
        'LblEstado
        '
        Me.LblEstado.AutoSize = True
        Me.LblEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEstado.Location = New System.Drawing.Point(264, 445)
        Me.LblEstado.Name = "LblEstado"
        Me.LblEstado.Size = New System.Drawing.Size(68, 16)
        Me.LblEstado.TabIndex = 75
        Me.LblEstado.Text = "Estado Veh:"
        '
        'TxtEconomico
        '
        Me.TxtEconomico.BackColor = System.Drawing.Color.White
        Me.TxtEconomico.Location = New System.Drawing.Point(16, 461)
        Me.TxtEconomico.Name = "TxtEconomico"
        Me.TxtEconomico.ReadOnly = True
        Me.TxtEconomico.Size = New System.Drawing.Size(99, 20)
        Me.TxtEconomico.TabIndex = 74
        Me.TxtEconomico.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 445)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 16)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "No. Economico:"
        '
        'CmbEjercicio
        '
        Me.CmbEjercicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEjercicio.Items.AddRange(New Object() {"2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020"})
        Me.CmbEjercicio.Location = New System.Drawing.Point(328, 88)
        Me.CmbEjercicio.Name = "CmbEjercicio"
        Me.CmbEjercicio.Size = New System.Drawing.Size(96, 21)
        Me.CmbEjercicio.TabIndex = 80
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(328, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 16)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "Año de Ejercicio:"
        '
        'LblDependencia
        '
        Me.LblDependencia.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.LblDependencia.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDependencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDependencia.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblDependencia.Location = New System.Drawing.Point(16, 124)
        Me.LblDependencia.Name = "LblDependencia"
        Me.LblDependencia.Size = New System.Drawing.Size(408, 18)
        Me.LblDependencia.TabIndex = 81
        Me.LblDependencia.Text = "CEDULAS"
        '
        'BtnImprimir
        '
        Me.BtnImprimir.Location = New System.Drawing.Point(256, 497)
        Me.BtnImprimir.Name = "BtnImprimir"
        Me.BtnImprimir.Size = New System.Drawing.Size(80, 23)
        Me.BtnImprimir.TabIndex = 70
        Me.BtnImprimir.Text = "Ver Cédula"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(16, 265)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(408, 18)
        Me.Label3.TabIndex = 83
        Me.Label3.Text = "VEHICULOS"
        '
        'FrmConsultas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(440, 542)
        Me.Controls.Add(Me.BtnImprimir)
        Me.Controls.Add(Me.CmbEjercicio)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtEconomicoAnterior)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtEstado)
        Me.Controls.Add(Me.LblEstado)
        Me.Controls.Add(Me.TxtEconomico)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmdSalir)
        Me.Controls.Add(Me.CmdDatos)
        Me.Controls.Add(Me.LvwVehiculos)
        Me.Controls.Add(Me.GbTipoCedula)
        Me.Controls.Add(Me.GbClaseCedula)
        Me.Controls.Add(Me.LvwCedula)
        Me.Controls.Add(Me.LblDependencia)
        Me.Controls.Add(Me.Label3)
        Me.Name = "FrmConsultas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consultas "
        Me.GbClaseCedula.ResumeLayout(False)
        Me.GbTipoCedula.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
