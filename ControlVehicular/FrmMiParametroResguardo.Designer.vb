Partial Class FrmMiParametroResguardo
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
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button
    Friend WithEvents TxtEconomico As System.Windows.Forms.TextBox
    Friend WithEvents CmbFiltrar As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtpFec_Final As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DtpFec_Inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtMiParametroResguardo As System.Windows.Forms.TextBox
    Friend WithEvents GpoFiltrarEconomico As System.Windows.Forms.GroupBox
    Friend WithEvents GpoFiltrarEmpleado As System.Windows.Forms.GroupBox
    Friend WithEvents GpoFiltrarFecha As System.Windows.Forms.GroupBox
    Friend WithEvents GpoFiltrarArea As System.Windows.Forms.GroupBox
    Friend WithEvents ChkIncluirAreas As System.Windows.Forms.CheckBox
    Friend WithEvents CmbEmpleado As System.Windows.Forms.ComboBox
    Friend WithEvents CmbAreas As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmMiParametroResguardo))
        Me.BtnCancelar = New System.Windows.Forms.Button
        Me.BtnAceptar = New System.Windows.Forms.Button
        Me.GpoFiltrarEconomico = New System.Windows.Forms.GroupBox
        Me.TxtEconomico = New System.Windows.Forms.TextBox
        Me.GpoFiltrarEmpleado = New System.Windows.Forms.GroupBox
        Me.CmbEmpleado = New System.Windows.Forms.ComboBox
        Me.CmbFiltrar = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GpoFiltrarFecha = New System.Windows.Forms.GroupBox
        Me.DtpFec_Final = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.DtpFec_Inicial = New System.Windows.Forms.DateTimePicker
        Me.TxtMiParametroResguardo = New System.Windows.Forms.TextBox
        Me.GpoFiltrarArea = New System.Windows.Forms.GroupBox
        Me.ChkIncluirAreas = New System.Windows.Forms.CheckBox
        Me.CmbAreas = New System.Windows.Forms.ComboBox
        Me.GpoFiltrarEconomico.SuspendLayout()
        Me.GpoFiltrarEmpleado.SuspendLayout()
        Me.GpoFiltrarFecha.SuspendLayout()
        Me.GpoFiltrarArea.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(80, 224)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(64, 21)
        Me.BtnCancelar.TabIndex = 79
        Me.BtnCancelar.Text = "&Cancelar"
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Location = New System.Drawing.Point(8, 224)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(64, 21)
        Me.BtnAceptar.TabIndex = 78
        Me.BtnAceptar.Text = "&Aceptar"
        '
        'GpoFiltrarEconomico
        '
        Me.GpoFiltrarEconomico.Controls.Add(Me.TxtEconomico)
        Me.GpoFiltrarEconomico.Enabled = False
        Me.GpoFiltrarEconomico.Location = New System.Drawing.Point(8, 40)
        Me.GpoFiltrarEconomico.Name = "GpoFiltrarEconomico"
        Me.GpoFiltrarEconomico.Size = New System.Drawing.Size(104, 56)
        Me.GpoFiltrarEconomico.TabIndex = 84
        Me.GpoFiltrarEconomico.TabStop = False
        Me.GpoFiltrarEconomico.Text = "No. Economico"
        '
        'TxtEconomico
        '
        Me.TxtEconomico.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEconomico.Location = New System.Drawing.Point(8, 24)
        Me.TxtEconomico.MaxLength = 11
        Me.TxtEconomico.Name = "TxtEconomico"
        Me.TxtEconomico.Size = New System.Drawing.Size(88, 20)
        Me.TxtEconomico.TabIndex = 84
        Me.TxtEconomico.Text = ""
        '
        'GpoFiltrarEmpleado
        '
        Me.GpoFiltrarEmpleado.Controls.Add(Me.CmbEmpleado)
        Me.GpoFiltrarEmpleado.Enabled = False
        Me.GpoFiltrarEmpleado.Location = New System.Drawing.Point(8, 96)
        Me.GpoFiltrarEmpleado.Name = "GpoFiltrarEmpleado"
        Me.GpoFiltrarEmpleado.Size = New System.Drawing.Size(312, 48)
        Me.GpoFiltrarEmpleado.TabIndex = 85
        Me.GpoFiltrarEmpleado.TabStop = False
        Me.GpoFiltrarEmpleado.Text = "Empleado"
        '
        'CmbEmpleado
        '
        Me.CmbEmpleado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEmpleado.Location = New System.Drawing.Point(8, 16)
        Me.CmbEmpleado.Name = "CmbEmpleado"
        Me.CmbEmpleado.Size = New System.Drawing.Size(296, 21)
        Me.CmbEmpleado.TabIndex = 16
        '
        'CmbFiltrar
        '
        Me.CmbFiltrar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFiltrar.Items.AddRange(New Object() {"No. Economico", "Empleado", "Area", "Fecha"})
        Me.CmbFiltrar.Location = New System.Drawing.Point(64, 8)
        Me.CmbFiltrar.Name = "CmbFiltrar"
        Me.CmbFiltrar.Size = New System.Drawing.Size(120, 21)
        Me.CmbFiltrar.TabIndex = 87
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 16)
        Me.Label2.TabIndex = 88
        Me.Label2.Text = "Filtrar Por:"
        '
        'GpoFiltrarFecha
        '
        Me.GpoFiltrarFecha.Controls.Add(Me.DtpFec_Final)
        Me.GpoFiltrarFecha.Controls.Add(Me.Label1)
        Me.GpoFiltrarFecha.Controls.Add(Me.Label7)
        Me.GpoFiltrarFecha.Controls.Add(Me.DtpFec_Inicial)
        Me.GpoFiltrarFecha.Enabled = False
        Me.GpoFiltrarFecha.Location = New System.Drawing.Point(120, 40)
        Me.GpoFiltrarFecha.Name = "GpoFiltrarFecha"
        Me.GpoFiltrarFecha.Size = New System.Drawing.Size(200, 56)
        Me.GpoFiltrarFecha.TabIndex = 89
        Me.GpoFiltrarFecha.TabStop = False
        '
        'DtpFec_Final
        '
        Me.DtpFec_Final.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpFec_Final.Location = New System.Drawing.Point(104, 24)
        Me.DtpFec_Final.Name = "DtpFec_Final"
        Me.DtpFec_Final.Size = New System.Drawing.Size(88, 20)
        Me.DtpFec_Final.TabIndex = 83
        Me.DtpFec_Final.Value = New Date(2005, 10, 7, 16, 29, 5, 861)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Enabled = False
        Me.Label1.Location = New System.Drawing.Point(104, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 16)
        Me.Label1.TabIndex = 85
        Me.Label1.Text = "Fecha Final:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 16)
        Me.Label7.TabIndex = 84
        Me.Label7.Text = "Fecha Inicial:"
        '
        'DtpFec_Inicial
        '
        Me.DtpFec_Inicial.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpFec_Inicial.Location = New System.Drawing.Point(8, 24)
        Me.DtpFec_Inicial.Name = "DtpFec_Inicial"
        Me.DtpFec_Inicial.Size = New System.Drawing.Size(88, 20)
        Me.DtpFec_Inicial.TabIndex = 82
        Me.DtpFec_Inicial.Value = New Date(2005, 10, 7, 16, 29, 5, 861)
        '
        'TxtMiParametroResguardo
        '
        Me.TxtMiParametroResguardo.Location = New System.Drawing.Point(152, 224)
        Me.TxtMiParametroResguardo.Name = "TxtMiParametroResguardo"
        Me.TxtMiParametroResguardo.Size = New System.Drawing.Size(168, 20)
        Me.TxtMiParametroResguardo.TabIndex = 91
        Me.TxtMiParametroResguardo.Text = ""
        Me.TxtMiParametroResguardo.Visible = False
        '
        'GpoFiltrarArea
        '
        Me.GpoFiltrarArea.Controls.Add(Me.ChkIncluirAreas)
        Me.GpoFiltrarArea.Controls.Add(Me.CmbAreas)
        Me.GpoFiltrarArea.Enabled = False
        Me.GpoFiltrarArea.Location = New System.Drawing.Point(8, 152)
        Me.GpoFiltrarArea.Name = "GpoFiltrarArea"
        Me.GpoFiltrarArea.Size = New System.Drawing.Size(312, 64)
        Me.GpoFiltrarArea.TabIndex = 92
        Me.GpoFiltrarArea.TabStop = False
        Me.GpoFiltrarArea.Text = "Area"
        '
        'ChkIncluirAreas
        '
        Me.ChkIncluirAreas.Location = New System.Drawing.Point(8, 40)
        Me.ChkIncluirAreas.Name = "ChkIncluirAreas"
        Me.ChkIncluirAreas.Size = New System.Drawing.Size(160, 16)
        Me.ChkIncluirAreas.TabIndex = 17
        Me.ChkIncluirAreas.Text = "Incluir Areas Dependientes"
        '
        'CmbAreas
        '
        Me.CmbAreas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAreas.Location = New System.Drawing.Point(8, 16)
        Me.CmbAreas.Name = "CmbAreas"
        Me.CmbAreas.Size = New System.Drawing.Size(296, 21)
        Me.CmbAreas.TabIndex = 16
        '
        'FrmMiParametroResguardo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(328, 259)
        Me.Controls.Add(Me.GpoFiltrarArea)
        Me.Controls.Add(Me.TxtMiParametroResguardo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmbFiltrar)
        Me.Controls.Add(Me.GpoFiltrarEmpleado)
        Me.Controls.Add(Me.GpoFiltrarEconomico)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.GpoFiltrarFecha)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMiParametroResguardo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impresión de Resguardos"
        Me.GpoFiltrarEconomico.ResumeLayout(False)
        Me.GpoFiltrarEmpleado.ResumeLayout(False)
        Me.GpoFiltrarFecha.ResumeLayout(False)
        Me.GpoFiltrarArea.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
