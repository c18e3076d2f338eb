Option Strict Off
Option Explicit On 
Partial Class FrmBuscarMantto
    Inherits System.Windows.Forms.Form
#Region " Código generado por el Diseñador de Windows Forms "

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    Friend WithEvents BtnSeleccionar As System.Windows.Forms.Button
    Friend WithEvents gpoBusca As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNumEcon As System.Windows.Forms.TextBox
    Friend WithEvents colCveMantto As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNumEcon As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColFactura As System.Windows.Forms.ColumnHeader
    Friend WithEvents colPlacas As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnBuscarVeh As System.Windows.Forms.Button
    Friend WithEvents lvwMantto As System.Windows.Forms.ListView

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.BtnCancelar = New System.Windows.Forms.Button
        Me.BtnSeleccionar = New System.Windows.Forms.Button
        Me.gpoBusca = New System.Windows.Forms.GroupBox
        Me.BtnBuscarVeh = New System.Windows.Forms.Button
        Me.lvwMantto = New System.Windows.Forms.ListView
        Me.colCveMantto = New System.Windows.Forms.ColumnHeader
        Me.colNumEcon = New System.Windows.Forms.ColumnHeader
        Me.ColFactura = New System.Windows.Forms.ColumnHeader
        Me.colPlacas = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNumEcon = New System.Windows.Forms.TextBox
        Me.gpoBusca.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(400, 316)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(64, 21)
        Me.BtnCancelar.TabIndex = 8
        Me.BtnCancelar.Text = "&Cancelar"
        '
        'BtnSeleccionar
        '
        Me.BtnSeleccionar.Location = New System.Drawing.Point(324, 316)
        Me.BtnSeleccionar.Name = "BtnSeleccionar"
        Me.BtnSeleccionar.Size = New System.Drawing.Size(64, 21)
        Me.BtnSeleccionar.TabIndex = 7
        Me.BtnSeleccionar.Text = "&Seleccionar"
        '
        'gpoBusca
        '
        Me.gpoBusca.Controls.Add(Me.BtnBuscarVeh)
        Me.gpoBusca.Controls.Add(Me.lvwMantto)
        Me.gpoBusca.Controls.Add(Me.Label1)
        Me.gpoBusca.Controls.Add(Me.txtNumEcon)
        Me.gpoBusca.Location = New System.Drawing.Point(4, 5)
        Me.gpoBusca.Name = "gpoBusca"
        Me.gpoBusca.Size = New System.Drawing.Size(462, 304)
        Me.gpoBusca.TabIndex = 23
        Me.gpoBusca.TabStop = False
        '
        'BtnBuscarVeh
        '
        Me.BtnBuscarVeh.Location = New System.Drawing.Point(265, 16)
        Me.BtnBuscarVeh.Name = "BtnBuscarVeh"
        Me.BtnBuscarVeh.Size = New System.Drawing.Size(64, 21)
        Me.BtnBuscarVeh.TabIndex = 26
        Me.BtnBuscarVeh.Text = "Buscar"
        '
        'lvwMantto
        '
        Me.lvwMantto.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.lvwMantto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colCveMantto, Me.colNumEcon, Me.ColFactura, Me.colPlacas})
        Me.lvwMantto.FullRowSelect = True
        Me.lvwMantto.Location = New System.Drawing.Point(6, 44)
        Me.lvwMantto.MultiSelect = False
        Me.lvwMantto.Name = "lvwMantto"
        Me.lvwMantto.Size = New System.Drawing.Size(449, 252)
        Me.lvwMantto.TabIndex = 25
        Me.lvwMantto.View = System.Windows.Forms.View.Details
        '
        'colCveMantto
        '
        Me.colCveMantto.Text = "Mantenimiento"
        Me.colCveMantto.Width = 100
        '
        'colNumEcon
        '
        Me.colNumEcon.Text = "No Economico"
        Me.colNumEcon.Width = 120
        '
        'ColFactura
        '
        Me.ColFactura.Text = "Factura"
        Me.ColFactura.Width = 110
        '
        'colPlacas
        '
        Me.colPlacas.Text = "Placas"
        Me.colPlacas.Width = 100
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "No. Económico :"
        '
        'txtNumEcon
        '
        Me.txtNumEcon.BackColor = System.Drawing.Color.White
        Me.txtNumEcon.Location = New System.Drawing.Point(117, 15)
        Me.txtNumEcon.MaxLength = 15
        Me.txtNumEcon.Name = "txtNumEcon"
        Me.txtNumEcon.Size = New System.Drawing.Size(136, 20)
        Me.txtNumEcon.TabIndex = 23
        Me.txtNumEcon.Text = ""
        '
        'FrmBuscarMantto
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(471, 342)
        Me.Controls.Add(Me.gpoBusca)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.BtnSeleccionar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmBuscarMantto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Buscar Registro de Mantenimiento"
        Me.gpoBusca.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
