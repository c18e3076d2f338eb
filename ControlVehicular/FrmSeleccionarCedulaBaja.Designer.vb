<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSeleccionarCedulaBaja
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ListViewCedula As System.Windows.Forms.ListView
    Friend WithEvents IdCedula As System.Windows.Forms.ColumnHeader
    Friend WithEvents YearEjercicio As System.Windows.Forms.ColumnHeader
    Friend WithEvents NoCedula As System.Windows.Forms.ColumnHeader
    Friend WithEvents Observaciones As System.Windows.Forms.ColumnHeader
    Friend WithEvents Fecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents Status As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents CmdAceptar As System.Windows.Forms.Button
    Friend WithEvents CmdSalir As System.Windows.Forms.Button
    Friend WithEvents LblDependencia As System.Windows.Forms.Label
    Friend WithEvents BtnImprimir As System.Windows.Forms.Button
    Friend WithEvents BtnModificar As System.Windows.Forms.Button

    'NOTE: to modify, use the Form Designer.  Do not modify with code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListViewCedula = New System.Windows.Forms.ListView()
        Me.IdCedula = New System.Windows.Forms.ColumnHeader()
        Me.YearEjercicio = New System.Windows.Forms.ColumnHeader()
        Me.NoCedula = New System.Windows.Forms.ColumnHeader()
        Me.Observaciones = New System.Windows.Forms.ColumnHeader()
        Me.Fecha = New System.Windows.Forms.ColumnHeader()
        Me.Status = New System.Windows.Forms.ColumnHeader()
        Me.Tipo = New System.Windows.Forms.ColumnHeader()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.LblDependencia = New System.Windows.Forms.Label()
        Me.BtnImprimir = New System.Windows.Forms.Button()
        Me.BtnModificar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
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
        Me.ListViewCedula.Size = New System.Drawing.Size(408, 136)
        Me.ListViewCedula.TabIndex = 6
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
        'CmdAceptar
        '
        Me.CmdAceptar.Location = New System.Drawing.Point(8, 176)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(64, 23)
        Me.CmdAceptar.TabIndex = 9
        Me.CmdAceptar.Text = "Aceptar"
        '
        'CmdSalir
        '
        Me.CmdSalir.Location = New System.Drawing.Point(256, 176)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(64, 23)
        Me.CmdSalir.TabIndex = 12
        Me.CmdSalir.Text = "Salir"
        '
        'LblDependencia
        '
        Me.LblDependencia.AutoSize = True
        Me.LblDependencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDependencia.Location = New System.Drawing.Point(8, 8)
        Me.LblDependencia.Name = "LblDependencia"
        Me.LblDependencia.Size = New System.Drawing.Size(155, 16)
        Me.LblDependencia.TabIndex = 7
        Me.LblDependencia.Text = "Secretaría de Administración"
        '
        'BtnImprimir
        '
        Me.BtnImprimir.Location = New System.Drawing.Point(168, 176)
        Me.BtnImprimir.Name = "BtnImprimir"
        Me.BtnImprimir.Size = New System.Drawing.Size(80, 23)
        Me.BtnImprimir.TabIndex = 11
        Me.BtnImprimir.Text = "Ver Cédula"
        '
        'BtnModificar
        '
        Me.BtnModificar.Location = New System.Drawing.Point(80, 176)
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Size = New System.Drawing.Size(80, 23)
        Me.BtnModificar.TabIndex = 10
        Me.BtnModificar.Text = "Modificar"
        '
        'FrmSeleccionarCedulaBaja
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(424, 214)
        Me.Controls.Add(Me.BtnModificar)
        Me.Controls.Add(Me.BtnImprimir)
        Me.Controls.Add(Me.ListViewCedula)
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.CmdSalir)
        Me.Controls.Add(Me.LblDependencia)
        Me.Name = "FrmSeleccionarCedulaBaja"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleccionar Cédulas de Baja"
        Me.ResumeLayout(False)

    End Sub

End Class
