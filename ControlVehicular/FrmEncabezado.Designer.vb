<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEncabezado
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtTitulo1 As System.Windows.Forms.TextBox
    Friend WithEvents CmdSalir As System.Windows.Forms.Button
    Friend WithEvents TxtTitulo2 As System.Windows.Forms.TextBox
    Friend WithEvents CmdActualizar As System.Windows.Forms.Button

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmEncabezado))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtTitulo1 = New System.Windows.Forms.TextBox
        Me.TxtTitulo2 = New System.Windows.Forms.TextBox
        Me.CmdActualizar = New System.Windows.Forms.Button
        Me.CmdSalir = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Titulo 1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Titulo 2"
        '
        'TxtTitulo1
        '
        Me.TxtTitulo1.Location = New System.Drawing.Point(8, 24)
        Me.TxtTitulo1.MaxLength = 70
        Me.TxtTitulo1.Name = "TxtTitulo1"
        Me.TxtTitulo1.Size = New System.Drawing.Size(352, 20)
        Me.TxtTitulo1.TabIndex = 2
        Me.TxtTitulo1.Text = ""
        '
        'TxtTitulo2
        '
        Me.TxtTitulo2.Location = New System.Drawing.Point(8, 72)
        Me.TxtTitulo2.MaxLength = 70
        Me.TxtTitulo2.Name = "TxtTitulo2"
        Me.TxtTitulo2.Size = New System.Drawing.Size(352, 20)
        Me.TxtTitulo2.TabIndex = 3
        Me.TxtTitulo2.Text = ""
        '
        'CmdActualizar
        '
        Me.CmdActualizar.Location = New System.Drawing.Point(8, 104)
        Me.CmdActualizar.Name = "CmdActualizar"
        Me.CmdActualizar.Size = New System.Drawing.Size(64, 24)
        Me.CmdActualizar.TabIndex = 4
        Me.CmdActualizar.Text = "Actualizar"
        '
        'CmdSalir
        '
        Me.CmdSalir.Location = New System.Drawing.Point(80, 104)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(64, 24)
        Me.CmdSalir.TabIndex = 5
        Me.CmdSalir.Text = "Salir"
        '
        'FrmEncabezado
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(368, 141)
        Me.Controls.Add(Me.CmdSalir)
        Me.Controls.Add(Me.CmdActualizar)
        Me.Controls.Add(Me.TxtTitulo2)
        Me.Controls.Add(Me.TxtTitulo1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEncabezado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurar Encabezado de Reportes"
        Me.ResumeLayout(False)

    End Sub

End Class
