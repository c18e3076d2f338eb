<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSeleccionCambios
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.BtnImprimir = New System.Windows.Forms.Button
        Me.ListViewCedula = New System.Windows.Forms.ListView
        Me.IdCedula = New System.Windows.Forms.ColumnHeader
        Me.YearEjercicio = New System.Windows.Forms.ColumnHeader
        Me.NoCedula = New System.Windows.Forms.ColumnHeader
        Me.Observaciones = New System.Windows.Forms.ColumnHeader
        Me.Fecha = New System.Windows.Forms.ColumnHeader
        Me.Status = New System.Windows.Forms.ColumnHeader
        Me.Tipo = New System.Windows.Forms.ColumnHeader
        Me.CmdModificar = New System.Windows.Forms.Button
        Me.CmdSalir = New System.Windows.Forms.Button
        Me.LblDependencia = New System.Windows.Forms.Label
        Me.BtnDependencia = New System.Windows.Forms.RadioButton
        Me.BtnPatrimonio = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtCedula = New System.Windows.Forms.TextBox
        Me.ListViewVehiculo = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.TxtFecha = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CmdEliminar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'BtnImprimir
        '
        Me.BtnImprimir.Location = New System.Drawing.Point(368, 160)
        Me.BtnImprimir.Name = "BtnImprimir"
        Me.BtnImprimir.Size = New System.Drawing.Size(80, 23)
        Me.BtnImprimir.TabIndex = 11
        Me.BtnImprimir.Text = "Ver Cédula"
        '
        'ListViewCedula
        '
        Me.ListViewCedula.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IdCedula, Me.YearEjercicio, Me.NoCedula, Me.Observaciones, Me.Fecha, Me.Status, Me.Tipo})
        Me.ListViewCedula.ForeColor = System.Drawing.Color.Black
        Me.ListViewCedula.FullRowSelect = True
        Me.ListViewCedula.GridLines = True
        Me.ListViewCedula.HideSelection = False
        Me.ListViewCedula.Location = New System.Drawing.Point(8, 32)
        Me.ListViewCedula.Name = "ListViewCedula"
        Me.ListViewCedula.Size = New System.Drawing.Size(552, 120)
        Me.ListViewCedula.TabIndex = 7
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
        Me.Fecha.Width = 100
        '
        'Status
        '
        Me.Status.Text = "Status"
        '
        'Tipo
        '
        Me.Tipo.Text = "Tipo"
        '
        'CmdModificar
        '
        Me.CmdModificar.Location = New System.Drawing.Point(8, 328)
        Me.CmdModificar.Name = "CmdModificar"
        Me.CmdModificar.Size = New System.Drawing.Size(64, 23)
        Me.CmdModificar.TabIndex = 10
        Me.CmdModificar.Text = "Modificar"
        '
        'CmdSalir
        '
        Me.CmdSalir.Location = New System.Drawing.Point(152, 328)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(64, 23)
        Me.CmdSalir.TabIndex = 9
        Me.CmdSalir.Text = "Salir"
        '
        'LblDependencia
        '
        Me.LblDependencia.AutoSize = True
        Me.LblDependencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDependencia.Location = New System.Drawing.Point(8, 8)
        Me.LblDependencia.Name = "LblDependencia"
        Me.LblDependencia.Size = New System.Drawing.Size(155, 16)
        Me.LblDependencia.TabIndex = 8
        Me.LblDependencia.Text = "Secretaría de Administración"
        '
        'BtnDependencia
        '
        Me.BtnDependencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDependencia.Location = New System.Drawing.Point(456, 8)
        Me.BtnDependencia.Name = "BtnDependencia"
        Me.BtnDependencia.Size = New System.Drawing.Size(96, 16)
        Me.BtnDependencia.TabIndex = 13
        Me.BtnDependencia.Text = "Dependencia"
        '
        'BtnPatrimonio
        '
        Me.BtnPatrimonio.Checked = True
        Me.BtnPatrimonio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPatrimonio.Location = New System.Drawing.Point(360, 8)
        Me.BtnPatrimonio.Name = "BtnPatrimonio"
        Me.BtnPatrimonio.Size = New System.Drawing.Size(80, 16)
        Me.BtnPatrimonio.TabIndex = 12
        Me.BtnPatrimonio.TabStop = True
        Me.BtnPatrimonio.Text = "Patrimonio"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 16)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Id. Cédula:"
        '
        'TxtCedula
        '
        Me.TxtCedula.Location = New System.Drawing.Point(72, 160)
        Me.TxtCedula.Name = "TxtCedula"
        Me.TxtCedula.ReadOnly = True
        Me.TxtCedula.Size = New System.Drawing.Size(104, 20)
        Me.TxtCedula.TabIndex = 15
        Me.TxtCedula.Text = ""
        '
        'ListViewVehiculo
        '
        Me.ListViewVehiculo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.ListViewVehiculo.ForeColor = System.Drawing.Color.Black
        Me.ListViewVehiculo.FullRowSelect = True
        Me.ListViewVehiculo.GridLines = True
        Me.ListViewVehiculo.HideSelection = False
        Me.ListViewVehiculo.Location = New System.Drawing.Point(8, 192)
        Me.ListViewVehiculo.Name = "ListViewVehiculo"
        Me.ListViewVehiculo.Size = New System.Drawing.Size(552, 128)
        Me.ListViewVehiculo.TabIndex = 18
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "No. Economico"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Marca"
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Modelo"
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Serie"
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Placas"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Tipo"
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Linea"
        Me.ColumnHeader7.Width = 100
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Clase"
        Me.ColumnHeader8.Width = 100
        '
        'TxtFecha
        '
        Me.TxtFecha.Location = New System.Drawing.Point(248, 160)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.ReadOnly = True
        Me.TxtFecha.Size = New System.Drawing.Size(104, 20)
        Me.TxtFecha.TabIndex = 20
        Me.TxtFecha.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(200, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 16)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Fecha:"
        '
        'CmdEliminar
        '
        Me.CmdEliminar.Location = New System.Drawing.Point(80, 328)
        Me.CmdEliminar.Name = "CmdEliminar"
        Me.CmdEliminar.Size = New System.Drawing.Size(64, 23)
        Me.CmdEliminar.TabIndex = 22
        Me.CmdEliminar.Text = "Eliminar"
        '
        'FrmSeleccionCambios
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(570, 366)
        Me.Controls.Add(Me.CmdEliminar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtFecha)
        Me.Controls.Add(Me.TxtCedula)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblDependencia)
        Me.Controls.Add(Me.ListViewVehiculo)
        Me.Controls.Add(Me.BtnDependencia)
        Me.Controls.Add(Me.BtnPatrimonio)
        Me.Controls.Add(Me.BtnImprimir)
        Me.Controls.Add(Me.ListViewCedula)
        Me.Controls.Add(Me.CmdModificar)
        Me.Controls.Add(Me.CmdSalir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSeleccionCambios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selección de Registros para Cambios"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnImprimir As System.Windows.Forms.Button
    Friend WithEvents ListViewCedula As System.Windows.Forms.ListView
    Friend WithEvents IdCedula As System.Windows.Forms.ColumnHeader
    Friend WithEvents YearEjercicio As System.Windows.Forms.ColumnHeader
    Friend WithEvents NoCedula As System.Windows.Forms.ColumnHeader
    Friend WithEvents Observaciones As System.Windows.Forms.ColumnHeader
    Friend WithEvents Fecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents Status As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents CmdSalir As System.Windows.Forms.Button
    Friend WithEvents LblDependencia As System.Windows.Forms.Label
    Friend WithEvents BtnDependencia As System.Windows.Forms.RadioButton
    Friend WithEvents BtnPatrimonio As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtCedula As System.Windows.Forms.TextBox
    Friend WithEvents CmdModificar As System.Windows.Forms.Button
    Friend WithEvents ListViewVehiculo As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TxtFecha As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmdEliminar As System.Windows.Forms.Button
End Class
