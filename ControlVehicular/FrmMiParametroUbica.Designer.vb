<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMiParametroUbica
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
    Friend WithEvents DtpFec_Final As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DtpFec_Inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button
    Friend WithEvents CmbId_Area As System.Windows.Forms.ComboBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmMiParametroUbica))
        Me.LblMiParametro = New System.Windows.Forms.Label
        Me.CmbId_Area = New System.Windows.Forms.ComboBox
        Me.DtpFec_Final = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.DtpFec_Inicial = New System.Windows.Forms.DateTimePicker
        Me.BtnCancelar = New System.Windows.Forms.Button
        Me.BtnAceptar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LblMiParametro
        '
        Me.LblMiParametro.AutoSize = True
        Me.LblMiParametro.Location = New System.Drawing.Point(16, 16)
        Me.LblMiParametro.Name = "LblMiParametro"
        Me.LblMiParametro.Size = New System.Drawing.Size(81, 16)
        Me.LblMiParametro.TabIndex = 68
        Me.LblMiParametro.Text = "Clave del Area:"
        '
        'CmbId_Area
        '
        Me.CmbId_Area.DropDownWidth = 421
        Me.CmbId_Area.Location = New System.Drawing.Point(16, 32)
        Me.CmbId_Area.Name = "CmbId_Area"
        Me.CmbId_Area.Size = New System.Drawing.Size(240, 21)
        Me.CmbId_Area.TabIndex = 75
        '
        'DtpFec_Final
        '
        Me.DtpFec_Final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFec_Final.Location = New System.Drawing.Point(144, 80)
        Me.DtpFec_Final.Name = "DtpFec_Final"
        Me.DtpFec_Final.Size = New System.Drawing.Size(112, 20)
        Me.DtpFec_Final.TabIndex = 77
        Me.DtpFec_Final.Value = New Date(2005, 10, 7, 16, 29, 5, 861)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(144, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 16)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "Fecha Final:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 16)
        Me.Label7.TabIndex = 80
        Me.Label7.Text = "Fecha Inicial:"
        '
        'DtpFec_Inicial
        '
        Me.DtpFec_Inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFec_Inicial.Location = New System.Drawing.Point(16, 80)
        Me.DtpFec_Inicial.Name = "DtpFec_Inicial"
        Me.DtpFec_Inicial.Size = New System.Drawing.Size(112, 20)
        Me.DtpFec_Inicial.TabIndex = 76
        Me.DtpFec_Inicial.Value = New Date(2005, 10, 7, 16, 29, 5, 861)
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(192, 112)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(64, 21)
        Me.BtnCancelar.TabIndex = 79
        Me.BtnCancelar.Text = "&Cancelar"
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Location = New System.Drawing.Point(128, 112)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(64, 21)
        Me.BtnAceptar.TabIndex = 78
        Me.BtnAceptar.Text = "&Aceptar"
        '
        'FrmMiParametroUbica
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(272, 150)
        Me.Controls.Add(Me.DtpFec_Final)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DtpFec_Inicial)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.CmbId_Area)
        Me.Controls.Add(Me.LblMiParametro)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMiParametroUbica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mi Parametro"
        Me.ResumeLayout(False)

    End Sub

End Class
