<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMiParametro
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

    Friend WithEvents LblMiParametro As System.Windows.Forms.Label
    Friend WithEvents TxtMiParametro As System.Windows.Forms.TextBox
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblMiParametro = New System.Windows.Forms.Label
        Me.TxtMiParametro = New System.Windows.Forms.TextBox
        Me.BtnAceptar = New System.Windows.Forms.Button
        Me.BtnCancelar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LblMiParametro
        '
        Me.LblMiParametro.AutoSize = True
        Me.LblMiParametro.Location = New System.Drawing.Point(16, 16)
        Me.LblMiParametro.TabIndex = 0
        Me.LblMiParametro.Text = "Mi Parametro:"
        Me.LblMiParametro.Name = "LblMiParametro"
        '
        'TxtMiParametro
        '
        Me.TxtMiParametro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMiParametro.MaxLength = 11
        Me.TxtMiParametro.Location = New System.Drawing.Point(16, 32)
        Me.TxtMiParametro.Size = New System.Drawing.Size(240, 20)
        Me.TxtMiParametro.TabIndex = 1
        Me.TxtMiParametro.Name = "TxtMiParametro"
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Location = New System.Drawing.Point(128, 64)
        Me.BtnAceptar.Size = New System.Drawing.Size(64, 21)
        Me.BtnAceptar.TabIndex = 2
        Me.BtnAceptar.Text = "&Aceptar"
        Me.BtnAceptar.Name = "BtnAceptar"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(192, 64)
        Me.BtnCancelar.Size = New System.Drawing.Size(64, 21)
        Me.BtnCancelar.TabIndex = 3
        Me.BtnCancelar.Text = "&Cancelar"
        Me.BtnCancelar.Name = "BtnCancelar"
        '
        'FrmMiParametro
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(272, 100)
        Me.Controls.Add(Me.LblMiParametro)
        Me.Controls.Add(Me.TxtMiParametro)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.BtnCancelar)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMiParametro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mi Parametro"
        Me.ResumeLayout(False)

    End Sub

End Class
