Partial Class FrmModificarNoPlaca
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtEconomico As System.Windows.Forms.TextBox
    Friend WithEvents CmbClasificacion As System.Windows.Forms.ComboBox
    Friend WithEvents CmdSalir As System.Windows.Forms.Button
    Friend WithEvents CmdAceptar As System.Windows.Forms.Button
    Friend WithEvents GpoDatosCedula As System.Windows.Forms.GroupBox
    Friend WithEvents TxtPlacas As System.Windows.Forms.TextBox
    Friend WithEvents TxtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblObservaciones As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbEdoFisico As System.Windows.Forms.ComboBox

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmModificarNoPlaca))
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtEconomico = New System.Windows.Forms.TextBox()
        Me.CmbClasificacion = New System.Windows.Forms.ComboBox()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.GpoDatosCedula = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbEdoFisico = New System.Windows.Forms.ComboBox()
        Me.TxtPlacas = New System.Windows.Forms.TextBox()
        Me.TxtObservaciones = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblObservaciones = New System.Windows.Forms.Label()
        Me.GpoDatosCedula.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(216, 8)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(74, 16)
        Me.Label27.TabIndex = 44
        Me.Label27.Text = "Clasificación:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 16)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Número Económico"
        '
        'TxtEconomico
        '
        Me.TxtEconomico.BackColor = System.Drawing.Color.White
        Me.TxtEconomico.Enabled = False
        Me.TxtEconomico.Location = New System.Drawing.Point(8, 24)
        Me.TxtEconomico.MaxLength = 11
        Me.TxtEconomico.Name = "TxtEconomico"
        Me.TxtEconomico.Size = New System.Drawing.Size(136, 20)
        Me.TxtEconomico.TabIndex = 41
        Me.TxtEconomico.Text = ""
        '
        'CmbClasificacion
        '
        Me.CmbClasificacion.BackColor = System.Drawing.Color.White
        Me.CmbClasificacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbClasificacion.Enabled = False
        Me.CmbClasificacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbClasificacion.Location = New System.Drawing.Point(216, 24)
        Me.CmbClasificacion.Name = "CmbClasificacion"
        Me.CmbClasificacion.Size = New System.Drawing.Size(128, 21)
        Me.CmbClasificacion.TabIndex = 43
        '
        'CmdSalir
        '
        Me.CmdSalir.Image = CType(resources.GetObject("CmdSalir.Image"), System.Drawing.Image)
        Me.CmdSalir.Location = New System.Drawing.Point(584, 200)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(32, 32)
        Me.CmdSalir.TabIndex = 54
        '
        'CmdAceptar
        '
        Me.CmdAceptar.ForeColor = System.Drawing.Color.Blue
        Me.CmdAceptar.Image = CType(resources.GetObject("CmdAceptar.Image"), System.Drawing.Image)
        Me.CmdAceptar.Location = New System.Drawing.Point(544, 200)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(32, 32)
        Me.CmdAceptar.TabIndex = 53
        '
        'GpoDatosCedula
        '
        Me.GpoDatosCedula.Controls.Add(Me.Label2)
        Me.GpoDatosCedula.Controls.Add(Me.CmbEdoFisico)
        Me.GpoDatosCedula.Controls.Add(Me.TxtPlacas)
        Me.GpoDatosCedula.Controls.Add(Me.TxtObservaciones)
        Me.GpoDatosCedula.Controls.Add(Me.Label8)
        Me.GpoDatosCedula.Controls.Add(Me.LblObservaciones)
        Me.GpoDatosCedula.Location = New System.Drawing.Point(8, 53)
        Me.GpoDatosCedula.Name = "GpoDatosCedula"
        Me.GpoDatosCedula.Size = New System.Drawing.Size(608, 139)
        Me.GpoDatosCedula.TabIndex = 51
        Me.GpoDatosCedula.TabStop = False
        Me.GpoDatosCedula.Text = "Datos de la Cédula"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(208, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 16)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "Estado Fisico:"
        '
        'CmbEdoFisico
        '
        Me.CmbEdoFisico.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEdoFisico.Items.AddRange(New Object() {"BUENO", "REGULAR", "MALO"})
        Me.CmbEdoFisico.Location = New System.Drawing.Point(208, 40)
        Me.CmbEdoFisico.Name = "CmbEdoFisico"
        Me.CmbEdoFisico.Size = New System.Drawing.Size(116, 21)
        Me.CmbEdoFisico.TabIndex = 51
        '
        'TxtPlacas
        '
        Me.TxtPlacas.BackColor = System.Drawing.Color.White
        Me.TxtPlacas.Location = New System.Drawing.Point(16, 40)
        Me.TxtPlacas.MaxLength = 10
        Me.TxtPlacas.Name = "TxtPlacas"
        Me.TxtPlacas.Size = New System.Drawing.Size(168, 20)
        Me.TxtPlacas.TabIndex = 50
        Me.TxtPlacas.Text = ""
        '
        'TxtObservaciones
        '
        Me.TxtObservaciones.BackColor = System.Drawing.Color.White
        Me.TxtObservaciones.Location = New System.Drawing.Point(16, 88)
        Me.TxtObservaciones.Multiline = True
        Me.TxtObservaciones.Name = "TxtObservaciones"
        Me.TxtObservaciones.Size = New System.Drawing.Size(576, 32)
        Me.TxtObservaciones.TabIndex = 52
        Me.TxtObservaciones.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 16)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "Placas:"
        '
        'LblObservaciones
        '
        Me.LblObservaciones.AutoSize = True
        Me.LblObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObservaciones.Location = New System.Drawing.Point(16, 72)
        Me.LblObservaciones.Name = "LblObservaciones"
        Me.LblObservaciones.Size = New System.Drawing.Size(86, 16)
        Me.LblObservaciones.TabIndex = 51
        Me.LblObservaciones.Text = "Observaciones:"
        '
        'FrmModificarNoPlaca
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(624, 246)
        Me.Controls.Add(Me.GpoDatosCedula)
        Me.Controls.Add(Me.CmdSalir)
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtEconomico)
        Me.Controls.Add(Me.CmbClasificacion)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmModificarNoPlaca"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modificar el No. de Placa y el Estado Fisico del vehículo"
        Me.GpoDatosCedula.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
