<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMiParametroEconPeriodo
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
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DtpFec_Inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DtpFec_Final As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblMiParametro = New System.Windows.Forms.Label
        Me.TxtMiParametro = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.DtpFec_Inicial = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.DtpFec_Final = New System.Windows.Forms.DateTimePicker
        Me.BtnAceptar = New System.Windows.Forms.Button
        Me.BtnCancelar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LblMiParametro
        '
        Me.LblMiParametro.AutoSize = True
        Me.LblMiParametro.Location = New System.Drawing.Point(16, 16)
        Me.LblMiParametro.TabIndex = 0
        Me.LblMiParametro.Text = "No. Económico:"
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
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 64)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Fecha Inicial:"
        Me.Label7.Name = "Label7"
        '
        'DtpFec_Inicial
        '
        Me.DtpFec_Inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFec_Inicial.Location = New System.Drawing.Point(16, 80)
        Me.DtpFec_Inicial.Size = New System.Drawing.Size(112, 20)
        Me.DtpFec_Inicial.TabIndex = 3
        Me.DtpFec_Inicial.Name = "DtpFec_Inicial"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(144, 64)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Fecha Final:"
        Me.Label1.Name = "Label1"
        '
        'DtpFec_Final
        '
        Me.DtpFec_Final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFec_Final.Location = New System.Drawing.Point(144, 80)
        Me.DtpFec_Final.Size = New System.Drawing.Size(112, 20)
        Me.DtpFec_Final.TabIndex = 5
        Me.DtpFec_Final.Name = "DtpFec_Final"
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Location = New System.Drawing.Point(128, 112)
        Me.BtnAceptar.Size = New System.Drawing.Size(64, 21)
        Me.BtnAceptar.TabIndex = 6
        Me.BtnAceptar.Text = "&Aceptar"
        Me.BtnAceptar.Name = "BtnAceptar"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(192, 112)
        Me.BtnCancelar.Size = New System.Drawing.Size(64, 21)
        Me.BtnCancelar.TabIndex = 7
        Me.BtnCancelar.Text = "&Cancelar"
        Me.BtnCancelar.Name = "BtnCancelar"
        '
        'FrmMiParametroEconPeriodo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(272, 150)
        Me.Controls.Add(Me.LblMiParametro)
        Me.Controls.Add(Me.TxtMiParametro)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DtpFec_Inicial)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DtpFec_Final)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.BtnCancelar)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMiParametroEconPeriodo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mi Parametro"
        Me.ResumeLayout(False)

    End Sub

End Class
