Option Strict Off
Option Explicit On 
Partial Class FrmBuscarVehiculo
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

    Friend WithEvents lvwVehiculos As System.Windows.Forms.ListView
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    Friend WithEvents BtnSeleccionar As System.Windows.Forms.Button
    Friend WithEvents colNumEcon As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColModelo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSerie As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMarca As System.Windows.Forms.ColumnHeader

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lvwVehiculos = New System.Windows.Forms.ListView
        Me.colNumEcon = New System.Windows.Forms.ColumnHeader
        Me.colTipo = New System.Windows.Forms.ColumnHeader
        Me.ColModelo = New System.Windows.Forms.ColumnHeader
        Me.colSerie = New System.Windows.Forms.ColumnHeader
        Me.colMarca = New System.Windows.Forms.ColumnHeader
        Me.BtnCancelar = New System.Windows.Forms.Button
        Me.BtnSeleccionar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lvwVehiculos
        '
        Me.lvwVehiculos.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.lvwVehiculos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colNumEcon, Me.colMarca, Me.ColModelo, Me.colSerie, Me.colTipo})
        Me.lvwVehiculos.FullRowSelect = True
        Me.lvwVehiculos.Location = New System.Drawing.Point(3, 3)
        Me.lvwVehiculos.MultiSelect = False
        Me.lvwVehiculos.Name = "lvwVehiculos"
        Me.lvwVehiculos.Size = New System.Drawing.Size(539, 312)
        Me.lvwVehiculos.TabIndex = 0
        Me.lvwVehiculos.View = System.Windows.Forms.View.Details
        '
        'colNumEcon
        '
        Me.colNumEcon.Text = "No Economico"
        Me.colNumEcon.Width = 85
        '
        'colTipo
        '
        Me.colTipo.Text = "Tipo"
        Me.colTipo.Width = 280
        '
        'ColModelo
        '
        Me.ColModelo.Text = "Modelo"
        Me.ColModelo.Width = 48
        '
        'colSerie
        '
        Me.colSerie.Text = "Serie"
        Me.colSerie.Width = 120
        '
        'colMarca
        '
        Me.colMarca.Text = "Marca"
        Me.colMarca.Width = 100
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(476, 319)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(64, 21)
        Me.BtnCancelar.TabIndex = 6
        Me.BtnCancelar.Text = "&Cancelar"
        '
        'BtnSeleccionar
        '
        Me.BtnSeleccionar.Location = New System.Drawing.Point(400, 319)
        Me.BtnSeleccionar.Name = "BtnSeleccionar"
        Me.BtnSeleccionar.Size = New System.Drawing.Size(64, 21)
        Me.BtnSeleccionar.TabIndex = 5
        Me.BtnSeleccionar.Text = "&Seleccionar"
        '
        'FrmBuscarVehiculo
        '
        Me.AcceptButton = Me.BtnSeleccionar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(546, 344)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.BtnSeleccionar)
        Me.Controls.Add(Me.lvwVehiculos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmBuscarVehiculo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Buscar Vehiculo"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
