Partial Public Class FrmCambios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Serial uniqueness is checked before the field checks, and the record is written only if both
    ''' pass. Each check shows its own message and returns False, so at most one message appears per
    ''' click.
    ''' </summary>
    Private Sub MnuGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuGuardar.Click

        If ValidaSerie() = True Then
            If ValidaDatos() = True Then
                ActualizaCambiosVehiculo()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The label is reset to "Area" before the lookup, so if Obtiene_DatosEmpleado does not replace
    ''' it, ValidaDatos later treats the employee as not chosen and blocks the save.
    ''' </summary>
    Private Sub CmbEmpleado_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpleado.SelectionChangeCommitted

        LblArea.Text = "Area"
        Obtiene_DatosEmpleado(Me, CmbEmpleado.SelectedValue)

    End Sub

    ''' <summary>
    ''' Every key typed into the combo resets the label to "Area", so typing a name without pressing
    ''' Enter or committing a selection leaves the employee unconfirmed for ValidaDatos.
    ''' </summary>
    Private Sub CmbEmpleado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbEmpleado.KeyPress

        LblArea.Text = "Area"

        ' Enter runs the same lookup as a committed selection, then moves on to the custody date.
        ' This skips the usual one-field-forward chain.
        If e.KeyChar = Chr(13) Then
            LblArea.Text = "Area"
            Obtiene_DatosEmpleado(Me, CmbEmpleado.SelectedValue)
            DtFechaResguardo.Focus()
        End If

    End Sub

    Private Sub MnuSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSalir.Click

        Me.Close()

    End Sub

    Private Sub TxtSerie_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSerie.KeyPress

        ' The Enter handlers below form a fixed keyboard path through the form, each moving focus
        ' to the next field: serial, engine, color, plates, then the catalog combos.
        If e.KeyChar = Chr(13) Then
            TxtMotor.Focus()
        End If

    End Sub


    Private Sub TxtMotor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMotor.KeyPress

        If e.KeyChar = Chr(13) Then
            TxtColor.Focus()
        End If

    End Sub

    Private Sub TxtColor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtColor.KeyPress

        If e.KeyChar = Chr(13) Then
            TxtPlacas.Focus()
        End If

    End Sub

    Private Sub TxtPlacas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPlacas.KeyPress

        If e.KeyChar = Chr(13) Then
            CmbMarca.Focus()
        End If

    End Sub

    Private Sub CmbMarca_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbMarca.KeyPress

        If e.KeyChar = Chr(13) Then
            CmbLinea.Focus()
        End If

    End Sub

    Private Sub CmbMarca_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbMarca.SelectionChangeCommitted

        ' Order matters here: lines are refilled for the new brand first, and the type list is
        ' then filled from whatever line the refreshed CmbLinea now selects. Swapping the calls
        ' would load types for the previous brand's line.
        LlenarCombo(CmbLinea, "Select Cve_Linea,Descripcion_Lin From Cat_VehLinea Where Marca=" & CmbMarca.SelectedValue & " Order By Descripcion_Lin", "Cat_VehLinea")
        LlenarCombo(CmbTipo, "Select Cve_Tipo,Descripcion_Tipo From Cat_VehTipo Where Linea=" & CmbLinea.SelectedValue & " Order By Descripcion_Tipo", "Cat_VehTipo")

    End Sub

    Private Sub CmbLinea_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbLinea.KeyPress

        If e.KeyChar = Chr(13) Then
            CmbCapacidad.Focus()
        End If

    End Sub

    Private Sub CmbLinea_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLinea.SelectionChangeCommitted

        ' Changing only the line refreshes the dependent type list. The brand and the other
        ' catalogs are left as they are.
        LlenarCombo(CmbTipo, "Select Cve_Tipo,Descripcion_Tipo From Cat_VehTipo Where Linea=" & CmbLinea.SelectedValue & " Order By Descripcion_Tipo", "Cat_VehTipo")

    End Sub

    Private Sub CmbCapacidad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbCapacidad.KeyPress

        If e.KeyChar = Chr(13) Then
            CmbMunicipio.Focus()
        End If

    End Sub

    Private Sub CmbMunicipio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbMunicipio.KeyPress

        If e.KeyChar = Chr(13) Then
            CmbClase.Focus()
        End If

    End Sub

    Private Sub CmbClase_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbClase.KeyPress

        If e.KeyChar = Chr(13) Then
            CmbTipo.Focus()
        End If

    End Sub

    Private Sub CmbTipo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbTipo.KeyPress

        If e.KeyChar = Chr(13) Then
            CmbNoPuertas.Focus()
        End If

    End Sub

    Private Sub CmbNoPuertas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbNoPuertas.KeyPress

        If e.KeyChar = Chr(13) Then
            CmbModelo.Focus()
        End If

    End Sub

    Private Sub CmbModelo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbModelo.KeyPress

        If e.KeyChar = Chr(13) Then
            CmbNoCilindros.Focus()
        End If

    End Sub

    Private Sub CmbNoCilindros_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbNoCilindros.KeyPress

        If e.KeyChar = Chr(13) Then
            TxtObservaciones.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Enter in the observations box ends the general data. It selects TabAdquisicion and starts
    ''' the acquisition chain at the invoice field.
    ''' </summary>
    Private Sub TxtObservaciones_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtObservaciones.KeyPress

        If e.KeyChar = Chr(13) Then
            TabAdquisicion.Select()
            TxtFactura.Focus()
        End If

    End Sub

    Private Sub TxtFactura_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFactura.KeyPress

        If e.KeyChar = Chr(13) Then
            TxtImporte.Focus()
        End If

    End Sub

    Private Sub TxtImporte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtImporte.KeyPress

        If e.KeyChar = Chr(13) Then
            DtFechaFactura.Focus()
        End If

    End Sub

    Private Sub DtFechaFactura_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DtFechaFactura.KeyPress

        If e.KeyChar = Chr(13) Then
            CmbProveedor.Focus()
        End If

    End Sub

    Private Sub CmbProveedor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbProveedor.KeyPress

        If e.KeyChar = Chr(13) Then
            TxtPedido.Focus()
        End If

    End Sub

    Private Sub TxtPedido_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPedido.KeyPress

        If e.KeyChar = Chr(13) Then
            TxtRequisicion.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Enter after the requisition moves to TabResguardo and then to the employee combo. The final
    ''' Focus call decides which control actually receives input.
    ''' </summary>
    Private Sub TxtRequisicion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtRequisicion.KeyPress

        If e.KeyChar = Chr(13) Then
            TabResguardo.Select()
            TabResguardo.Focus()
            CmbEmpleado.Focus()
        End If

    End Sub

    ''' <summary>
    ''' After the custody date, TabAdquisicion is selected again and the chain continues with the
    ''' glass field, then bodywork, handles, upholstery, equipment and tools.
    ''' </summary>
    Private Sub DtFechaResguardo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DtFechaResguardo.KeyPress

        If e.KeyChar = Chr(13) Then
            TabAdquisicion.Select()
            TxtVidrios.Focus()
        End If

    End Sub

    Private Sub TxtVidrios_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtVidrios.KeyPress

        If e.KeyChar = Chr(13) Then
            TxtCarrocerias.Focus()
        End If

    End Sub

    Private Sub TxtCarrocerias_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCarrocerias.KeyPress

        If e.KeyChar = Chr(13) Then
            TxtManijas.Focus()
        End If

    End Sub

    Private Sub TxtManijas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtManijas.KeyPress

        If e.KeyChar = Chr(13) Then
            TxtVestiduras.Focus()
        End If

    End Sub

    Private Sub TxtVestiduras_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtVestiduras.KeyPress

        If e.KeyChar = Chr(13) Then
            TxtEquipadoCon.Focus()
        End If

    End Sub

    Private Sub TxtEquipadoCon_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtEquipadoCon.KeyPress

        If e.KeyChar = Chr(13) Then
            TxtHerramientas.Focus()
        End If

    End Sub

    ''' <summary>
    ''' The keyboard chain ends at the initial mileage box. No Enter handler is shown for it, so
    ''' saving is done from the menu.
    ''' </summary>
    Private Sub TxtHerramientas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtHerramientas.KeyPress

        If e.KeyChar = Chr(13) Then
            TxtKilometrajeInicial.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Maps a group of three radio buttons to one status letter. The first checked button in the
    ''' order B, R, M wins; if none is checked, Estado keeps the default Char value.
    ''' </summary>
    Private Function CondicionesVehiculo(ByVal EstadoB As System.Windows.Forms.RadioButton, ByVal EstadoR As System.Windows.Forms.RadioButton, ByVal EstadoM As System.Windows.Forms.RadioButton) As Char

        Dim Estado As Char

        If EstadoB.Checked = True Then
            Estado = "B"c
        ElseIf EstadoR.Checked = True Then
            Estado = "R"c
        ElseIf EstadoM.Checked = True Then
            Estado = "M"c
        Else

        End If

        Return Estado

    End Function

    ''' <summary>
    ''' Fields are checked in a fixed order, and the first empty or non-numeric one shows its
    ''' message, gets focus, and stops validation. Only when all required fields pass are optional
    ''' fields filled with "-".
    ''' </summary>
    Private Function ValidaDatos() As Boolean

        If TxtCedula.Text = "" Then
            MessageBox.Show("El Registro de un Vehículo se debe realizar por medio de una Cédula de Alta", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return (False)
        ElseIf TxtSerie.Text = "" Then
            MessageBox.Show("Escriba el No. de Serie del Vehículo", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtSerie.Focus()
            Return (False)
        ElseIf TxtMotor.Text = "" Then
            MessageBox.Show("Escriba los Datos del Motor", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtMotor.Focus()
            Return (False)
        ElseIf TxtColor.Text = "" Then
            MessageBox.Show("Escriba el Color del Vehículo", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtColor.Focus()
            Return (False)
        ElseIf TxtPlacas.Text = "" Then
            MessageBox.Show("Teclee las Placas del Vehículo", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtPlacas.Focus()
            Return (False)
        ElseIf TxtFactura.Text = "" Then
            MessageBox.Show("Escriba La Factura del Vehículo", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtFactura.Focus()
            Return (False)
        ElseIf TxtImporte.Text = "" Or IsNumeric(TxtImporte.Text) = False Then
            MessageBox.Show("El Costo del Vehículo debe ser Numérico", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtImporte.Focus()
            Return (False)
        ElseIf TxtKilometrajeInicial.Text = "" Or IsNumeric(TxtKilometrajeInicial.Text) = False Then
            MessageBox.Show("Teclee el Kilometraje con el que se entrega el Vehículo", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtKilometrajeInicial.Focus()
            Return (False)
        ElseIf LblArea.Text = "Area" Then
            MessageBox.Show("Seleccione el Empleado que Resguarda el Vehículo", "¡Verifique!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbEmpleado.Focus()
            Return (False)
        Else

            'COMPLETA LOS DATOS AUN NO LLENADOS

            If TxtObservaciones.Text = "" Then
                ' The "-" defaults are written back into the text boxes themselves, because
                ' ActualizaCambiosVehiculo reads the boxes directly. A failed validation leaves
                ' them empty.
                TxtObservaciones.Text = "-"
            End If

            If TxtPedido.Text = "" Then
                TxtPedido.Text = "-"
            End If

            If TxtRequisicion.Text = "" Then
                TxtRequisicion.Text = "-"
            End If

            If TxtVidrios.Text = "" Then
                TxtVidrios.Text = "-"
            End If

            If TxtCarrocerias.Text = "" Then
                TxtCarrocerias.Text = "-"
            End If

            If TxtManijas.Text = "" Then
                TxtManijas.Text = "-"
            End If

            If TxtVestiduras.Text = "" Then
                TxtVestiduras.Text = "-"
            End If

            If TxtEquipadoCon.Text = "" Then
                TxtEquipadoCon.Text = "-"
            End If

            If TxtHerramientas.Text = "" Then
                TxtHerramientas.Text = "-"
            End If

            Return (True)

        End If

    End Function

    ''' <summary>
    ''' Builds three SQL strings: the vehicle update, a custody insert or update, and an audit
    ''' entry. It hands all three to ActualizaVehiculo together, and closes the form only when that
    ''' call reports success.
    ''' </summary>
    Private Sub ActualizaCambiosVehiculo()

        Dim SQL_Vehiculo As String
        Dim SQL_ResguardoNuevo As String

        ' Each component scores 3 for B, 2 for R, and 1 otherwise, including when no button is
        ' checked. For example, motor B, brakes R, suspension M and electrical with nothing
        ' checked gives 3, 2, 1, 1.
        Dim ValorMotor As Integer = IIf(RbMotorB.Checked, 3, IIf(RbMotorR.Checked, 2, 1))
        Dim ValorFrenos As Integer = IIf(RbFrenosB.Checked, 3, IIf(RbFrenosR.Checked, 2, 1))
        Dim ValorSuspAmort As Integer = IIf(RbSuspAmortB.Checked, 3, IIf(RbSuspAmortR.Checked, 2, 1))
        Dim ValorSistElect As Integer = IIf(RbSistElectB.Checked, 3, IIf(RbSistElectR.Checked, 2, 1))

        Dim Trabaja As Char
        Dim Logaudita As String

        ' The four numeric scores feed DeterminaEstadoVehiculo. Its one-character result is passed
        ' to Update_Vehiculo as the vehicle's working state.
        Trabaja = DeterminaEstadoVehiculo(ValorMotor, ValorFrenos, ValorSuspAmort, ValorSistElect)

        ' The vehicle update uses fixed values for several arguments: "--", the current time from
        ' Now(), the year of the cédula date, "R" and "Alta Vía Internet". The import amount is
        ' converted with CDbl only after ValidaDatos has accepted it.
        SQL_Vehiculo = Update_Vehiculo(TxtCedula.Text, TxtEconomico.Text, CmbMarca.SelectedValue, CmbTipo.SelectedValue, CmbLinea.SelectedValue, CmbClase.SelectedValue, CmbCapacidad.SelectedValue, CmbMunicipio.SelectedValue, CmbModelo.SelectedValue, TxtSerie.Text, TxtColor.Text, "--", CmbNoPuertas.SelectedValue, CmbNoCilindros.SelectedValue, TxtMotor.Text, Trabaja, TxtPlacas.Text, TxtFactura.Text, CDbl(TxtImporte.Text), CmbProveedor.SelectedValue, DtFechaFactura.Value, DtFechaCedula.Value, Now(), TxtPedido.Text, TxtRequisicion.Text, CmbClasificacion.SelectedValue, Year(DtFechaCedula.Value), TxtUbicacion.Text, TxtObservaciones.Text, "R"c, "Alta Vía Internet")

        ' When psTipMov is "A", a new custody record is inserted. Any other value updates the
        ' existing custody record instead.
        If psTipMov = "A" Then

            ' The dependency passed for a new custody record is the first five characters of the
            ' cédula text taken with Mid. For example, "12345-0007" yields "12345". The seven
            ' component statuses come from CondicionesVehiculo.
            SQL_ResguardoNuevo = Inserta_ResguardoNuevo(TxtEconomico.Text, CmbEmpleado.SelectedValue, Mid(TxtCedula.Text, 1, 5), DtFechaResguardo.Value, CDbl(TxtKilometrajeInicial.Text), CondicionesVehiculo(RbMotorB, RbMotorR, RbMotorM), CondicionesVehiculo(RbFrenosB, RbFrenosR, RbFrenosM), CondicionesVehiculo(RbSuspAmortB, RbSuspAmortR, RbSuspAmortM), CondicionesVehiculo(RbSistElectB, RbSistElectR, RbSistElectM), CondicionesVehiculo(RbRinesB, RbRinesR, RbRinesM), CondicionesVehiculo(RbAcumuladorB, RbAcumuladorR, RbAcumuladorM), CondicionesVehiculo(RbLlantasB, RbLlantasR, RbLlantasM), TxtCarrocerias.Text, TxtManijas.Text, TxtVestiduras.Text, TxtVidrios.Text, TxtEquipadoCon.Text, TxtHerramientas.Text, "-", "P"c)

        Else

            ' The update path passes psCveDep as the dependency instead of slicing the cédula. The
            ' other arguments match the insert call.
            SQL_ResguardoNuevo = Actualiza_Resguardo(TxtEconomico.Text, CmbEmpleado.SelectedValue, psCveDep, DtFechaResguardo.Value, CDbl(TxtKilometrajeInicial.Text), CondicionesVehiculo(RbMotorB, RbMotorR, RbMotorM), CondicionesVehiculo(RbFrenosB, RbFrenosR, RbFrenosM), CondicionesVehiculo(RbSuspAmortB, RbSuspAmortR, RbSuspAmortM), CondicionesVehiculo(RbSistElectB, RbSistElectR, RbSistElectM), CondicionesVehiculo(RbRinesB, RbRinesR, RbRinesM), CondicionesVehiculo(RbAcumuladorB, RbAcumuladorR, RbAcumuladorM), CondicionesVehiculo(RbLlantasB, RbLlantasR, RbLlantasM), TxtCarrocerias.Text, TxtManijas.Text, TxtVestiduras.Text, TxtVidrios.Text, TxtEquipadoCon.Text, TxtHerramientas.Text, "-", "P"c)

        End If

        ' The audit detail records the session login, the time and the economic number, and is
        ' built before the write so that it is sent along with the two data statements.
        Logaudita = Bitacora_Detalle(Login, Sesion, Now(), "Actualizó el No.Economico: " & TxtEconomico.Text)

        ' All three statements go to ActualizaVehiculo in one call, and its Boolean result alone
        ' decides between the success message with closing the form and the failure message with
        ' the form left open.
        If ActualizaVehiculo(SQL_Vehiculo, SQL_ResguardoNuevo, Logaudita) = True Then
            MessageBox.Show("Actualización del Vehículo con No. Economico : " & TxtEconomico.Text, "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            MessageBox.Show("No se pudo Actualizar el Registro")
        End If

    End Sub

    ''' <summary>
    ''' Serial duplicates are searched while ignoring rows whose TipMov is 'X' and the row with this
    ''' form's economic number. Saving a vehicle with its own unchanged serial therefore does not
    ''' count as a duplicate.
    ''' </summary>
    Private Function ValidaSerie()

        ' Single quotes are doubled so the typed text stays inside the SQL literal. For example, a
        ' serial typed as AB'12 is sent as 'AB''12'.
        If Si_ExisteRegistro("Select Serie From Tbl_Vehiculos Where Serie='" & Replace(TxtSerie.Text, "'", "''") & "' And TipMov<>'X' And No_Economico<>'" & Replace(TxtEconomico.Text, "'", "''") & "'") = True Then
            MessageBox.Show("El No. de Serie ya existe", "Imposible Continuar", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtSerie.Focus()
            Return (False)
        Else
            Return (True)
        End If

    End Function

End Class
