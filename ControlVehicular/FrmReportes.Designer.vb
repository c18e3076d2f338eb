Partial Class FrmReportes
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
    Friend WithEvents CrwVistaPreliminar As CrystalDecisions.Windows.Forms.CrystalReportViewer

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmReportes))
        Me.CrwVistaPreliminar = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.SuspendLayout()
        '
        'CrwVistaPreliminar
        '
        Me.CrwVistaPreliminar.ActiveViewIndex = -1
        Me.CrwVistaPreliminar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrwVistaPreliminar.Location = New System.Drawing.Point(0, 0)
        Me.CrwVistaPreliminar.Name = "CrwVistaPreliminar"
        Me.CrwVistaPreliminar.ReportSource = Nothing
        Me.CrwVistaPreliminar.Size = New System.Drawing.Size(704, 485)
        Me.CrwVistaPreliminar.TabIndex = 0
        '
        'FrmReportes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(704, 485)
        Me.Controls.Add(Me.CrwVistaPreliminar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "FrmReportes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reportes del Sistema"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

End Class
