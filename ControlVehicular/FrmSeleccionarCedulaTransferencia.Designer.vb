Partial Public Class FrmSeleccionarCedulaTransferencia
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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
    Friend WithEvents BtnTitulares As System.Windows.Forms.Button
    Friend WithEvents pnlImprimir As System.Windows.Forms.Panel
    Friend WithEvents rbtCedulaGeneral As System.Windows.Forms.RadioButton
    Friend WithEvents rbtCedula As System.Windows.Forms.RadioButton
    Friend WithEvents btnEnviar As System.Windows.Forms.Button
    Friend WithEvents gbImprimir As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ListViewCedula = New System.Windows.Forms.ListView
        Me.IdCedula = New System.Windows.Forms.ColumnHeader
        Me.YearEjercicio = New System.Windows.Forms.ColumnHeader
        Me.NoCedula = New System.Windows.Forms.ColumnHeader
        Me.Observaciones = New System.Windows.Forms.ColumnHeader
        Me.Fecha = New System.Windows.Forms.ColumnHeader
        Me.Status = New System.Windows.Forms.ColumnHeader
        Me.Tipo = New System.Windows.Forms.ColumnHeader
        Me.CmdAceptar = New System.Windows.Forms.Button
        Me.CmdSalir = New System.Windows.Forms.Button
        Me.LblDependencia = New System.Windows.Forms.Label
        Me.BtnImprimir = New System.Windows.Forms.Button
        Me.BtnModificar = New System.Windows.Forms.Button
        Me.BtnTitulares = New System.Windows.Forms.Button
        Me.pnlImprimir = New System.Windows.Forms.Panel
        Me.gbImprimir = New System.Windows.Forms.GroupBox
        Me.rbtCedulaGeneral = New System.Windows.Forms.RadioButton
        Me.rbtCedula = New System.Windows.Forms.RadioButton
        Me.btnEnviar = New System.Windows.Forms.Button
        Me.pnlImprimir.SuspendLayout()
        Me.gbImprimir.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListViewCedula
        '
        Me.ListViewCedula.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IdCedula, Me.YearEjercicio, Me.NoCedula, Me.Observaciones, Me.Fecha, Me.Status, Me.Tipo})
        Me.ListViewCedula.ForeColor = System.Drawing.Color.Black
        Me.ListViewCedula.FullRowSelect = True
        Me.ListViewCedula.GridLines = True
        Me.ListViewCedula.HideSelection = False
        Me.ListViewCedula.Location = New System.Drawing.Point(8, 24)
        Me.ListViewCedula.Name = "ListViewCedula"
        Me.ListViewCedula.Size = New System.Drawing.Size(408, 136)
        Me.ListViewCedula.TabIndex = 10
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
        Me.CmdAceptar.Location = New System.Drawing.Point(8, 168)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(64, 23)
        Me.CmdAceptar.TabIndex = 13
        Me.CmdAceptar.Text = "Aceptar"
        '
        'CmdSalir
        '
        Me.CmdSalir.Location = New System.Drawing.Point(344, 168)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(64, 23)
        Me.CmdSalir.TabIndex = 17
        Me.CmdSalir.Text = "Salir"
        '
        'LblDependencia
        '
        Me.LblDependencia.AutoSize = True
        Me.LblDependencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDependencia.Location = New System.Drawing.Point(16, 8)
        Me.LblDependencia.Name = "LblDependencia"
        Me.LblDependencia.Size = New System.Drawing.Size(155, 16)
        Me.LblDependencia.TabIndex = 11
        Me.LblDependencia.Text = "Secretaría de Administración"
        '
        'BtnImprimir
        '
        Me.BtnImprimir.Location = New System.Drawing.Point(256, 168)
        Me.BtnImprimir.Name = "BtnImprimir"
        Me.BtnImprimir.Size = New System.Drawing.Size(80, 23)
        Me.BtnImprimir.TabIndex = 16
        Me.BtnImprimir.Text = "Imprimir"
        '
        'BtnModificar
        '
        Me.BtnModificar.Location = New System.Drawing.Point(80, 168)
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Size = New System.Drawing.Size(80, 23)
        Me.BtnModificar.TabIndex = 14
        Me.BtnModificar.Text = "Modificar"
        '
        'BtnTitulares
        '
        Me.BtnTitulares.Location = New System.Drawing.Point(168, 168)
        Me.BtnTitulares.Name = "BtnTitulares"
        Me.BtnTitulares.Size = New System.Drawing.Size(80, 23)
        Me.BtnTitulares.TabIndex = 15
        Me.BtnTitulares.Text = "Titulares"
        '
        'pnlImprimir
        '
        Me.pnlImprimir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlImprimir.Controls.Add(Me.gbImprimir)
        Me.pnlImprimir.Controls.Add(Me.btnEnviar)
        Me.pnlImprimir.Location = New System.Drawing.Point(149, 43)
        Me.pnlImprimir.Name = "pnlImprimir"
        Me.pnlImprimir.Size = New System.Drawing.Size(187, 123)
        Me.pnlImprimir.TabIndex = 18
        Me.pnlImprimir.Visible = False
        '
        'gbImprimir
        '
        Me.gbImprimir.Controls.Add(Me.rbtCedulaGeneral)
        Me.gbImprimir.Controls.Add(Me.rbtCedula)
        Me.gbImprimir.Location = New System.Drawing.Point(8, 5)
        Me.gbImprimir.Name = "gbImprimir"
        Me.gbImprimir.Size = New System.Drawing.Size(169, 70)
        Me.gbImprimir.TabIndex = 3
        Me.gbImprimir.TabStop = False
        Me.gbImprimir.Text = " Seleccione: "
        '
        'rbtCedulaGeneral
        '
        Me.rbtCedulaGeneral.Location = New System.Drawing.Point(8, 39)
        Me.rbtCedulaGeneral.Name = "rbtCedulaGeneral"
        Me.rbtCedulaGeneral.Size = New System.Drawing.Size(136, 24)
        Me.rbtCedulaGeneral.TabIndex = 3
        Me.rbtCedulaGeneral.Text = "Cédula general"
        '
        'rbtCedula
        '
        Me.rbtCedula.Location = New System.Drawing.Point(8, 16)
        Me.rbtCedula.Name = "rbtCedula"
        Me.rbtCedula.Size = New System.Drawing.Size(158, 24)
        Me.rbtCedula.TabIndex = 2
        Me.rbtCedula.Text = "Cédula por No. Económico"
        '
        'btnEnviar
        '
        Me.btnEnviar.Location = New System.Drawing.Point(113, 84)
        Me.btnEnviar.Name = "btnEnviar"
        Me.btnEnviar.Size = New System.Drawing.Size(64, 23)
        Me.btnEnviar.TabIndex = 2
        Me.btnEnviar.Text = "Enviar"
        '
        'FrmSeleccionarCedulaTransferencia
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(424, 206)
        Me.Controls.Add(Me.pnlImprimir)
        Me.Controls.Add(Me.BtnTitulares)
        Me.Controls.Add(Me.BtnModificar)
        Me.Controls.Add(Me.BtnImprimir)
        Me.Controls.Add(Me.ListViewCedula)
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.CmdSalir)
        Me.Controls.Add(Me.LblDependencia)
        Me.Name = "FrmSeleccionarCedulaTransferencia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleccionar Cédula de Transferencia"
        Me.pnlImprimir.ResumeLayout(False)
        Me.gbImprimir.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
