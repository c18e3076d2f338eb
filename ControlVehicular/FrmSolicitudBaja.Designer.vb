' La solicitud de baja es la de transferencia con sus textos: la lista se guarda contra la cédula
' de baja y sus vehículos quedan en Solicitud de Baja (S).
Partial Class FrmSolicitudBaja
    Inherits FrmSolicitudTransferencia

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GpBoxCedulaAlta.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.Text = "Lista de Vehiculos en solicitud de Baja"
        '
        'GpBoxCedulaAlta
        '
        Me.GpBoxCedulaAlta.Text = "Cédula de Baja"
        '
        'FrmSolicitudBaja
        '
        Me.Name = "FrmSolicitudBaja"
        Me.Text = "Solicitud de Bajas"
        Me.GpBoxCedulaAlta.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
