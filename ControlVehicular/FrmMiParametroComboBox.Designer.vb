<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMiParametroComboBox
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
    Friend WithEvents CmbMiParametro As System.Windows.Forms.ComboBox
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblMiParametro = New System.Windows.Forms.Label
        Me.CmbMiParametro = New System.Windows.Forms.ComboBox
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
        'CmbMiParametro
        '
        Me.CmbMiParametro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMiParametro.DropDownWidth = 421
        Me.CmbMiParametro.Location = New System.Drawing.Point(16, 32)
        Me.CmbMiParametro.Size = New System.Drawing.Size(240, 21)
        Me.CmbMiParametro.TabIndex = 1
        Me.CmbMiParametro.Name = "CmbMiParametro"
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
        'FrmMiParametroComboBox
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(272, 100)
        Me.Controls.Add(Me.LblMiParametro)
        Me.Controls.Add(Me.CmbMiParametro)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.BtnCancelar)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMiParametroComboBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mi Parametro"
        Me.ResumeLayout(False)

    End Sub

End Class
