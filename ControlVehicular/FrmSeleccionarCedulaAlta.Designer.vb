Partial Class FrmSeleccionarCedulaAlta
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LblDependencia As System.Windows.Forms.Label
    Friend WithEvents BtnDependencia As System.Windows.Forms.RadioButton
    Friend WithEvents BtnPatrimonio As System.Windows.Forms.RadioButton
    Friend WithEvents CmdSalir As System.Windows.Forms.Button
    Friend WithEvents CmdAceptar As System.Windows.Forms.Button
    Friend WithEvents ListViewCedula As System.Windows.Forms.ListView
    Friend WithEvents IdCedula As System.Windows.Forms.ColumnHeader
    Friend WithEvents YearEjercicio As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents NoCedula As System.Windows.Forms.ColumnHeader
    Friend WithEvents Observaciones As System.Windows.Forms.ColumnHeader
    Friend WithEvents Status As System.Windows.Forms.ColumnHeader
    Friend WithEvents Fecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnImprimir As System.Windows.Forms.Button
    Friend WithEvents BtnModificar As System.Windows.Forms.Button
    Friend WithEvents BtnAgregarTrans As System.Windows.Forms.Button
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnDependencia = New System.Windows.Forms.RadioButton()
        Me.BtnPatrimonio = New System.Windows.Forms.RadioButton()
        Me.ListViewCedula = New System.Windows.Forms.ListView()
        Me.IdCedula = New System.Windows.Forms.ColumnHeader()
        Me.YearEjercicio = New System.Windows.Forms.ColumnHeader()
        Me.NoCedula = New System.Windows.Forms.ColumnHeader()
        Me.Observaciones = New System.Windows.Forms.ColumnHeader()
        Me.Fecha = New System.Windows.Forms.ColumnHeader()
        Me.Status = New System.Windows.Forms.ColumnHeader()
        Me.Tipo = New System.Windows.Forms.ColumnHeader()
        Me.LblDependencia = New System.Windows.Forms.Label()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.BtnImprimir = New System.Windows.Forms.Button()
        Me.BtnModificar = New System.Windows.Forms.Button()
        Me.BtnAgregarTrans = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnDependencia)
        Me.GroupBox1.Controls.Add(Me.BtnPatrimonio)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(408, 32)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tipo de Cédula"
        '
        'BtnDependencia
        '
        Me.BtnDependencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDependencia.Location = New System.Drawing.Point(272, 10)
        Me.BtnDependencia.Name = "BtnDependencia"
        Me.BtnDependencia.Size = New System.Drawing.Size(96, 16)
        Me.BtnDependencia.TabIndex = 1
        Me.BtnDependencia.Text = "Dependencia"
        '
        'BtnPatrimonio
        '
        Me.BtnPatrimonio.Checked = True
        Me.BtnPatrimonio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPatrimonio.Location = New System.Drawing.Point(104, 10)
        Me.BtnPatrimonio.Name = "BtnPatrimonio"
        Me.BtnPatrimonio.Size = New System.Drawing.Size(80, 16)
        Me.BtnPatrimonio.TabIndex = 0
        Me.BtnPatrimonio.TabStop = True
        Me.BtnPatrimonio.Text = "Patrimonio"
        '
        'ListViewCedula
        '
        Me.ListViewCedula.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IdCedula, Me.YearEjercicio, Me.NoCedula, Me.Observaciones, Me.Fecha, Me.Status, Me.Tipo})
        Me.ListViewCedula.ForeColor = System.Drawing.Color.Black
        Me.ListViewCedula.FullRowSelect = True
        Me.ListViewCedula.GridLines = True
        Me.ListViewCedula.HideSelection = False
        Me.ListViewCedula.Location = New System.Drawing.Point(8, 64)
        Me.ListViewCedula.Name = "ListViewCedula"
        Me.ListViewCedula.Size = New System.Drawing.Size(408, 136)
        Me.ListViewCedula.TabIndex = 1
        '
        'IdCedula
        '
        Me.IdCedula.Text = "IdCedula"
        Me.IdCedula.Width = 100
        '
        'YearEjercicio
        '
        Me.YearEjercicio.Text = "Año Ejercicio"
        '
        'NoCedula
        '
        Me.NoCedula.Text = "NoCédula"
        '
        'Observaciones
        '
        Me.Observaciones.Text = "Observaciones"
        '
        'Fecha
        '
        Me.Fecha.Text = "Fecha"
        Me.Fecha.Width = 80
        '
        'Status
        '
        Me.Status.Text = "Status"
        '
        'Tipo
        '
        Me.Tipo.Text = "Tipo"
        '
        'LblDependencia
        '
        Me.LblDependencia.AutoSize = True
        Me.LblDependencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDependencia.Location = New System.Drawing.Point(8, 48)
        Me.LblDependencia.Name = "LblDependencia"
        Me.LblDependencia.Size = New System.Drawing.Size(155, 16)
        Me.LblDependencia.TabIndex = 2
        Me.LblDependencia.Text = "Secretaría de Administración"
        '
        'CmdSalir
        '
        Me.CmdSalir.Location = New System.Drawing.Point(352, 208)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(64, 23)
        Me.CmdSalir.TabIndex = 8
        Me.CmdSalir.Text = "Salir"
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Location = New System.Drawing.Point(8, 208)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(64, 23)
        Me.CmdAceptar.TabIndex = 4
        Me.CmdAceptar.Text = "Aceptar"
        '
        'BtnImprimir
        '
        Me.BtnImprimir.Location = New System.Drawing.Point(264, 208)
        Me.BtnImprimir.Name = "BtnImprimir"
        Me.BtnImprimir.Size = New System.Drawing.Size(80, 23)
        Me.BtnImprimir.TabIndex = 7
        Me.BtnImprimir.Text = "Ver Cédula"
        '
        'BtnModificar
        '
        Me.BtnModificar.Location = New System.Drawing.Point(176, 208)
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Size = New System.Drawing.Size(80, 23)
        Me.BtnModificar.TabIndex = 6
        Me.BtnModificar.Text = "Modificar"
        '
        'BtnAgregarTrans
        '
        Me.BtnAgregarTrans.Location = New System.Drawing.Point(80, 208)
        Me.BtnAgregarTrans.Name = "BtnAgregarTrans"
        Me.BtnAgregarTrans.Size = New System.Drawing.Size(88, 23)
        Me.BtnAgregarTrans.TabIndex = 5
        Me.BtnAgregarTrans.Text = "Agregar Trans."
        '
        'FrmSeleccionarCedulaAlta
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(424, 246)
        Me.Controls.Add(Me.BtnAgregarTrans)
        Me.Controls.Add(Me.BtnModificar)
        Me.Controls.Add(Me.BtnImprimir)
        Me.Controls.Add(Me.ListViewCedula)
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.CmdSalir)
        Me.Controls.Add(Me.LblDependencia)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSeleccionarCedulaAlta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleccionar Cédula de Alta"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
