Partial Public Class FrmCatalogos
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

    Friend WithEvents TabPersonal As System.Windows.Forms.TabPage
    Friend WithEvents TabTalleres As System.Windows.Forms.TabPage
    Friend WithEvents TabTitulares As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtIdEmpleado As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GpoTitular As System.Windows.Forms.GroupBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents GpoUnidad As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents BtnAgregar As System.Windows.Forms.Button
    Friend WithEvents BtnModificar As System.Windows.Forms.Button
    Friend WithEvents BtnGrabar As System.Windows.Forms.Button
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    Friend WithEvents TxtPuesto As System.Windows.Forms.TextBox
    Friend WithEvents TxtApePat As System.Windows.Forms.TextBox
    Friend WithEvents TxtApeMat As System.Windows.Forms.TextBox
    Friend WithEvents TxtRFC As System.Windows.Forms.TextBox
    Friend WithEvents TxtNombre As System.Windows.Forms.TextBox
    Friend WithEvents ChkTitular As System.Windows.Forms.CheckBox
    Friend WithEvents CmbAreas As System.Windows.Forms.ComboBox
    Friend WithEvents TabCatalogo As System.Windows.Forms.TabControl
    Friend WithEvents TxtRfcTaller As System.Windows.Forms.TextBox
    Friend WithEvents TxtTitularTaller As System.Windows.Forms.TextBox
    Friend WithEvents TxtDireccion As System.Windows.Forms.TextBox
    Friend WithEvents TxtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents TxtCveTaller As System.Windows.Forms.TextBox
    Friend WithEvents TxtNombreTaller As System.Windows.Forms.TextBox
    Friend WithEvents TxtProfesionUaa As System.Windows.Forms.TextBox
    Friend WithEvents TxtAppUaa As System.Windows.Forms.TextBox
    Friend WithEvents TxtApmUaa As System.Windows.Forms.TextBox
    Friend WithEvents TxtNombreUaa As System.Windows.Forms.TextBox
    Friend WithEvents TxtProfesionTitular As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdTitular As System.Windows.Forms.TextBox
    Friend WithEvents TxtNombreTitular As System.Windows.Forms.TextBox
    Friend WithEvents TxtApmTitular As System.Windows.Forms.TextBox
    Friend WithEvents TxtAppTitular As System.Windows.Forms.TextBox
    Friend WithEvents ListaTaller As System.Windows.Forms.ListView
    Friend WithEvents CveTaller As System.Windows.Forms.ColumnHeader
    Friend WithEvents Nombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents Direccion As System.Windows.Forms.ColumnHeader
    Friend WithEvents Telefono As System.Windows.Forms.ColumnHeader
    Friend WithEvents Titular As System.Windows.Forms.ColumnHeader
    Friend WithEvents RFC As System.Windows.Forms.ColumnHeader
    Friend WithEvents IdEmpleado As System.Windows.Forms.ColumnHeader
    Friend WithEvents NombreEmp As System.Windows.Forms.ColumnHeader
    Friend WithEvents ApellidoPaterno As System.Windows.Forms.ColumnHeader
    Friend WithEvents ApellidoMaterno As System.Windows.Forms.ColumnHeader
    Friend WithEvents EmpRfc As System.Windows.Forms.ColumnHeader
    Public WithEvents Area As System.Windows.Forms.ColumnHeader
    Friend WithEvents Puesto As System.Windows.Forms.ColumnHeader
    Friend WithEvents SiTitular As System.Windows.Forms.ColumnHeader
    Friend WithEvents IdTitular As System.Windows.Forms.ColumnHeader
    Friend WithEvents ProfesionTit As System.Windows.Forms.ColumnHeader
    Friend WithEvents ApellidoPatTitular As System.Windows.Forms.ColumnHeader
    Friend WithEvents ApellidoMatTitular As System.Windows.Forms.ColumnHeader
    Friend WithEvents NombreTitular As System.Windows.Forms.ColumnHeader
    Friend WithEvents ProfesionUaa As System.Windows.Forms.ColumnHeader
    Friend WithEvents ApellidoPatUaa As System.Windows.Forms.ColumnHeader
    Friend WithEvents ApellidoMatUaa As System.Windows.Forms.ColumnHeader
    Friend WithEvents NombreUaa As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListaPersonal As System.Windows.Forms.ListView
    Friend WithEvents ListaTitular As System.Windows.Forms.ListView
    Friend WithEvents LblCatalogo As System.Windows.Forms.Label
    Friend WithEvents BtnSalir As System.Windows.Forms.Button
    Friend WithEvents BtnImprimir As System.Windows.Forms.Button

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmCatalogos))
        Me.TabCatalogo = New System.Windows.Forms.TabControl
        Me.TabPersonal = New System.Windows.Forms.TabPage
        Me.CmbAreas = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.ChkTitular = New System.Windows.Forms.CheckBox
        Me.TxtPuesto = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtApePat = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtApeMat = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtRFC = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtNombre = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtIdEmpleado = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabTalleres = New System.Windows.Forms.TabPage
        Me.TxtRfcTaller = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TxtNombreTaller = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TxtTitularTaller = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtDireccion = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TxtTelefono = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TxtCveTaller = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TabTitulares = New System.Windows.Forms.TabPage
        Me.GpoUnidad = New System.Windows.Forms.GroupBox
        Me.TxtProfesionUaa = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TxtAppUaa = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TxtApmUaa = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TxtNombreUaa = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.GpoTitular = New System.Windows.Forms.GroupBox
        Me.TxtProfesionTitular = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.TxtIdTitular = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.TxtNombreTitular = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.TxtApmTitular = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TxtAppTitular = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.BtnAgregar = New System.Windows.Forms.Button
        Me.BtnModificar = New System.Windows.Forms.Button
        Me.BtnGrabar = New System.Windows.Forms.Button
        Me.BtnCancelar = New System.Windows.Forms.Button
        Me.ListaPersonal = New System.Windows.Forms.ListView
        Me.IdEmpleado = New System.Windows.Forms.ColumnHeader
        Me.NombreEmp = New System.Windows.Forms.ColumnHeader
        Me.ApellidoPaterno = New System.Windows.Forms.ColumnHeader
        Me.ApellidoMaterno = New System.Windows.Forms.ColumnHeader
        Me.EmpRfc = New System.Windows.Forms.ColumnHeader
        Me.Area = New System.Windows.Forms.ColumnHeader
        Me.Puesto = New System.Windows.Forms.ColumnHeader
        Me.SiTitular = New System.Windows.Forms.ColumnHeader
        Me.ListaTaller = New System.Windows.Forms.ListView
        Me.CveTaller = New System.Windows.Forms.ColumnHeader
        Me.Nombre = New System.Windows.Forms.ColumnHeader
        Me.Direccion = New System.Windows.Forms.ColumnHeader
        Me.Telefono = New System.Windows.Forms.ColumnHeader
        Me.Titular = New System.Windows.Forms.ColumnHeader
        Me.RFC = New System.Windows.Forms.ColumnHeader
        Me.ListaTitular = New System.Windows.Forms.ListView
        Me.IdTitular = New System.Windows.Forms.ColumnHeader
        Me.ProfesionTit = New System.Windows.Forms.ColumnHeader
        Me.ApellidoPatTitular = New System.Windows.Forms.ColumnHeader
        Me.ApellidoMatTitular = New System.Windows.Forms.ColumnHeader
        Me.NombreTitular = New System.Windows.Forms.ColumnHeader
        Me.ProfesionUaa = New System.Windows.Forms.ColumnHeader
        Me.ApellidoPatUaa = New System.Windows.Forms.ColumnHeader
        Me.ApellidoMatUaa = New System.Windows.Forms.ColumnHeader
        Me.NombreUaa = New System.Windows.Forms.ColumnHeader
        Me.LblCatalogo = New System.Windows.Forms.Label
        Me.BtnSalir = New System.Windows.Forms.Button
        Me.BtnImprimir = New System.Windows.Forms.Button
        Me.TabCatalogo.SuspendLayout()
        Me.TabPersonal.SuspendLayout()
        Me.TabTalleres.SuspendLayout()
        Me.TabTitulares.SuspendLayout()
        Me.GpoUnidad.SuspendLayout()
        Me.GpoTitular.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabCatalogo
        '
        Me.TabCatalogo.Controls.Add(Me.TabPersonal)
        Me.TabCatalogo.Controls.Add(Me.TabTalleres)
        Me.TabCatalogo.Controls.Add(Me.TabTitulares)
        Me.TabCatalogo.Location = New System.Drawing.Point(8, 134)
        Me.TabCatalogo.Name = "TabCatalogo"
        Me.TabCatalogo.SelectedIndex = 0
        Me.TabCatalogo.Size = New System.Drawing.Size(480, 216)
        Me.TabCatalogo.TabIndex = 0
        '
        'TabPersonal
        '
        Me.TabPersonal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPersonal.Controls.Add(Me.CmbAreas)
        Me.TabPersonal.Controls.Add(Me.Label7)
        Me.TabPersonal.Controls.Add(Me.ChkTitular)
        Me.TabPersonal.Controls.Add(Me.TxtPuesto)
        Me.TabPersonal.Controls.Add(Me.Label6)
        Me.TabPersonal.Controls.Add(Me.TxtApePat)
        Me.TabPersonal.Controls.Add(Me.Label5)
        Me.TabPersonal.Controls.Add(Me.TxtApeMat)
        Me.TabPersonal.Controls.Add(Me.Label4)
        Me.TabPersonal.Controls.Add(Me.TxtRFC)
        Me.TabPersonal.Controls.Add(Me.Label3)
        Me.TabPersonal.Controls.Add(Me.TxtNombre)
        Me.TabPersonal.Controls.Add(Me.Label2)
        Me.TabPersonal.Controls.Add(Me.TxtIdEmpleado)
        Me.TabPersonal.Controls.Add(Me.Label1)
        Me.TabPersonal.Location = New System.Drawing.Point(4, 22)
        Me.TabPersonal.Name = "TabPersonal"
        Me.TabPersonal.Size = New System.Drawing.Size(472, 190)
        Me.TabPersonal.TabIndex = 0
        Me.TabPersonal.Text = "Personal"
        '
        'CmbAreas
        '
        Me.CmbAreas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAreas.Location = New System.Drawing.Point(32, 160)
        Me.CmbAreas.Name = "CmbAreas"
        Me.CmbAreas.Size = New System.Drawing.Size(400, 21)
        Me.CmbAreas.TabIndex = 25
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(32, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Area:"
        '
        'ChkTitular
        '
        Me.ChkTitular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTitular.Location = New System.Drawing.Point(304, 24)
        Me.ChkTitular.Name = "ChkTitular"
        Me.ChkTitular.Size = New System.Drawing.Size(80, 16)
        Me.ChkTitular.TabIndex = 12
        Me.ChkTitular.Text = "Titular"
        '
        'TxtPuesto
        '
        Me.TxtPuesto.Location = New System.Drawing.Point(32, 115)
        Me.TxtPuesto.MaxLength = 70
        Me.TxtPuesto.Name = "TxtPuesto"
        Me.TxtPuesto.Size = New System.Drawing.Size(392, 20)
        Me.TxtPuesto.TabIndex = 11
        Me.TxtPuesto.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(32, 99)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Puesto:"
        '
        'TxtApePat
        '
        Me.TxtApePat.Location = New System.Drawing.Point(176, 72)
        Me.TxtApePat.MaxLength = 25
        Me.TxtApePat.Name = "TxtApePat"
        Me.TxtApePat.Size = New System.Drawing.Size(120, 20)
        Me.TxtApePat.TabIndex = 9
        Me.TxtApePat.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(168, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Apellido Paterno:"
        '
        'TxtApeMat
        '
        Me.TxtApeMat.Location = New System.Drawing.Point(304, 74)
        Me.TxtApeMat.MaxLength = 25
        Me.TxtApeMat.Name = "TxtApeMat"
        Me.TxtApeMat.Size = New System.Drawing.Size(120, 20)
        Me.TxtApeMat.TabIndex = 7
        Me.TxtApeMat.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(304, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Apellido Materno:"
        '
        'TxtRFC
        '
        Me.TxtRFC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRFC.Location = New System.Drawing.Point(168, 23)
        Me.TxtRFC.MaxLength = 13
        Me.TxtRFC.Name = "TxtRFC"
        Me.TxtRFC.Size = New System.Drawing.Size(120, 20)
        Me.TxtRFC.TabIndex = 5
        Me.TxtRFC.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(168, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "RFC:"
        '
        'TxtNombre
        '
        Me.TxtNombre.Location = New System.Drawing.Point(32, 74)
        Me.TxtNombre.MaxLength = 30
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.Size = New System.Drawing.Size(120, 20)
        Me.TxtNombre.TabIndex = 3
        Me.TxtNombre.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nombre:"
        '
        'TxtIdEmpleado
        '
        Me.TxtIdEmpleado.Location = New System.Drawing.Point(32, 24)
        Me.TxtIdEmpleado.MaxLength = 4
        Me.TxtIdEmpleado.Name = "TxtIdEmpleado"
        Me.TxtIdEmpleado.Size = New System.Drawing.Size(88, 20)
        Me.TxtIdEmpleado.TabIndex = 1
        Me.TxtIdEmpleado.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Id Empleado:"
        '
        'TabTalleres
        '
        Me.TabTalleres.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabTalleres.Controls.Add(Me.TxtRfcTaller)
        Me.TabTalleres.Controls.Add(Me.Label13)
        Me.TabTalleres.Controls.Add(Me.TxtNombreTaller)
        Me.TabTalleres.Controls.Add(Me.Label12)
        Me.TabTalleres.Controls.Add(Me.TxtTitularTaller)
        Me.TabTalleres.Controls.Add(Me.Label8)
        Me.TabTalleres.Controls.Add(Me.TxtDireccion)
        Me.TabTalleres.Controls.Add(Me.Label9)
        Me.TabTalleres.Controls.Add(Me.TxtTelefono)
        Me.TabTalleres.Controls.Add(Me.Label10)
        Me.TabTalleres.Controls.Add(Me.TxtCveTaller)
        Me.TabTalleres.Controls.Add(Me.Label11)
        Me.TabTalleres.Location = New System.Drawing.Point(4, 22)
        Me.TabTalleres.Name = "TabTalleres"
        Me.TabTalleres.Size = New System.Drawing.Size(472, 190)
        Me.TabTalleres.TabIndex = 1
        Me.TabTalleres.Text = "Talleres"
        '
        'TxtRfcTaller
        '
        Me.TxtRfcTaller.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRfcTaller.Location = New System.Drawing.Point(308, 108)
        Me.TxtRfcTaller.MaxLength = 15
        Me.TxtRfcTaller.Name = "TxtRfcTaller"
        Me.TxtRfcTaller.Size = New System.Drawing.Size(139, 20)
        Me.TxtRfcTaller.TabIndex = 23
        Me.TxtRfcTaller.Text = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(316, 92)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 16)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "RFC:"
        '
        'TxtNombreTaller
        '
        Me.TxtNombreTaller.Location = New System.Drawing.Point(28, 60)
        Me.TxtNombreTaller.MaxLength = 50
        Me.TxtNombreTaller.Name = "TxtNombreTaller"
        Me.TxtNombreTaller.Size = New System.Drawing.Size(421, 20)
        Me.TxtNombreTaller.TabIndex = 21
        Me.TxtNombreTaller.Text = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(28, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 16)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Nombre del Taller:"
        '
        'TxtTitularTaller
        '
        Me.TxtTitularTaller.Location = New System.Drawing.Point(28, 108)
        Me.TxtTitularTaller.MaxLength = 35
        Me.TxtTitularTaller.Name = "TxtTitularTaller"
        Me.TxtTitularTaller.Size = New System.Drawing.Size(261, 20)
        Me.TxtTitularTaller.TabIndex = 19
        Me.TxtTitularTaller.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(28, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Titular:"
        '
        'TxtDireccion
        '
        Me.TxtDireccion.Location = New System.Drawing.Point(28, 157)
        Me.TxtDireccion.MaxLength = 50
        Me.TxtDireccion.Name = "TxtDireccion"
        Me.TxtDireccion.Size = New System.Drawing.Size(421, 20)
        Me.TxtDireccion.TabIndex = 17
        Me.TxtDireccion.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(28, 141)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 16)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Dirección:"
        '
        'TxtTelefono
        '
        Me.TxtTelefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTelefono.Location = New System.Drawing.Point(276, 12)
        Me.TxtTelefono.MaxLength = 15
        Me.TxtTelefono.Name = "TxtTelefono"
        Me.TxtTelefono.Size = New System.Drawing.Size(165, 20)
        Me.TxtTelefono.TabIndex = 15
        Me.TxtTelefono.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(212, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 16)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Teléfono:"
        '
        'TxtCveTaller
        '
        Me.TxtCveTaller.Location = New System.Drawing.Point(92, 12)
        Me.TxtCveTaller.MaxLength = 3
        Me.TxtCveTaller.Name = "TxtCveTaller"
        Me.TxtCveTaller.Size = New System.Drawing.Size(93, 20)
        Me.TxtCveTaller.TabIndex = 13
        Me.TxtCveTaller.Text = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(28, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 16)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Cve Taller"
        '
        'TabTitulares
        '
        Me.TabTitulares.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabTitulares.Controls.Add(Me.GpoUnidad)
        Me.TabTitulares.Controls.Add(Me.GpoTitular)
        Me.TabTitulares.Location = New System.Drawing.Point(4, 22)
        Me.TabTitulares.Name = "TabTitulares"
        Me.TabTitulares.Size = New System.Drawing.Size(472, 190)
        Me.TabTitulares.TabIndex = 2
        Me.TabTitulares.Text = "Titulares"
        '
        'GpoUnidad
        '
        Me.GpoUnidad.Controls.Add(Me.TxtProfesionUaa)
        Me.GpoUnidad.Controls.Add(Me.Label14)
        Me.GpoUnidad.Controls.Add(Me.TxtAppUaa)
        Me.GpoUnidad.Controls.Add(Me.Label16)
        Me.GpoUnidad.Controls.Add(Me.TxtApmUaa)
        Me.GpoUnidad.Controls.Add(Me.Label17)
        Me.GpoUnidad.Controls.Add(Me.TxtNombreUaa)
        Me.GpoUnidad.Controls.Add(Me.Label18)
        Me.GpoUnidad.ForeColor = System.Drawing.Color.Black
        Me.GpoUnidad.Location = New System.Drawing.Point(8, 96)
        Me.GpoUnidad.Name = "GpoUnidad"
        Me.GpoUnidad.Size = New System.Drawing.Size(456, 84)
        Me.GpoUnidad.TabIndex = 34
        Me.GpoUnidad.TabStop = False
        Me.GpoUnidad.Text = "Apoyo Administrativo"
        '
        'TxtProfesionUaa
        '
        Me.TxtProfesionUaa.Location = New System.Drawing.Point(224, 11)
        Me.TxtProfesionUaa.MaxLength = 5
        Me.TxtProfesionUaa.Name = "TxtProfesionUaa"
        Me.TxtProfesionUaa.Size = New System.Drawing.Size(72, 20)
        Me.TxtProfesionUaa.TabIndex = 30
        Me.TxtProfesionUaa.Text = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(160, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 16)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "Profesión:"
        '
        'TxtAppUaa
        '
        Me.TxtAppUaa.Location = New System.Drawing.Point(158, 51)
        Me.TxtAppUaa.MaxLength = 20
        Me.TxtAppUaa.Name = "TxtAppUaa"
        Me.TxtAppUaa.Size = New System.Drawing.Size(136, 20)
        Me.TxtAppUaa.TabIndex = 26
        Me.TxtAppUaa.Text = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(159, 34)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 16)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "Apellido Paterno:"
        '
        'TxtApmUaa
        '
        Me.TxtApmUaa.Location = New System.Drawing.Point(307, 50)
        Me.TxtApmUaa.MaxLength = 20
        Me.TxtApmUaa.Name = "TxtApmUaa"
        Me.TxtApmUaa.Size = New System.Drawing.Size(136, 20)
        Me.TxtApmUaa.TabIndex = 24
        Me.TxtApmUaa.Text = ""
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(307, 33)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(96, 16)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "Apellido Materno:"
        '
        'TxtNombreUaa
        '
        Me.TxtNombreUaa.Location = New System.Drawing.Point(8, 52)
        Me.TxtNombreUaa.MaxLength = 20
        Me.TxtNombreUaa.Name = "TxtNombreUaa"
        Me.TxtNombreUaa.Size = New System.Drawing.Size(136, 20)
        Me.TxtNombreUaa.TabIndex = 22
        Me.TxtNombreUaa.Text = ""
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(10, 35)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(49, 16)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "Nombre:"
        '
        'GpoTitular
        '
        Me.GpoTitular.Controls.Add(Me.TxtProfesionTitular)
        Me.GpoTitular.Controls.Add(Me.Label33)
        Me.GpoTitular.Controls.Add(Me.TxtIdTitular)
        Me.GpoTitular.Controls.Add(Me.Label34)
        Me.GpoTitular.Controls.Add(Me.TxtNombreTitular)
        Me.GpoTitular.Controls.Add(Me.Label35)
        Me.GpoTitular.Controls.Add(Me.TxtApmTitular)
        Me.GpoTitular.Controls.Add(Me.Label36)
        Me.GpoTitular.Controls.Add(Me.TxtAppTitular)
        Me.GpoTitular.Controls.Add(Me.Label37)
        Me.GpoTitular.ForeColor = System.Drawing.Color.Black
        Me.GpoTitular.Location = New System.Drawing.Point(8, 5)
        Me.GpoTitular.Name = "GpoTitular"
        Me.GpoTitular.Size = New System.Drawing.Size(456, 85)
        Me.GpoTitular.TabIndex = 33
        Me.GpoTitular.TabStop = False
        Me.GpoTitular.Text = "Titular"
        '
        'TxtProfesionTitular
        '
        Me.TxtProfesionTitular.Location = New System.Drawing.Point(224, 16)
        Me.TxtProfesionTitular.MaxLength = 5
        Me.TxtProfesionTitular.Name = "TxtProfesionTitular"
        Me.TxtProfesionTitular.Size = New System.Drawing.Size(64, 20)
        Me.TxtProfesionTitular.TabIndex = 30
        Me.TxtProfesionTitular.Text = ""
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(160, 16)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(57, 16)
        Me.Label33.TabIndex = 29
        Me.Label33.Text = "Profesión:"
        '
        'TxtIdTitular
        '
        Me.TxtIdTitular.Location = New System.Drawing.Point(56, 16)
        Me.TxtIdTitular.MaxLength = 3
        Me.TxtIdTitular.Name = "TxtIdTitular"
        Me.TxtIdTitular.Size = New System.Drawing.Size(80, 20)
        Me.TxtIdTitular.TabIndex = 28
        Me.TxtIdTitular.Text = ""
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(8, 19)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(38, 16)
        Me.Label34.TabIndex = 27
        Me.Label34.Text = "Clave:"
        '
        'TxtNombreTitular
        '
        Me.TxtNombreTitular.Location = New System.Drawing.Point(8, 56)
        Me.TxtNombreTitular.MaxLength = 20
        Me.TxtNombreTitular.Name = "TxtNombreTitular"
        Me.TxtNombreTitular.Size = New System.Drawing.Size(136, 20)
        Me.TxtNombreTitular.TabIndex = 26
        Me.TxtNombreTitular.Text = ""
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(157, 38)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(94, 16)
        Me.Label35.TabIndex = 25
        Me.Label35.Text = "Apellido Paterno:"
        '
        'TxtApmTitular
        '
        Me.TxtApmTitular.Location = New System.Drawing.Point(309, 56)
        Me.TxtApmTitular.MaxLength = 20
        Me.TxtApmTitular.Name = "TxtApmTitular"
        Me.TxtApmTitular.Size = New System.Drawing.Size(136, 20)
        Me.TxtApmTitular.TabIndex = 24
        Me.TxtApmTitular.Text = ""
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(310, 38)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(96, 16)
        Me.Label36.TabIndex = 23
        Me.Label36.Text = "Apellido Materno:"
        '
        'TxtAppTitular
        '
        Me.TxtAppTitular.Location = New System.Drawing.Point(157, 54)
        Me.TxtAppTitular.MaxLength = 20
        Me.TxtAppTitular.Name = "TxtAppTitular"
        Me.TxtAppTitular.Size = New System.Drawing.Size(136, 20)
        Me.TxtAppTitular.TabIndex = 22
        Me.TxtAppTitular.Text = ""
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(8, 41)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(49, 16)
        Me.Label37.TabIndex = 21
        Me.Label37.Text = "Nombre:"
        '
        'BtnAgregar
        '
        Me.BtnAgregar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAgregar.Location = New System.Drawing.Point(8, 359)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(64, 24)
        Me.BtnAgregar.TabIndex = 1
        Me.BtnAgregar.Text = "Agregar"
        '
        'BtnModificar
        '
        Me.BtnModificar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModificar.Location = New System.Drawing.Point(80, 359)
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Size = New System.Drawing.Size(64, 24)
        Me.BtnModificar.TabIndex = 3
        Me.BtnModificar.Text = "Modificar"
        '
        'BtnGrabar
        '
        Me.BtnGrabar.Enabled = False
        Me.BtnGrabar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGrabar.Location = New System.Drawing.Point(152, 360)
        Me.BtnGrabar.Name = "BtnGrabar"
        Me.BtnGrabar.Size = New System.Drawing.Size(64, 24)
        Me.BtnGrabar.TabIndex = 4
        Me.BtnGrabar.Text = "Grabar"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Enabled = False
        Me.BtnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancelar.Location = New System.Drawing.Point(352, 360)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(64, 24)
        Me.BtnCancelar.TabIndex = 5
        Me.BtnCancelar.Text = "Cancelar"
        '
        'ListaPersonal
        '
        Me.ListaPersonal.AllowColumnReorder = True
        Me.ListaPersonal.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IdEmpleado, Me.NombreEmp, Me.ApellidoPaterno, Me.ApellidoMaterno, Me.EmpRfc, Me.Area, Me.Puesto, Me.SiTitular})
        Me.ListaPersonal.FullRowSelect = True
        Me.ListaPersonal.GridLines = True
        Me.ListaPersonal.Location = New System.Drawing.Point(8, 27)
        Me.ListaPersonal.Name = "ListaPersonal"
        Me.ListaPersonal.Size = New System.Drawing.Size(480, 96)
        Me.ListaPersonal.TabIndex = 6
        '
        'IdEmpleado
        '
        Me.IdEmpleado.Text = "IdEmpleado"
        '
        'NombreEmp
        '
        Me.NombreEmp.Text = "Nombre"
        '
        'ApellidoPaterno
        '
        Me.ApellidoPaterno.Text = "ApellidoPaterno"
        '
        'ApellidoMaterno
        '
        Me.ApellidoMaterno.Text = "ApellidoMaterno"
        '
        'EmpRfc
        '
        Me.EmpRfc.Text = "RFC"
        '
        'Area
        '
        Me.Area.Text = "Area"
        '
        'Puesto
        '
        Me.Puesto.Text = "Puesto"
        '
        'SiTitular
        '
        Me.SiTitular.Text = "Titular"
        '
        'ListaTaller
        '
        Me.ListaTaller.AllowColumnReorder = True
        Me.ListaTaller.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CveTaller, Me.Nombre, Me.Direccion, Me.Telefono, Me.Titular, Me.RFC})
        Me.ListaTaller.FullRowSelect = True
        Me.ListaTaller.GridLines = True
        Me.ListaTaller.Location = New System.Drawing.Point(8, 24)
        Me.ListaTaller.Name = "ListaTaller"
        Me.ListaTaller.Size = New System.Drawing.Size(480, 96)
        Me.ListaTaller.TabIndex = 7
        '
        'CveTaller
        '
        Me.CveTaller.Text = "CveTaller"
        '
        'Nombre
        '
        Me.Nombre.Text = "Nombre"
        '
        'Direccion
        '
        Me.Direccion.Text = "Direccion"
        '
        'Telefono
        '
        Me.Telefono.Text = "Teléfono"
        '
        'Titular
        '
        Me.Titular.Text = "Titular"
        '
        'RFC
        '
        Me.RFC.Text = "RFC"
        '
        'ListaTitular
        '
        Me.ListaTitular.AllowColumnReorder = True
        Me.ListaTitular.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IdTitular, Me.ProfesionTit, Me.ApellidoPatTitular, Me.ApellidoMatTitular, Me.NombreTitular, Me.ProfesionUaa, Me.ApellidoPatUaa, Me.ApellidoMatUaa, Me.NombreUaa})
        Me.ListaTitular.FullRowSelect = True
        Me.ListaTitular.GridLines = True
        Me.ListaTitular.Location = New System.Drawing.Point(8, 24)
        Me.ListaTitular.Name = "ListaTitular"
        Me.ListaTitular.Size = New System.Drawing.Size(480, 96)
        Me.ListaTitular.TabIndex = 8
        '
        'IdTitular
        '
        Me.IdTitular.Text = "ID"
        '
        'ProfesionTit
        '
        Me.ProfesionTit.Text = "Profesión"
        '
        'ApellidoPatTitular
        '
        Me.ApellidoPatTitular.Text = "ApellidoPaterno"
        '
        'ApellidoMatTitular
        '
        Me.ApellidoMatTitular.Text = "ApellidoMaterno"
        '
        'NombreTitular
        '
        Me.NombreTitular.Text = "Nombre"
        '
        'ProfesionUaa
        '
        Me.ProfesionUaa.Text = "Profesion"
        '
        'ApellidoPatUaa
        '
        Me.ApellidoPatUaa.Text = "ApellidoPaterno"
        '
        'ApellidoMatUaa
        '
        Me.ApellidoMatUaa.Text = "ApellidoMaterno"
        '
        'NombreUaa
        '
        Me.NombreUaa.Text = "Nombre"
        '
        'LblCatalogo
        '
        Me.LblCatalogo.AutoSize = True
        Me.LblCatalogo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCatalogo.Location = New System.Drawing.Point(11, 6)
        Me.LblCatalogo.Name = "LblCatalogo"
        Me.LblCatalogo.Size = New System.Drawing.Size(55, 16)
        Me.LblCatalogo.TabIndex = 9
        Me.LblCatalogo.Text = "Catálogo:"
        '
        'BtnSalir
        '
        Me.BtnSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.Location = New System.Drawing.Point(424, 360)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(64, 24)
        Me.BtnSalir.TabIndex = 10
        Me.BtnSalir.Text = "Salir"
        '
        'BtnImprimir
        '
        Me.BtnImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImprimir.Location = New System.Drawing.Point(224, 360)
        Me.BtnImprimir.Name = "BtnImprimir"
        Me.BtnImprimir.Size = New System.Drawing.Size(64, 24)
        Me.BtnImprimir.TabIndex = 11
        Me.BtnImprimir.Text = "Imprimir"
        '
        'FrmCatalogos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(498, 396)
        Me.Controls.Add(Me.BtnImprimir)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.LblCatalogo)
        Me.Controls.Add(Me.ListaTitular)
        Me.Controls.Add(Me.ListaTaller)
        Me.Controls.Add(Me.ListaPersonal)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.BtnGrabar)
        Me.Controls.Add(Me.BtnModificar)
        Me.Controls.Add(Me.BtnAgregar)
        Me.Controls.Add(Me.TabCatalogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCatalogos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Catálogos del Sistema"
        Me.TabCatalogo.ResumeLayout(False)
        Me.TabPersonal.ResumeLayout(False)
        Me.TabTalleres.ResumeLayout(False)
        Me.TabTitulares.ResumeLayout(False)
        Me.GpoUnidad.ResumeLayout(False)
        Me.GpoTitular.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
