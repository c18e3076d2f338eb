Partial Class FrmOrganigrama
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
    Friend WithEvents LblEstructura As System.Windows.Forms.Label
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button
    Friend WithEvents BtnSalir As System.Windows.Forms.Button
    Friend WithEvents TwAreas As System.Windows.Forms.TreeView

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TwAreas = New System.Windows.Forms.TreeView
        Me.LblEstructura = New System.Windows.Forms.Label
        Me.BtnAceptar = New System.Windows.Forms.Button
        Me.BtnSalir = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TwAreas
        '
        Me.TwAreas.ImageIndex = -1
        Me.TwAreas.Location = New System.Drawing.Point(8, 16)
        Me.TwAreas.Name = "TwAreas"
        Me.TwAreas.SelectedImageIndex = -1
        Me.TwAreas.Size = New System.Drawing.Size(416, 344)
        Me.TwAreas.TabIndex = 0
        '
        'LblEstructura
        '
        Me.LblEstructura.AutoSize = True
        Me.LblEstructura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEstructura.Location = New System.Drawing.Point(8, 0)
        Me.LblEstructura.Name = "LblEstructura"
        Me.LblEstructura.Size = New System.Drawing.Size(58, 16)
        Me.LblEstructura.TabIndex = 1
        Me.LblEstructura.Text = "Estructura"
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Location = New System.Drawing.Point(8, 368)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(72, 24)
        Me.BtnAceptar.TabIndex = 2
        Me.BtnAceptar.Text = "Aceptar"
        '
        'BtnSalir
        '
        Me.BtnSalir.Location = New System.Drawing.Point(88, 368)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(72, 24)
        Me.BtnSalir.TabIndex = 3
        Me.BtnSalir.Text = "Salir"
        '
        'FrmOrganigrama
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(432, 414)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.LblEstructura)
        Me.Controls.Add(Me.TwAreas)
        Me.Name = "FrmOrganigrama"
        Me.Text = "Organigrama"
        Me.ResumeLayout(False)

    End Sub

End Class
