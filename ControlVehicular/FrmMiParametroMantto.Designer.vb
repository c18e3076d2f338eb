Partial Public Class FrmMiParametroMantto
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button
    Friend WithEvents txtNumEcon As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dtpFechaFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFechaInicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkNoEcon As System.Windows.Forms.CheckBox
    Friend WithEvents chkFechaFinal As System.Windows.Forms.CheckBox
    Friend WithEvents chkFechaInicial As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkArea As System.Windows.Forms.CheckBox
    Friend WithEvents CmbAreas As System.Windows.Forms.ComboBox
    Friend WithEvents BtnBuscarVeh As System.Windows.Forms.Button
    Friend WithEvents ChkLista As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BtnBuscarVeh = New System.Windows.Forms.Button
        Me.txtNumEcon = New System.Windows.Forms.TextBox
        Me.chkNoEcon = New System.Windows.Forms.CheckBox
        Me.BtnCancelar = New System.Windows.Forms.Button
        Me.BtnAceptar = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.dtpFechaFinal = New System.Windows.Forms.DateTimePicker
        Me.chkFechaFinal = New System.Windows.Forms.CheckBox
        Me.dtpFechaInicial = New System.Windows.Forms.DateTimePicker
        Me.chkFechaInicial = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CmbAreas = New System.Windows.Forms.ComboBox
        Me.chkArea = New System.Windows.Forms.CheckBox
        Me.ChkLista = New System.Windows.Forms.CheckBox
        Me.TxtNom_Res_AMtto = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnBuscarVeh)
        Me.GroupBox1.Controls.Add(Me.txtNumEcon)
        Me.GroupBox1.Controls.Add(Me.chkNoEcon)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(434, 43)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Vehiculo"
        '
        'BtnBuscarVeh
        '
        Me.BtnBuscarVeh.Enabled = False
        Me.BtnBuscarVeh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscarVeh.Location = New System.Drawing.Point(238, 16)
        Me.BtnBuscarVeh.Name = "BtnBuscarVeh"
        Me.BtnBuscarVeh.Size = New System.Drawing.Size(22, 21)
        Me.BtnBuscarVeh.TabIndex = 21
        Me.BtnBuscarVeh.Text = "..."
        '
        'txtNumEcon
        '
        Me.txtNumEcon.BackColor = System.Drawing.Color.White
        Me.txtNumEcon.Enabled = False
        Me.txtNumEcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumEcon.Location = New System.Drawing.Point(114, 16)
        Me.txtNumEcon.MaxLength = 15
        Me.txtNumEcon.Name = "txtNumEcon"
        Me.txtNumEcon.Size = New System.Drawing.Size(119, 20)
        Me.txtNumEcon.TabIndex = 20
        Me.txtNumEcon.Text = ""
        '
        'chkNoEcon
        '
        Me.chkNoEcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoEcon.Location = New System.Drawing.Point(11, 18)
        Me.chkNoEcon.Name = "chkNoEcon"
        Me.chkNoEcon.Size = New System.Drawing.Size(113, 17)
        Me.chkNoEcon.TabIndex = 0
        Me.chkNoEcon.Text = "No. Economico :"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(366, 257)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(64, 21)
        Me.BtnCancelar.TabIndex = 4
        Me.BtnCancelar.Text = "&Cancelar"
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Location = New System.Drawing.Point(292, 257)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(64, 21)
        Me.BtnAceptar.TabIndex = 3
        Me.BtnAceptar.Text = "&Aceptar"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dtpFechaFinal)
        Me.GroupBox2.Controls.Add(Me.chkFechaFinal)
        Me.GroupBox2.Controls.Add(Me.dtpFechaInicial)
        Me.GroupBox2.Controls.Add(Me.chkFechaInicial)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 52)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(432, 72)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Período"
        '
        'dtpFechaFinal
        '
        Me.dtpFechaFinal.Enabled = False
        Me.dtpFechaFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaFinal.Location = New System.Drawing.Point(114, 46)
        Me.dtpFechaFinal.Name = "dtpFechaFinal"
        Me.dtpFechaFinal.Size = New System.Drawing.Size(120, 20)
        Me.dtpFechaFinal.TabIndex = 29
        '
        'chkFechaFinal
        '
        Me.chkFechaFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFechaFinal.Location = New System.Drawing.Point(10, 50)
        Me.chkFechaFinal.Name = "chkFechaFinal"
        Me.chkFechaFinal.Size = New System.Drawing.Size(86, 18)
        Me.chkFechaFinal.TabIndex = 28
        Me.chkFechaFinal.Text = "Fecha Final:"
        '
        'dtpFechaInicial
        '
        Me.dtpFechaInicial.Enabled = False
        Me.dtpFechaInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaInicial.Location = New System.Drawing.Point(114, 14)
        Me.dtpFechaInicial.Name = "dtpFechaInicial"
        Me.dtpFechaInicial.Size = New System.Drawing.Size(120, 20)
        Me.dtpFechaInicial.TabIndex = 27
        '
        'chkFechaInicial
        '
        Me.chkFechaInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFechaInicial.Location = New System.Drawing.Point(10, 16)
        Me.chkFechaInicial.Name = "chkFechaInicial"
        Me.chkFechaInicial.Size = New System.Drawing.Size(91, 18)
        Me.chkFechaInicial.TabIndex = 26
        Me.chkFechaInicial.Text = "Fecha Inicial:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CmbAreas)
        Me.GroupBox3.Controls.Add(Me.chkArea)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(5, 126)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(431, 51)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Ubicación"
        '
        'CmbAreas
        '
        Me.CmbAreas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAreas.Enabled = False
        Me.CmbAreas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAreas.Location = New System.Drawing.Point(68, 21)
        Me.CmbAreas.Name = "CmbAreas"
        Me.CmbAreas.Size = New System.Drawing.Size(357, 21)
        Me.CmbAreas.TabIndex = 30
        '
        'chkArea
        '
        Me.chkArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkArea.Location = New System.Drawing.Point(12, 22)
        Me.chkArea.Name = "chkArea"
        Me.chkArea.Size = New System.Drawing.Size(61, 18)
        Me.chkArea.TabIndex = 29
        Me.chkArea.Text = "Area :"
        '
        'ChkLista
        '
        Me.ChkLista.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkLista.Checked = True
        Me.ChkLista.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLista.Location = New System.Drawing.Point(17, 233)
        Me.ChkLista.Name = "ChkLista"
        Me.ChkLista.Size = New System.Drawing.Size(181, 17)
        Me.ChkLista.TabIndex = 7
        Me.ChkLista.Text = "Agrupar por la ubicación actual"
        '
        'TxtNom_Res_AMtto
        '
        Me.TxtNom_Res_AMtto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNom_Res_AMtto.Location = New System.Drawing.Point(17, 205)
        Me.TxtNom_Res_AMtto.MaxLength = 50
        Me.TxtNom_Res_AMtto.Name = "TxtNom_Res_AMtto"
        Me.TxtNom_Res_AMtto.Size = New System.Drawing.Size(275, 20)
        Me.TxtNom_Res_AMtto.TabIndex = 65
        Me.TxtNom_Res_AMtto.Text = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(17, 189)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(273, 16)
        Me.Label16.TabIndex = 66
        Me.Label16.Text = "Nombre del Responsable del Area de Mantenimiento:"
        '
        'FrmMiParametroMantto
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(441, 293)
        Me.Controls.Add(Me.TxtNom_Res_AMtto)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ChkLista)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmMiParametroMantto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mantenimiento Vehicular"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtNom_Res_AMtto As System.Windows.Forms.TextBox
#End Region

End Class
