Partial Class FrmReportesGenerales
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GpGeneral As System.Windows.Forms.GroupBox
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button
    Friend WithEvents RbNoEconomico As System.Windows.Forms.RadioButton
    Friend WithEvents RbNodePlacas As System.Windows.Forms.RadioButton
    Friend WithEvents GpOrdenado As System.Windows.Forms.GroupBox
    Friend WithEvents RbAgrupadoporlaMarca As System.Windows.Forms.RadioButton
    Friend WithEvents RbAgrupadoporAreas As System.Windows.Forms.RadioButton
    Friend WithEvents RbSinagrupar As System.Windows.Forms.RadioButton
    Friend WithEvents ChkConobservaciones As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkFecha As System.Windows.Forms.CheckBox
    Friend WithEvents ChkUsuario As System.Windows.Forms.CheckBox
    Friend WithEvents RbAgrupadoporNoCilindros As System.Windows.Forms.RadioButton

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GpGeneral = New System.Windows.Forms.GroupBox
        Me.RbAgrupadoporNoCilindros = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ChkUsuario = New System.Windows.Forms.CheckBox
        Me.ChkFecha = New System.Windows.Forms.CheckBox
        Me.ChkConobservaciones = New System.Windows.Forms.CheckBox
        Me.GpOrdenado = New System.Windows.Forms.GroupBox
        Me.RbNodePlacas = New System.Windows.Forms.RadioButton
        Me.RbNoEconomico = New System.Windows.Forms.RadioButton
        Me.RbAgrupadoporlaMarca = New System.Windows.Forms.RadioButton
        Me.RbAgrupadoporAreas = New System.Windows.Forms.RadioButton
        Me.RbSinagrupar = New System.Windows.Forms.RadioButton
        Me.BtnCancelar = New System.Windows.Forms.Button
        Me.BtnAceptar = New System.Windows.Forms.Button
        Me.GpGeneral.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GpOrdenado.SuspendLayout()
        Me.SuspendLayout()
        '
        'GpGeneral
        '
        Me.GpGeneral.Controls.Add(Me.RbAgrupadoporNoCilindros)
        Me.GpGeneral.Controls.Add(Me.GroupBox1)
        Me.GpGeneral.Controls.Add(Me.ChkConobservaciones)
        Me.GpGeneral.Controls.Add(Me.GpOrdenado)
        Me.GpGeneral.Controls.Add(Me.RbAgrupadoporlaMarca)
        Me.GpGeneral.Controls.Add(Me.RbAgrupadoporAreas)
        Me.GpGeneral.Controls.Add(Me.RbSinagrupar)
        Me.GpGeneral.Location = New System.Drawing.Point(8, 8)
        Me.GpGeneral.Name = "GpGeneral"
        Me.GpGeneral.Size = New System.Drawing.Size(224, 280)
        Me.GpGeneral.TabIndex = 0
        Me.GpGeneral.TabStop = False
        Me.GpGeneral.Text = " Seleccione: "
        '
        'RbAgrupadoporNoCilindros
        '
        Me.RbAgrupadoporNoCilindros.Location = New System.Drawing.Point(16, 248)
        Me.RbAgrupadoporNoCilindros.Name = "RbAgrupadoporNoCilindros"
        Me.RbAgrupadoporNoCilindros.Size = New System.Drawing.Size(192, 24)
        Me.RbAgrupadoporNoCilindros.TabIndex = 6
        Me.RbAgrupadoporNoCilindros.Text = "Agrupado por el No. de Cilindros"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChkUsuario)
        Me.GroupBox1.Controls.Add(Me.ChkFecha)
        Me.GroupBox1.Location = New System.Drawing.Point(32, 152)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(176, 64)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " No incluir campos: "
        '
        'ChkUsuario
        '
        Me.ChkUsuario.Location = New System.Drawing.Point(8, 38)
        Me.ChkUsuario.Name = "ChkUsuario"
        Me.ChkUsuario.Size = New System.Drawing.Size(160, 16)
        Me.ChkUsuario.TabIndex = 10
        Me.ChkUsuario.Text = "Usuario"
        '
        'ChkFecha
        '
        Me.ChkFecha.Location = New System.Drawing.Point(8, 19)
        Me.ChkFecha.Name = "ChkFecha"
        Me.ChkFecha.Size = New System.Drawing.Size(160, 16)
        Me.ChkFecha.TabIndex = 9
        Me.ChkFecha.Text = "Fecha de resguardo"
        '
        'ChkConobservaciones
        '
        Me.ChkConobservaciones.Location = New System.Drawing.Point(32, 112)
        Me.ChkConobservaciones.Name = "ChkConobservaciones"
        Me.ChkConobservaciones.Size = New System.Drawing.Size(176, 16)
        Me.ChkConobservaciones.TabIndex = 4
        Me.ChkConobservaciones.Text = "Con observaciones"
        '
        'GpOrdenado
        '
        Me.GpOrdenado.Controls.Add(Me.RbNodePlacas)
        Me.GpOrdenado.Controls.Add(Me.RbNoEconomico)
        Me.GpOrdenado.Location = New System.Drawing.Point(32, 39)
        Me.GpOrdenado.Name = "GpOrdenado"
        Me.GpOrdenado.Size = New System.Drawing.Size(176, 65)
        Me.GpOrdenado.TabIndex = 3
        Me.GpOrdenado.TabStop = False
        Me.GpOrdenado.Text = " Ordenado por: "
        '
        'RbNodePlacas
        '
        Me.RbNodePlacas.Location = New System.Drawing.Point(8, 35)
        Me.RbNodePlacas.Name = "RbNodePlacas"
        Me.RbNodePlacas.Size = New System.Drawing.Size(160, 24)
        Me.RbNodePlacas.TabIndex = 4
        Me.RbNodePlacas.Text = "No. de Placas"
        '
        'RbNoEconomico
        '
        Me.RbNoEconomico.Location = New System.Drawing.Point(8, 16)
        Me.RbNoEconomico.Name = "RbNoEconomico"
        Me.RbNoEconomico.Size = New System.Drawing.Size(160, 24)
        Me.RbNoEconomico.TabIndex = 3
        Me.RbNoEconomico.Text = "No. Económico"
        '
        'RbAgrupadoporlaMarca
        '
        Me.RbAgrupadoporlaMarca.Location = New System.Drawing.Point(16, 224)
        Me.RbAgrupadoporlaMarca.Name = "RbAgrupadoporlaMarca"
        Me.RbAgrupadoporlaMarca.Size = New System.Drawing.Size(184, 24)
        Me.RbAgrupadoporlaMarca.TabIndex = 2
        Me.RbAgrupadoporlaMarca.Text = "Agrupado por la Marca"
        '
        'RbAgrupadoporAreas
        '
        Me.RbAgrupadoporAreas.Location = New System.Drawing.Point(16, 128)
        Me.RbAgrupadoporAreas.Name = "RbAgrupadoporAreas"
        Me.RbAgrupadoporAreas.Size = New System.Drawing.Size(136, 24)
        Me.RbAgrupadoporAreas.TabIndex = 1
        Me.RbAgrupadoporAreas.Text = "Agrupado por Areas"
        '
        'RbSinagrupar
        '
        Me.RbSinagrupar.Location = New System.Drawing.Point(16, 16)
        Me.RbSinagrupar.Name = "RbSinagrupar"
        Me.RbSinagrupar.Size = New System.Drawing.Size(136, 24)
        Me.RbSinagrupar.TabIndex = 0
        Me.RbSinagrupar.Text = "Sin agrupar"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(168, 296)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(64, 21)
        Me.BtnCancelar.TabIndex = 4
        Me.BtnCancelar.Text = "&Cancelar"
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Location = New System.Drawing.Point(104, 296)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(64, 21)
        Me.BtnAceptar.TabIndex = 3
        Me.BtnAceptar.Text = "&Aceptar"
        '
        'FrmReportesGenerales
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(240, 334)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.GpGeneral)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmReportesGenerales"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Imprimir reportes generales"
        Me.GpGeneral.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GpOrdenado.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
