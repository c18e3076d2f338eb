<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmControlUsuarios
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents TrvOpciones As System.Windows.Forms.TreeView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GrdCuentasUsuarios As System.Windows.Forms.DataGrid
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PnlDatosGrals As System.Windows.Forms.Panel
    Friend WithEvents Usuario As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents NombreUsuario As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents CuentasUsuarios As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents ElMenu As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents Archivo As System.Windows.Forms.MenuItem
    Friend WithEvents Agregar As System.Windows.Forms.MenuItem
    Friend WithEvents Modificar As System.Windows.Forms.MenuItem
    Friend WithEvents TxtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents Eliminar As System.Windows.Forms.MenuItem
    Friend WithEvents Grabar As System.Windows.Forms.MenuItem
    Friend WithEvents Cancelar As System.Windows.Forms.MenuItem
    Friend WithEvents Salir As System.Windows.Forms.MenuItem
    Friend WithEvents CmbId_Area As System.Windows.Forms.ComboBox
    Friend WithEvents TxtNombreUsuario As System.Windows.Forms.TextBox
    Friend WithEvents TxtConfirmar As System.Windows.Forms.TextBox
    Friend WithEvents TxtClave As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LsbTipo As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CtmMenuArbol As System.Windows.Forms.ContextMenu
    Friend WithEvents MarcarTodos As System.Windows.Forms.MenuItem
    Friend WithEvents DesmarcarTodos As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmControlUsuarios))
        Me.TrvOpciones = New System.Windows.Forms.TreeView
        Me.CtmMenuArbol = New System.Windows.Forms.ContextMenu
        Me.MarcarTodos = New System.Windows.Forms.MenuItem
        Me.DesmarcarTodos = New System.Windows.Forms.MenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.GrdCuentasUsuarios = New System.Windows.Forms.DataGrid
        Me.CuentasUsuarios = New System.Windows.Forms.DataGridTableStyle
        Me.Usuario = New System.Windows.Forms.DataGridTextBoxColumn
        Me.NombreUsuario = New System.Windows.Forms.DataGridTextBoxColumn
        Me.PnlDatosGrals = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.LsbTipo = New System.Windows.Forms.ListBox
        Me.CmbId_Area = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtNombreUsuario = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TxtConfirmar = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtClave = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtUsuario = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ElMenu = New System.Windows.Forms.MainMenu
        Me.Archivo = New System.Windows.Forms.MenuItem
        Me.Agregar = New System.Windows.Forms.MenuItem
        Me.Modificar = New System.Windows.Forms.MenuItem
        Me.Eliminar = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.Grabar = New System.Windows.Forms.MenuItem
        Me.Cancelar = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.Salir = New System.Windows.Forms.MenuItem
        Me.Button1 = New System.Windows.Forms.Button
        CType(Me.GrdCuentasUsuarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDatosGrals.SuspendLayout()
        Me.SuspendLayout()
        '
        'TrvOpciones
        '
        Me.TrvOpciones.CheckBoxes = True
        Me.TrvOpciones.ContextMenu = Me.CtmMenuArbol
        Me.TrvOpciones.ImageIndex = -1
        Me.TrvOpciones.Location = New System.Drawing.Point(256, 24)
        Me.TrvOpciones.Name = "TrvOpciones"
        Me.TrvOpciones.SelectedImageIndex = -1
        Me.TrvOpciones.Size = New System.Drawing.Size(272, 245)
        Me.TrvOpciones.TabIndex = 1
        '
        'CtmMenuArbol
        '
        Me.CtmMenuArbol.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MarcarTodos, Me.DesmarcarTodos})
        '
        'MarcarTodos
        '
        Me.MarcarTodos.Index = 0
        Me.MarcarTodos.Text = "Marcar todos"
        '
        'DesmarcarTodos
        '
        Me.DesmarcarTodos.Index = 1
        Me.DesmarcarTodos.Text = "Desmarcar todos"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(256, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(256, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Habilitar/Deshabilitar opciones del Sistema:"
        '
        'GrdCuentasUsuarios
        '
        Me.GrdCuentasUsuarios.CaptionText = "CUENTAS DE USUARIOS"
        Me.GrdCuentasUsuarios.DataMember = ""
        Me.GrdCuentasUsuarios.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdCuentasUsuarios.Location = New System.Drawing.Point(16, 279)
        Me.GrdCuentasUsuarios.Name = "GrdCuentasUsuarios"
        Me.GrdCuentasUsuarios.ReadOnly = True
        Me.GrdCuentasUsuarios.Size = New System.Drawing.Size(512, 128)
        Me.GrdCuentasUsuarios.TabIndex = 0
        Me.GrdCuentasUsuarios.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.CuentasUsuarios})
        '
        'CuentasUsuarios
        '
        Me.CuentasUsuarios.DataGrid = Me.GrdCuentasUsuarios
        Me.CuentasUsuarios.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.Usuario, Me.NombreUsuario})
        Me.CuentasUsuarios.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.CuentasUsuarios.MappingName = "Cat_Usuarios"
        '
        'Usuario
        '
        Me.Usuario.Format = ""
        Me.Usuario.FormatInfo = Nothing
        Me.Usuario.HeaderText = "Cuenta de Usuario"
        Me.Usuario.MappingName = "Usuario"
        Me.Usuario.Width = 130
        '
        'NombreUsuario
        '
        Me.NombreUsuario.Format = ""
        Me.NombreUsuario.FormatInfo = Nothing
        Me.NombreUsuario.HeaderText = "Nombre Completo del Usuario"
        Me.NombreUsuario.MappingName = "NombreUsuario"
        Me.NombreUsuario.Width = 340
        '
        'PnlDatosGrals
        '
        Me.PnlDatosGrals.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label6, Me.LsbTipo, Me.CmbId_Area, Me.Label5, Me.TxtNombreUsuario, Me.Label15, Me.TxtConfirmar, Me.Label4, Me.TxtClave, Me.Label3, Me.TxtUsuario, Me.Label2})
        Me.PnlDatosGrals.Location = New System.Drawing.Point(8, 8)
        Me.PnlDatosGrals.Name = "PnlDatosGrals"
        Me.PnlDatosGrals.Size = New System.Drawing.Size(240, 264)
        Me.PnlDatosGrals.TabIndex = 78
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 16)
        Me.Label6.TabIndex = 89
        Me.Label6.Text = "Tipo de Usuario:"
        '
        'LsbTipo
        '
        Me.LsbTipo.Location = New System.Drawing.Point(8, 40)
        Me.LsbTipo.Name = "LsbTipo"
        Me.LsbTipo.Size = New System.Drawing.Size(112, 121)
        Me.LsbTipo.TabIndex = 0
        '
        'CmbId_Area
        '
        Me.CmbId_Area.DropDownWidth = 421
        Me.CmbId_Area.Location = New System.Drawing.Point(8, 240)
        Me.CmbId_Area.Name = "CmbId_Area"
        Me.CmbId_Area.Size = New System.Drawing.Size(224, 21)
        Me.CmbId_Area.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 224)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 16)
        Me.Label5.TabIndex = 86
        Me.Label5.Text = "Area Adscrita:"
        '
        'TxtNombreUsuario
        '
        Me.TxtNombreUsuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNombreUsuario.Location = New System.Drawing.Point(8, 192)
        Me.TxtNombreUsuario.MaxLength = 50
        Me.TxtNombreUsuario.Name = "TxtNombreUsuario"
        Me.TxtNombreUsuario.Size = New System.Drawing.Size(224, 20)
        Me.TxtNombreUsuario.TabIndex = 4
        Me.TxtNombreUsuario.Text = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 176)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(159, 16)
        Me.Label15.TabIndex = 84
        Me.Label15.Text = "Nombre Completo del Usuario:"
        '
        'TxtConfirmar
        '
        Me.TxtConfirmar.Location = New System.Drawing.Point(128, 141)
        Me.TxtConfirmar.MaxLength = 15
        Me.TxtConfirmar.Name = "TxtConfirmar"
        Me.TxtConfirmar.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtConfirmar.Size = New System.Drawing.Size(104, 20)
        Me.TxtConfirmar.TabIndex = 3
        Me.TxtConfirmar.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(128, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 16)
        Me.Label4.TabIndex = 82
        Me.Label4.Text = "Confirmar Contraseña:"
        '
        'TxtClave
        '
        Me.TxtClave.Location = New System.Drawing.Point(128, 93)
        Me.TxtClave.MaxLength = 15
        Me.TxtClave.Name = "TxtClave"
        Me.TxtClave.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtClave.Size = New System.Drawing.Size(104, 20)
        Me.TxtClave.TabIndex = 2
        Me.TxtClave.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(128, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 16)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "Contraseña:"
        '
        'TxtUsuario
        '
        Me.TxtUsuario.Location = New System.Drawing.Point(128, 40)
        Me.TxtUsuario.MaxLength = 15
        Me.TxtUsuario.Name = "TxtUsuario"
        Me.TxtUsuario.Size = New System.Drawing.Size(104, 20)
        Me.TxtUsuario.TabIndex = 1
        Me.TxtUsuario.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(128, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 16)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "Cuenta de Usuario:"
        '
        'ElMenu
        '
        Me.ElMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Archivo})
        '
        'Archivo
        '
        Me.Archivo.Index = 0
        Me.Archivo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Agregar, Me.Modificar, Me.Eliminar, Me.MenuItem6, Me.Grabar, Me.Cancelar, Me.MenuItem10, Me.Salir})
        Me.Archivo.Text = "Archivo"
        '
        'Agregar
        '
        Me.Agregar.Index = 0
        Me.Agregar.Text = "Agregar"
        '
        'Modificar
        '
        Me.Modificar.Index = 1
        Me.Modificar.Text = "Modificar"
        '
        'Eliminar
        '
        Me.Eliminar.Index = 2
        Me.Eliminar.Text = "Eliminar"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 3
        Me.MenuItem6.Text = "-"
        '
        'Grabar
        '
        Me.Grabar.Index = 4
        Me.Grabar.Text = "Grabar"
        '
        'Cancelar
        '
        Me.Cancelar.Index = 5
        Me.Cancelar.Text = "Cancelar"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 6
        Me.MenuItem10.Text = "-"
        '
        'Salir
        '
        Me.Salir.Index = 7
        Me.Salir.Text = "Salir"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(400, 384)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 32)
        Me.Button1.TabIndex = 79
        Me.Button1.Text = "Button1"
        Me.Button1.Visible = False
        '
        'FrmControlUsuarios
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(536, 425)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GrdCuentasUsuarios)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TrvOpciones)
        Me.Controls.Add(Me.PnlDatosGrals)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.ElMenu
        Me.Name = "FrmControlUsuarios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Control de Usuarios"
        CType(Me.GrdCuentasUsuarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDatosGrals.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
