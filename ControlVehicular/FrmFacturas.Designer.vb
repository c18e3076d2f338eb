Partial Class FrmFacturas
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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

    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BtnGuardar As System.Windows.Forms.Button
    Friend WithEvents TxtMontoTotal As System.Windows.Forms.TextBox
    Friend WithEvents TxtId_Factura As System.Windows.Forms.TextBox
    Friend WithEvents TxtNoFactura As System.Windows.Forms.TextBox
    Friend WithEvents TxtCompañia As System.Windows.Forms.TextBox
    Friend WithEvents DtpFechaFactura As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpFechaPago As System.Windows.Forms.DateTimePicker
#End Region

#Region " Codigo generado por el Diseñador de Windows Forms "

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmFacturas))
        Me.TxtCompañia = New System.Windows.Forms.TextBox()
        Me.TxtMontoTotal = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DtpFechaFactura = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtNoFactura = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtpFechaPago = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtId_Factura = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TxtCompañia
        '
        Me.TxtCompañia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCompañia.Location = New System.Drawing.Point(128, 88)
        Me.TxtCompañia.MaxLength = 70
        Me.TxtCompañia.Name = "TxtCompañia"
        Me.TxtCompañia.Size = New System.Drawing.Size(192, 20)
        Me.TxtCompañia.TabIndex = 3
        Me.TxtCompañia.Text = ""
        '
        'TxtMontoTotal
        '
        Me.TxtMontoTotal.Location = New System.Drawing.Point(128, 112)
        Me.TxtMontoTotal.Name = "TxtMontoTotal"
        Me.TxtMontoTotal.Size = New System.Drawing.Size(93, 20)
        Me.TxtMontoTotal.TabIndex = 4
        Me.TxtMontoTotal.Text = ""
        Me.TxtMontoTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(58, 88)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 16)
        Me.Label14.TabIndex = 67
        Me.Label14.Text = "Compañia:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(78, 112)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 16)
        Me.Label11.TabIndex = 66
        Me.Label11.Text = "Monto:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DtpFechaFactura
        '
        Me.DtpFechaFactura.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFechaFactura.Location = New System.Drawing.Point(128, 16)
        Me.DtpFechaFactura.Name = "DtpFechaFactura"
        Me.DtpFechaFactura.Size = New System.Drawing.Size(112, 20)
        Me.DtpFechaFactura.TabIndex = 0
        Me.DtpFechaFactura.Value = New Date(2005, 10, 7, 16, 29, 5, 861)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 16)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "Fecha de la Factura:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtNoFactura
        '
        Me.TxtNoFactura.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNoFactura.Location = New System.Drawing.Point(128, 64)
        Me.TxtNoFactura.MaxLength = 15
        Me.TxtNoFactura.Name = "TxtNoFactura"
        Me.TxtNoFactura.Size = New System.Drawing.Size(96, 20)
        Me.TxtNoFactura.TabIndex = 2
        Me.TxtNoFactura.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(51, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 16)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "No. Factura:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DtpFechaPago
        '
        Me.DtpFechaPago.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFechaPago.Location = New System.Drawing.Point(128, 136)
        Me.DtpFechaPago.Name = "DtpFechaPago"
        Me.DtpFechaPago.Size = New System.Drawing.Size(112, 20)
        Me.DtpFechaPago.TabIndex = 5
        Me.DtpFechaPago.Value = New Date(2005, 10, 7, 16, 29, 5, 861)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 16)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "Fecha de Pago:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtId_Factura
        '
        Me.TxtId_Factura.Location = New System.Drawing.Point(128, 40)
        Me.TxtId_Factura.MaxLength = 5
        Me.TxtId_Factura.Name = "TxtId_Factura"
        Me.TxtId_Factura.Size = New System.Drawing.Size(48, 20)
        Me.TxtId_Factura.TabIndex = 1
        Me.TxtId_Factura.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(31, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 16)
        Me.Label6.TabIndex = 78
        Me.Label6.Text = "Id de la Factura:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Location = New System.Drawing.Point(256, 168)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(64, 21)
        Me.BtnGuardar.TabIndex = 6
        Me.BtnGuardar.Text = "&Guardar"
        '
        'FrmFacturas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(332, 201)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.TxtId_Factura)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DtpFechaPago)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtNoFactura)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtCompañia)
        Me.Controls.Add(Me.TxtMontoTotal)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.DtpFechaFactura)
        Me.Controls.Add(Me.Label7)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmFacturas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Facturas de Combustible"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
