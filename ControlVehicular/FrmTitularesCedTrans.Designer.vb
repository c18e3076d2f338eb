<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTitularesCedTrans
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents CmdSalir As System.Windows.Forms.Button
    Friend WithEvents CmdActualizar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtT_DepEmisora As System.Windows.Forms.TextBox
    Friend WithEvents TxtP_T_DepEmisora As System.Windows.Forms.TextBox
    Friend WithEvents TxtT_UAADepEmisora As System.Windows.Forms.TextBox
    Friend WithEvents TxtP_T_UAADepEmisora As System.Windows.Forms.TextBox
    Friend WithEvents TxtT_DepReceptora As System.Windows.Forms.TextBox
    Friend WithEvents TxtP_T_DepReceptora As System.Windows.Forms.TextBox
    Friend WithEvents TxtT_UAADepReceptora As System.Windows.Forms.TextBox
    Friend WithEvents TxtP_T_UAADepReceptora As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.CmdSalir = New System.Windows.Forms.Button
        Me.CmdActualizar = New System.Windows.Forms.Button
        Me.TxtT_DepEmisora = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtT_UAADepEmisora = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtT_UAADepReceptora = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtT_DepReceptora = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtP_T_UAADepEmisora = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtP_T_UAADepReceptora = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TxtP_T_DepReceptora = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtP_T_DepEmisora = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'CmdSalir
        '
        Me.CmdSalir.Location = New System.Drawing.Point(576, 240)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(64, 24)
        Me.CmdSalir.TabIndex = 9
        Me.CmdSalir.Text = "Salir"
        '
        'CmdActualizar
        '
        Me.CmdActualizar.Location = New System.Drawing.Point(504, 240)
        Me.CmdActualizar.Name = "CmdActualizar"
        Me.CmdActualizar.Size = New System.Drawing.Size(64, 24)
        Me.CmdActualizar.TabIndex = 8
        Me.CmdActualizar.Text = "Actualizar"
        '
        'TxtT_DepEmisora
        '
        Me.TxtT_DepEmisora.Location = New System.Drawing.Point(8, 62)
        Me.TxtT_DepEmisora.MaxLength = 70
        Me.TxtT_DepEmisora.Name = "TxtT_DepEmisora"
        Me.TxtT_DepEmisora.Size = New System.Drawing.Size(304, 20)
        Me.TxtT_DepEmisora.TabIndex = 0
        Me.TxtT_DepEmisora.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Titular de la Dependencia"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "DEPENDENCIA EMISORA"
        '
        'TxtT_UAADepEmisora
        '
        Me.TxtT_UAADepEmisora.Location = New System.Drawing.Point(8, 160)
        Me.TxtT_UAADepEmisora.MaxLength = 70
        Me.TxtT_UAADepEmisora.Name = "TxtT_UAADepEmisora"
        Me.TxtT_UAADepEmisora.Size = New System.Drawing.Size(304, 20)
        Me.TxtT_UAADepEmisora.TabIndex = 2
        Me.TxtT_UAADepEmisora.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(277, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Titular de la Unidad de Apoyo Admvo. o Equivalente"
        '
        'TxtT_UAADepReceptora
        '
        Me.TxtT_UAADepReceptora.Location = New System.Drawing.Point(336, 160)
        Me.TxtT_UAADepReceptora.MaxLength = 70
        Me.TxtT_UAADepReceptora.Name = "TxtT_UAADepReceptora"
        Me.TxtT_UAADepReceptora.Size = New System.Drawing.Size(304, 20)
        Me.TxtT_UAADepReceptora.TabIndex = 6
        Me.TxtT_UAADepReceptora.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(336, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(277, 16)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Titular de la Unidad de Apoyo Admvo. o Equivalente"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.Label8.Location = New System.Drawing.Point(336, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(164, 16)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "DEPENDENCIA RECEPTORA"
        '
        'TxtT_DepReceptora
        '
        Me.TxtT_DepReceptora.Location = New System.Drawing.Point(336, 62)
        Me.TxtT_DepReceptora.MaxLength = 70
        Me.TxtT_DepReceptora.Name = "TxtT_DepReceptora"
        Me.TxtT_DepReceptora.Size = New System.Drawing.Size(304, 20)
        Me.TxtT_DepReceptora.TabIndex = 4
        Me.TxtT_DepReceptora.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(336, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(139, 16)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Titular de la Dependencia"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Puesto del Titular"
        '
        'TxtP_T_UAADepEmisora
        '
        Me.TxtP_T_UAADepEmisora.Location = New System.Drawing.Point(8, 208)
        Me.TxtP_T_UAADepEmisora.MaxLength = 70
        Me.TxtP_T_UAADepEmisora.Name = "TxtP_T_UAADepEmisora"
        Me.TxtP_T_UAADepEmisora.Size = New System.Drawing.Size(304, 20)
        Me.TxtP_T_UAADepEmisora.TabIndex = 3
        Me.TxtP_T_UAADepEmisora.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(336, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Puesto del Titular"
        '
        'TxtP_T_UAADepReceptora
        '
        Me.TxtP_T_UAADepReceptora.Location = New System.Drawing.Point(336, 208)
        Me.TxtP_T_UAADepReceptora.MaxLength = 70
        Me.TxtP_T_UAADepReceptora.Name = "TxtP_T_UAADepReceptora"
        Me.TxtP_T_UAADepReceptora.Size = New System.Drawing.Size(304, 20)
        Me.TxtP_T_UAADepReceptora.TabIndex = 7
        Me.TxtP_T_UAADepReceptora.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(336, 94)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Puesto del Titular"
        '
        'TxtP_T_DepReceptora
        '
        Me.TxtP_T_DepReceptora.Location = New System.Drawing.Point(336, 110)
        Me.TxtP_T_DepReceptora.MaxLength = 70
        Me.TxtP_T_DepReceptora.Name = "TxtP_T_DepReceptora"
        Me.TxtP_T_DepReceptora.Size = New System.Drawing.Size(304, 20)
        Me.TxtP_T_DepReceptora.TabIndex = 5
        Me.TxtP_T_DepReceptora.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Puesto del Titular"
        '
        'TxtP_T_DepEmisora
        '
        Me.TxtP_T_DepEmisora.Location = New System.Drawing.Point(8, 110)
        Me.TxtP_T_DepEmisora.MaxLength = 70
        Me.TxtP_T_DepEmisora.Name = "TxtP_T_DepEmisora"
        Me.TxtP_T_DepEmisora.Size = New System.Drawing.Size(304, 20)
        Me.TxtP_T_DepEmisora.TabIndex = 1
        Me.TxtP_T_DepEmisora.Text = ""
        '
        'FrmTitularesCedTrans
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(648, 278)
        Me.Controls.Add(Me.TxtP_T_UAADepReceptora)
        Me.Controls.Add(Me.TxtT_UAADepReceptora)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtP_T_DepReceptora)
        Me.Controls.Add(Me.TxtT_DepReceptora)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TxtP_T_UAADepEmisora)
        Me.Controls.Add(Me.TxtT_UAADepEmisora)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CmdSalir)
        Me.Controls.Add(Me.CmdActualizar)
        Me.Controls.Add(Me.TxtP_T_DepEmisora)
        Me.Controls.Add(Me.TxtT_DepEmisora)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmTitularesCedTrans"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Titulares de la Cédula de Transferencia"
        Me.ResumeLayout(False)

    End Sub
End Class
