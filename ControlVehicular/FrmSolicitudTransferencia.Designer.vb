Partial Class FrmSolicitudTransferencia
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NoEconomico As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Modelo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Marca As System.Windows.Forms.ColumnHeader
    Friend WithEvents TxtEconomico As System.Windows.Forms.TextBox
    Friend WithEvents Serie As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnSalir As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents BtnGuardar As System.Windows.Forms.Button
    Friend WithEvents BtnAgregar As System.Windows.Forms.Button
    Friend WithEvents BtnBuscar As System.Windows.Forms.Button
    Friend WithEvents TxtModelo As System.Windows.Forms.TextBox
    Friend WithEvents TxtMarca As System.Windows.Forms.TextBox
    Friend WithEvents TxtSerie As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GpBoxCedulaAlta As System.Windows.Forms.GroupBox
    Friend WithEvents DtFechaCedula As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtCedula As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtDependencia As System.Windows.Forms.TextBox
    Friend WithEvents LvSolicitudTransferencia As System.Windows.Forms.ListView
    Friend WithEvents TxtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Observaciones As System.Windows.Forms.ColumnHeader

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmSolicitudTransferencia))
        Me.Label9 = New System.Windows.Forms.Label
        Me.NoEconomico = New System.Windows.Forms.ColumnHeader
        Me.Label8 = New System.Windows.Forms.Label
        Me.Modelo = New System.Windows.Forms.ColumnHeader
        Me.Marca = New System.Windows.Forms.ColumnHeader
        Me.TxtEconomico = New System.Windows.Forms.TextBox
        Me.LvSolicitudTransferencia = New System.Windows.Forms.ListView
        Me.Serie = New System.Windows.Forms.ColumnHeader
        Me.Observaciones = New System.Windows.Forms.ColumnHeader
        Me.BtnSalir = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.BtnGuardar = New System.Windows.Forms.Button
        Me.BtnAgregar = New System.Windows.Forms.Button
        Me.BtnBuscar = New System.Windows.Forms.Button
        Me.TxtModelo = New System.Windows.Forms.TextBox
        Me.TxtMarca = New System.Windows.Forms.TextBox
        Me.TxtSerie = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GpBoxCedulaAlta = New System.Windows.Forms.GroupBox
        Me.DtFechaCedula = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtCedula = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtDependencia = New System.Windows.Forms.TextBox
        Me.TxtObservaciones = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.GpBoxCedulaAlta.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(256, 192)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(254, 16)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "Lista de Vehiculos en solicitud de Transferencia"
        '
        'NoEconomico
        '
        Me.NoEconomico.Text = "No. Economico"
        Me.NoEconomico.Width = 100
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 16)
        Me.Label8.TabIndex = 45
        Me.Label8.Text = "No. Económico:"
        '
        'Modelo
        '
        Me.Modelo.Text = "Modelo"
        Me.Modelo.Width = 100
        '
        'Marca
        '
        Me.Marca.Text = "Marca"
        Me.Marca.Width = 100
        '
        'TxtEconomico
        '
        Me.TxtEconomico.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEconomico.Location = New System.Drawing.Point(12, 94)
        Me.TxtEconomico.MaxLength = 11
        Me.TxtEconomico.Name = "TxtEconomico"
        Me.TxtEconomico.Size = New System.Drawing.Size(96, 20)
        Me.TxtEconomico.TabIndex = 42
        Me.TxtEconomico.Text = ""
        '
        'LvSolicitudTransferencia
        '
        Me.LvSolicitudTransferencia.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NoEconomico, Me.Marca, Me.Modelo, Me.Serie, Me.Observaciones})
        Me.LvSolicitudTransferencia.ForeColor = System.Drawing.Color.Black
        Me.LvSolicitudTransferencia.FullRowSelect = True
        Me.LvSolicitudTransferencia.GridLines = True
        Me.LvSolicitudTransferencia.Location = New System.Drawing.Point(16, 208)
        Me.LvSolicitudTransferencia.Name = "LvSolicitudTransferencia"
        Me.LvSolicitudTransferencia.Size = New System.Drawing.Size(496, 112)
        Me.LvSolicitudTransferencia.TabIndex = 52
        '
        'Serie
        '
        Me.Serie.Text = "Serie"
        Me.Serie.Width = 100
        '
        'Observaciones
        '
        Me.Observaciones.Text = "Observaciones"
        Me.Observaciones.Width = 100
        '
        'BtnSalir
        '
        Me.BtnSalir.Location = New System.Drawing.Point(519, 272)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(56, 24)
        Me.BtnSalir.TabIndex = 51
        Me.BtnSalir.Text = "Salir"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(520, 240)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(56, 24)
        Me.Button3.TabIndex = 50
        Me.Button3.Text = "Ver"
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Location = New System.Drawing.Point(520, 208)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(56, 24)
        Me.BtnGuardar.TabIndex = 49
        Me.BtnGuardar.Text = "Guardar"
        '
        'BtnAgregar
        '
        Me.BtnAgregar.Location = New System.Drawing.Point(16, 176)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(128, 24)
        Me.BtnAgregar.TabIndex = 48
        Me.BtnAgregar.Text = "Agregar a la Lista"
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Image = CType(resources.GetObject("BtnBuscar.Image"), System.Drawing.Image)
        Me.BtnBuscar.Location = New System.Drawing.Point(112, 88)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(32, 24)
        Me.BtnBuscar.TabIndex = 46
        '
        'TxtModelo
        '
        Me.TxtModelo.Location = New System.Drawing.Point(358, 94)
        Me.TxtModelo.MaxLength = 15
        Me.TxtModelo.Name = "TxtModelo"
        Me.TxtModelo.ReadOnly = True
        Me.TxtModelo.Size = New System.Drawing.Size(56, 20)
        Me.TxtModelo.TabIndex = 54
        Me.TxtModelo.Text = ""
        '
        'TxtMarca
        '
        Me.TxtMarca.Location = New System.Drawing.Point(156, 95)
        Me.TxtMarca.MaxLength = 15
        Me.TxtMarca.Name = "TxtMarca"
        Me.TxtMarca.ReadOnly = True
        Me.TxtMarca.Size = New System.Drawing.Size(184, 20)
        Me.TxtMarca.TabIndex = 53
        Me.TxtMarca.Text = ""
        '
        'TxtSerie
        '
        Me.TxtSerie.Location = New System.Drawing.Point(428, 94)
        Me.TxtSerie.MaxLength = 15
        Me.TxtSerie.Name = "TxtSerie"
        Me.TxtSerie.ReadOnly = True
        Me.TxtSerie.Size = New System.Drawing.Size(152, 20)
        Me.TxtSerie.TabIndex = 55
        Me.TxtSerie.Text = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(428, 78)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 16)
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "Serie:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(358, 78)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 16)
        Me.Label12.TabIndex = 57
        Me.Label12.Text = "Modelo:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(156, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "Marca:"
        '
        'GpBoxCedulaAlta
        '
        Me.GpBoxCedulaAlta.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        Me.GpBoxCedulaAlta.Controls.Add(Me.DtFechaCedula)
        Me.GpBoxCedulaAlta.Controls.Add(Me.Label4)
        Me.GpBoxCedulaAlta.Controls.Add(Me.Label3)
        Me.GpBoxCedulaAlta.Controls.Add(Me.TxtCedula)
        Me.GpBoxCedulaAlta.Controls.Add(Me.Label2)
        Me.GpBoxCedulaAlta.Controls.Add(Me.TxtDependencia)
        Me.GpBoxCedulaAlta.ForeColor = System.Drawing.Color.Black
        Me.GpBoxCedulaAlta.Location = New System.Drawing.Point(12, 8)
        Me.GpBoxCedulaAlta.Name = "GpBoxCedulaAlta"
        Me.GpBoxCedulaAlta.Size = New System.Drawing.Size(576, 64)
        Me.GpBoxCedulaAlta.TabIndex = 43
        Me.GpBoxCedulaAlta.TabStop = False
        Me.GpBoxCedulaAlta.Text = "Cédula de Transferencia"
        '
        'DtFechaCedula
        '
        Me.DtFechaCedula.Enabled = False
        Me.DtFechaCedula.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtFechaCedula.Location = New System.Drawing.Point(448, 32)
        Me.DtFechaCedula.Name = "DtFechaCedula"
        Me.DtFechaCedula.Size = New System.Drawing.Size(96, 20)
        Me.DtFechaCedula.TabIndex = 27
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(328, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "ID Cédula"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(448, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Fecha Creación"
        '
        'TxtCedula
        '
        Me.TxtCedula.Location = New System.Drawing.Point(328, 32)
        Me.TxtCedula.MaxLength = 15
        Me.TxtCedula.Name = "TxtCedula"
        Me.TxtCedula.ReadOnly = True
        Me.TxtCedula.Size = New System.Drawing.Size(104, 20)
        Me.TxtCedula.TabIndex = 8
        Me.TxtCedula.Text = "21000200502"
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
        Me.TxtDependencia.Size = New System.Drawing.Size(296, 20)
        Me.TxtDependencia.TabIndex = 6
        Me.TxtDependencia.Text = ""
        '
        'TxtObservaciones
        '
        Me.TxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtObservaciones.Location = New System.Drawing.Point(16, 144)
        Me.TxtObservaciones.MaxLength = 60
        Me.TxtObservaciones.Name = "TxtObservaciones"
        Me.TxtObservaciones.Size = New System.Drawing.Size(568, 20)
        Me.TxtObservaciones.TabIndex = 60
        Me.TxtObservaciones.Text = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 128)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 16)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "Observaciones"
        '
        'FrmSolicitudTransferencia
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 333)
        Me.Controls.Add(Me.TxtObservaciones)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtEconomico)
        Me.Controls.Add(Me.TxtModelo)
        Me.Controls.Add(Me.TxtMarca)
        Me.Controls.Add(Me.TxtSerie)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LvSolicitudTransferencia)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.BtnAgregar)
        Me.Controls.Add(Me.BtnBuscar)
        Me.Controls.Add(Me.GpBoxCedulaAlta)
        Me.Name = "FrmSolicitudTransferencia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solicitud de Transferencias"
        Me.GpBoxCedulaAlta.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
