Partial Public Class FrmListaVehiculos
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents NoEconomico As System.Windows.Forms.ColumnHeader
    Friend WithEvents Marca As System.Windows.Forms.ColumnHeader
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmListaVehiculos))
        Me.ListviewVehiculos = New System.Windows.Forms.ListView()
        Me.NoEconomico = New System.Windows.Forms.ColumnHeader()
        Me.Marca = New System.Windows.Forms.ColumnHeader()
        Me.Linea = New System.Windows.Forms.ColumnHeader()
        Me.Tipo = New System.Windows.Forms.ColumnHeader()
        Me.Clase = New System.Windows.Forms.ColumnHeader()
        Me.Modelo = New System.Windows.Forms.ColumnHeader()
        Me.Serie = New System.Windows.Forms.ColumnHeader()
        Me.Placas = New System.Windows.Forms.ColumnHeader()
        Me.TipMov = New System.Windows.Forms.ColumnHeader()
        Me.Cedula = New System.Windows.Forms.ColumnHeader()
        Me.Status = New System.Windows.Forms.ColumnHeader()
        Me.Empleado = New System.Windows.Forms.ColumnHeader()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbTipMov = New System.Windows.Forms.ComboBox()
        Me.CmdDatos = New System.Windows.Forms.Button()
        Me.ChkTodos = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtEconomico = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtEstado = New System.Windows.Forms.TextBox()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.LblStatusCedula = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtEconomicoAnterior = New System.Windows.Forms.TextBox()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.BtnModificar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ListviewVehiculos
        '
        Me.ListviewVehiculos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NoEconomico, Me.Marca, Me.Linea, Me.Tipo, Me.Clase, Me.Modelo, Me.Serie, Me.Placas, Me.TipMov, Me.Cedula, Me.Status, Me.Empleado})
        Me.ListviewVehiculos.ForeColor = System.Drawing.Color.Black
        Me.ListviewVehiculos.FullRowSelect = True
        Me.ListviewVehiculos.GridLines = True
        Me.ListviewVehiculos.HideSelection = False
        Me.ListviewVehiculos.Location = New System.Drawing.Point(0, 32)
        Me.ListviewVehiculos.Name = "ListviewVehiculos"
        Me.ListviewVehiculos.Size = New System.Drawing.Size(656, 312)
        Me.ListviewVehiculos.TabIndex = 53
        '
        'NoEconomico
        '
        Me.NoEconomico.Text = "No. Economico"
        Me.NoEconomico.Width = 120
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
        'Tipo
        '
        Me.Tipo.Text = "Tipo"
        Me.Tipo.Width = 100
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
        '
        'Status
        '
        Me.Status.Text = "Status"
        '
        'Empleado
        '
        Me.Empleado.Text = "Empleado"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 16)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Estado"
        '
        'CmbTipMov
        '
        Me.CmbTipMov.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipMov.Location = New System.Drawing.Point(51, 5)
        Me.CmbTipMov.Name = "CmbTipMov"
        Me.CmbTipMov.Size = New System.Drawing.Size(120, 21)
        Me.CmbTipMov.TabIndex = 55
        '
        'CmdDatos
        '
        Me.CmdDatos.Location = New System.Drawing.Point(494, 352)
        Me.CmdDatos.Name = "CmdDatos"
        Me.CmdDatos.Size = New System.Drawing.Size(72, 24)
        Me.CmdDatos.TabIndex = 58
        Me.CmdDatos.Text = "Consultar..."
        '
        'ChkTodos
        '
        Me.ChkTodos.Checked = True
        Me.ChkTodos.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTodos.Location = New System.Drawing.Point(191, 8)
        Me.ChkTodos.Name = "ChkTodos"
        Me.ChkTodos.Size = New System.Drawing.Size(72, 16)
        Me.ChkTodos.TabIndex = 59
        Me.ChkTodos.Text = "Ver todos"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 352)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 16)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "No. Economico:"
        '
        'TxtEconomico
        '
        Me.TxtEconomico.Location = New System.Drawing.Point(8, 368)
        Me.TxtEconomico.Name = "TxtEconomico"
        Me.TxtEconomico.Size = New System.Drawing.Size(99, 20)
        Me.TxtEconomico.TabIndex = 61
        Me.TxtEconomico.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(238, 352)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 16)
        Me.Label3.TabIndex = 62
        Me.Label3.Text = "Estado Veh:"
        '
        'TxtEstado
        '
        Me.TxtEstado.Location = New System.Drawing.Point(238, 368)
        Me.TxtEstado.Name = "TxtEstado"
        Me.TxtEstado.Size = New System.Drawing.Size(160, 20)
        Me.TxtEstado.TabIndex = 63
        Me.TxtEstado.Text = ""
        '
        'CmdSalir
        '
        Me.CmdSalir.Location = New System.Drawing.Point(574, 352)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(72, 24)
        Me.CmdSalir.TabIndex = 64
        Me.CmdSalir.Text = "Salir"
        '
        'LblStatusCedula
        '
        Me.LblStatusCedula.AutoSize = True
        Me.LblStatusCedula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStatusCedula.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.LblStatusCedula.Location = New System.Drawing.Point(513, 8)
        Me.LblStatusCedula.Name = "LblStatusCedula"
        Me.LblStatusCedula.Size = New System.Drawing.Size(110, 16)
        Me.LblStatusCedula.TabIndex = 65
        Me.LblStatusCedula.Text = "Estado de la Cédula"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(120, 352)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 16)
        Me.Label4.TabIndex = 66
        Me.Label4.Text = "No. Anterior:"
        '
        'TxtEconomicoAnterior
        '
        Me.TxtEconomicoAnterior.Location = New System.Drawing.Point(120, 368)
        Me.TxtEconomicoAnterior.Name = "TxtEconomicoAnterior"
        Me.TxtEconomicoAnterior.Size = New System.Drawing.Size(72, 20)
        Me.TxtEconomicoAnterior.TabIndex = 67
        Me.TxtEconomicoAnterior.Text = ""
        '
        'BtnBuscar
        '
        Me.BtnBuscar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBuscar.Image = CType(resources.GetObject("BtnBuscar.Image"), System.Drawing.Image)
        Me.BtnBuscar.Location = New System.Drawing.Point(200, 365)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(24, 24)
        Me.BtnBuscar.TabIndex = 68
        '
        'BtnModificar
        '
        Me.BtnModificar.Location = New System.Drawing.Point(406, 352)
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Size = New System.Drawing.Size(80, 24)
        Me.BtnModificar.TabIndex = 57
        Me.BtnModificar.Text = "Modificar"
        '
        'FrmListaVehiculos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(654, 396)
        Me.Controls.Add(Me.BtnModificar)
        Me.Controls.Add(Me.BtnBuscar)
        Me.Controls.Add(Me.TxtEconomicoAnterior)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LblStatusCedula)
        Me.Controls.Add(Me.CmdSalir)
        Me.Controls.Add(Me.TxtEstado)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtEconomico)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ChkTodos)
        Me.Controls.Add(Me.CmdDatos)
        Me.Controls.Add(Me.CmbTipMov)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListviewVehiculos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmListaVehiculos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lista de Vehiculos"
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents ListviewVehiculos As System.Windows.Forms.ListView
    Friend WithEvents Linea As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Clase As System.Windows.Forms.ColumnHeader
    Friend WithEvents Modelo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Serie As System.Windows.Forms.ColumnHeader
    Friend WithEvents Empleado As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmdDatos As System.Windows.Forms.Button
    Friend WithEvents CmbTipMov As System.Windows.Forms.ComboBox
    Friend WithEvents ChkTodos As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtEconomico As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtEstado As System.Windows.Forms.TextBox
    Friend WithEvents CmdSalir As System.Windows.Forms.Button
    Friend WithEvents LblStatusCedula As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnBuscar As System.Windows.Forms.Button
    Friend WithEvents TxtEconomicoAnterior As System.Windows.Forms.TextBox
    ' Agregadas para hacer modificación de No. de Placa ********************************************************************
    Friend WithEvents BtnModificar As System.Windows.Forms.Button
    Friend WithEvents Placas As System.Windows.Forms.ColumnHeader
    Friend WithEvents TipMov As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cedula As System.Windows.Forms.ColumnHeader
    Friend WithEvents Status As System.Windows.Forms.ColumnHeader
    '************************************************************************************************************************

End Class
