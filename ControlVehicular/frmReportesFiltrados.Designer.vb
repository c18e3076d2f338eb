Partial Class FrmReportesFiltrados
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
    Friend WithEvents GpGeneral As System.Windows.Forms.GroupBox
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button
    Friend WithEvents CmbClasificacionvehicular As System.Windows.Forms.ComboBox
    Friend WithEvents RbClasificacionvehicular As System.Windows.Forms.RadioButton
    Friend WithEvents RbSinplacas As System.Windows.Forms.RadioButton
    Friend WithEvents DtpFec_Final As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DtpFec_Inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents RbFecha As System.Windows.Forms.RadioButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GpGeneral = New System.Windows.Forms.GroupBox
        Me.CmbClasificacionvehicular = New System.Windows.Forms.ComboBox
        Me.RbFecha = New System.Windows.Forms.RadioButton
        Me.RbClasificacionvehicular = New System.Windows.Forms.RadioButton
        Me.RbSinplacas = New System.Windows.Forms.RadioButton
        Me.BtnCancelar = New System.Windows.Forms.Button
        Me.BtnAceptar = New System.Windows.Forms.Button
        Me.DtpFec_Final = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.DtpFec_Inicial = New System.Windows.Forms.DateTimePicker
        Me.GpGeneral.SuspendLayout()
        Me.SuspendLayout()
        '
        'GpGeneral
        '
        Me.GpGeneral.Controls.Add(Me.DtpFec_Final)
        Me.GpGeneral.Controls.Add(Me.Label1)
        Me.GpGeneral.Controls.Add(Me.Label7)
        Me.GpGeneral.Controls.Add(Me.DtpFec_Inicial)
        Me.GpGeneral.Controls.Add(Me.CmbClasificacionvehicular)
        Me.GpGeneral.Controls.Add(Me.RbFecha)
        Me.GpGeneral.Controls.Add(Me.RbClasificacionvehicular)
        Me.GpGeneral.Controls.Add(Me.RbSinplacas)
        Me.GpGeneral.Location = New System.Drawing.Point(8, 8)
        Me.GpGeneral.Name = "GpGeneral"
        Me.GpGeneral.Size = New System.Drawing.Size(280, 168)
        Me.GpGeneral.TabIndex = 0
        Me.GpGeneral.TabStop = False
        Me.GpGeneral.Text = " Seleccione: "
        '
        'CmbClasificacionvehicular
        '
        Me.CmbClasificacionvehicular.DropDownWidth = 176
        Me.CmbClasificacionvehicular.Location = New System.Drawing.Point(32, 40)
        Me.CmbClasificacionvehicular.Name = "CmbClasificacionvehicular"
        Me.CmbClasificacionvehicular.Size = New System.Drawing.Size(240, 21)
        Me.CmbClasificacionvehicular.TabIndex = 71
        '
        'RbFecha
        '
        Me.RbFecha.Location = New System.Drawing.Point(16, 96)
        Me.RbFecha.Name = "RbFecha"
        Me.RbFecha.Size = New System.Drawing.Size(184, 24)
        Me.RbFecha.TabIndex = 2
        Me.RbFecha.Text = "Fecha de Resguardo"
        '
        'RbClasificacionvehicular
        '
        Me.RbClasificacionvehicular.Location = New System.Drawing.Point(16, 16)
        Me.RbClasificacionvehicular.Name = "RbClasificacionvehicular"
        Me.RbClasificacionvehicular.Size = New System.Drawing.Size(192, 24)
        Me.RbClasificacionvehicular.TabIndex = 0
        Me.RbClasificacionvehicular.Text = "Clasificación vehicular"
        '
        'RbSinplacas
        '
        Me.RbSinplacas.Location = New System.Drawing.Point(16, 72)
        Me.RbSinplacas.Name = "RbSinplacas"
        Me.RbSinplacas.Size = New System.Drawing.Size(184, 24)
        Me.RbSinplacas.TabIndex = 1
        Me.RbSinplacas.Text = "Sin placas, por No. Económico"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(224, 184)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(64, 21)
        Me.BtnCancelar.TabIndex = 4
        Me.BtnCancelar.Text = "&Cancelar"
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Location = New System.Drawing.Point(160, 184)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(64, 21)
        Me.BtnAceptar.TabIndex = 3
        Me.BtnAceptar.Text = "&Aceptar"
        '
        'DtpFec_Final
        '
        Me.DtpFec_Final.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpFec_Final.Location = New System.Drawing.Point(160, 136)
        Me.DtpFec_Final.Name = "DtpFec_Final"
        Me.DtpFec_Final.Size = New System.Drawing.Size(112, 20)
        Me.DtpFec_Final.TabIndex = 77
        Me.DtpFec_Final.Value = New Date(2005, 10, 7, 16, 29, 5, 861)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(160, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 16)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "Fecha Final:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(32, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 16)
        Me.Label7.TabIndex = 78
        Me.Label7.Text = "Fecha Inicial:"
        '
        'DtpFec_Inicial
        '
        Me.DtpFec_Inicial.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpFec_Inicial.Location = New System.Drawing.Point(32, 136)
        Me.DtpFec_Inicial.Name = "DtpFec_Inicial"
        Me.DtpFec_Inicial.Size = New System.Drawing.Size(112, 20)
        Me.DtpFec_Inicial.TabIndex = 76
        Me.DtpFec_Inicial.Value = New Date(2005, 10, 7, 16, 29, 5, 861)
        '
        'FrmReportesFiltrados
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(296, 222)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.GpGeneral)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmReportesFiltrados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imprimir reportes filtrados"
        Me.GpGeneral.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
