''' <summary>
''' Builds a list of vehicles for a transfer request under the cédula shown in TxtCedula, then saves
''' that list. On load, the list view is filled from stored rows for that cédula. A new economic
''' number goes through Valida (not empty, in the registry, type "P"), then ValidaEstado (status
''' "A"), then ObtieneVehiculoPatrimonioTransferencia, and finally a check against numbers already
''' in the list. Pressing Delete on a row calls ActualizaEstadoVehiculo with "A" and removes the row
''' only if that call succeeds. Saving sends the whole list view with an audit text and clears the
''' list when the save succeeds.
''' </summary>
Public Class FrmSolicitudTransferencia

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        Dim Log As String
        ' The audit text is built before saving and passed along with the list. It names the cédula
        ' of the box (de transferencia, or de baja in FrmSolicitudBaja).
        Log = Bitacora_Detalle(Login, Sesion, Date.Now, "Generó lista de Vehiculos en solicitud para la " + LCase(GpBoxCedulaAlta.Text) + ": " + TxtCedula.Text)
        ' If the save fails, the list stays filled, so the user can try again without entering the
        ' rows again.
        If GuardarSolicitudTransferencia(LvSolicitudTransferencia, TxtCedula.Text, Log) Then
            LvSolicitudTransferencia.Items.Clear()
            MessageBox.Show("¡ Registros Guardados !", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("No se pudieron Guardar los registros", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        Dim i As Integer

        ' An empty observation becomes "-" so the last column of the new row is not blank;
        ' LimpiarTextos empties the box again after the row is added.
        If TxtObservaciones.Text = "" Then
            TxtObservaciones.Text = "-"
        End If

        ' Each failed check sends focus back to TxtEconomico and stops. Only a status of exactly
        ' "A" goes on to the data fetch; for example, status "E" shows the transfer-request
        ' message in ValidaEstado and exits here.
        If Valida() Then
            If ValidaEstado() = "A" Then
                If Not ObtieneVehiculoPatrimonioTransferencia(Me, TxtEconomico.Text) Then
                    MessageBox.Show("Error al Obtener Datos, Verifique", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    TxtEconomico.Focus()
                    Exit Sub
                End If
                TxtObservaciones.Focus()
            Else
                TxtEconomico.Focus()
                Exit Sub
            End If
        Else
            TxtEconomico.Focus()
            Exit Sub
        End If

        ' The duplicate check runs only after validation and the data fetch succeed. It compares
        ' the first column's text exactly, so "12" and " 12" count as different numbers.
        For i = 0 To LvSolicitudTransferencia.Items.Count - 1
            If LvSolicitudTransferencia.Items.Item(i).Text = TxtEconomico.Text Then
                MessageBox.Show("El No. Económico ya esta capturado", "Verifique", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Next

        AgregarListaSolicitudTransferencia()
    End Sub

    Private Sub LvSolicitudTransferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LvSolicitudTransferencia.KeyDown
        ' Only the first selected row is handled, even when several rows are selected.
        If e.KeyCode = Keys.Delete Then 'Oprimió tecla Supr 
            If LvSolicitudTransferencia.SelectedItems.Count > 0 Then
                ' The row is removed only when the call with "A" succeeds. On failure the row
                ' stays and a message is shown instead.
                If ActualizaEstadoVehiculo(LvSolicitudTransferencia.SelectedItems.Item(0).Text, "A"c) Then
                    LvSolicitudTransferencia.Items.Remove(LvSolicitudTransferencia.SelectedItems.Item(0))
                    MessageBox.Show("No. Economico Eliminado de la Lista", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("No se Pudo eliminar el registro, existió un error, Verifique", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    Private Function AgregarListaSolicitudTransferencia() As Boolean
        Dim x As Integer

        'Agrega a la lista 
        x = LvSolicitudTransferencia.Items.Count()

        With LvSolicitudTransferencia
            ' The sub-items show as columns only in Details view.
            .View = View.Details
            .Items.Add(TxtEconomico.Text)
            .Items(x).SubItems.Add(TxtMarca.Text)
            .Items(x).SubItems.Add(TxtModelo.Text)
            .Items(x).SubItems.Add(TxtSerie.Text)
            .Items(x).SubItems.Add(TxtObservaciones.Text)
        End With

        ' Clearing the boxes also puts focus back on TxtEconomico, ready for the next number.
        LimpiarTextos()

    End Function

    Private Sub LimpiarTextos()
        TxtEconomico.Text = ""
        TxtMarca.Text = ""
        TxtModelo.Text = ""
        TxtSerie.Text = ""
        TxtObservaciones.Text = ""
        TxtEconomico.Focus()
    End Sub

    Private Sub TxtEconomico_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtEconomico.KeyPress
        ' Enter runs the same checks and fetch as BtnAgregar but adds no row; on success it only
        ' moves focus to TxtObservaciones.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            If Valida() Then
                If ValidaEstado() = "A" Then
                    If Not ObtieneVehiculoPatrimonioTransferencia(Me, TxtEconomico.Text) Then
                        MessageBox.Show("Error al Obtener Datos, Verifique", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        TxtEconomico.Focus()
                        Exit Sub
                    End If
                    TxtObservaciones.Focus()
                Else
                    TxtEconomico.Focus()
                End If
            Else
                TxtEconomico.Focus()
            End If
        End If
    End Sub

    Private Sub TxtEconomico_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEconomico.GotFocus
        ' Selecting all means a number typed after an error replaces the old text instead of being
        ' appended to it.
        TxtEconomico.SelectAll()
    End Sub

    Private Function Valida() As Boolean

        If TxtEconomico.Text = "" Then
            MessageBox.Show("Deberá capturar el No. Económico", "No se puede continuar", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtEconomico.Focus()
            Return False
        End If

        ' Each check shows its own message and returns at the first failure, so the type lookup
        ' runs only for a number that is not empty and exists in the registry.
        If Not ExisteEconomico(TxtEconomico.Text) Then
            MessageBox.Show("El No. Economico NO EXISTE en el padrón, Verifique", "Imposible Continuar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtEconomico.Focus()
            Return False
        End If

        Dim TipoVehiculo As Char
        TipoVehiculo = ObtenerTipoVehiculo(TxtEconomico.Text)

        'Si no es de patrimonio no debe ser guardado
        If Not TipoVehiculo = "P" Then
            MessageBox.Show("El vehículo No es de Patrimonio, Verifique", "Imposible Continuar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtEconomico.Focus()
            Return False
        End If

        Return True

    End Function

    Private Function ValidaEstado() As Char
        Dim Estado As Char
        'Estado del Vehiculo en lectura
        Estado = ObtenerStatusVehiculo(TxtEconomico.Text)
        'Verifica el Estado del Vehiculo
        Select Case Estado
            Case "R"c
                MessageBox.Show("El vehículo se encuentra Resguardado, Verifique", "Imposible Continuar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtEconomico.Focus()
            Case "B"c
                MessageBox.Show("El vehículo se encuentra dado de Baja, Verifique", "Imposible Continuar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtEconomico.Focus()
            Case "S"c
                MessageBox.Show("El vehículo se encuentra en Solicitud de Baja, Verifique", "Imposible Continuar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtEconomico.Focus()
            Case "E"c
                MessageBox.Show("El vehículo se encuentra en Solicitud de Transferencia, Verifique", "Imposible Continuar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtEconomico.Focus()
        End Select

        Return Estado

    End Function

    Private Sub BtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub

    Private Sub TxtObservaciones_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtObservaciones.KeyPress
        ' Enter moves focus to BtnAgregar, so the user can go from the observation box to the add
        ' button without the mouse.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            BtnAgregar.Focus()
        End If
    End Sub

    Private Sub FrmSolicitudTransferencia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list is filled from whatever TxtCedula holds when the form loads, so the cédula has
        ' to be set before the form is shown.
        LlenarListaSolicitudTransferencia(TxtCedula.Text, LvSolicitudTransferencia)
    End Sub

    Private Sub LvSolicitudTransferencia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LvSolicitudTransferencia.SelectedIndexChanged
    End Sub

End Class
