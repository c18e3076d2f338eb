' Registers a new vehicle in three stages: catalog combos are filled on load, the user enters data
' while the Enter key walks focus through the fields and tabs, and the save menu checks the form
' before inserting. Saving runs only if the serial number check and then the field checks both
' pass. GuardarVehiculo then composes the economic number, builds the vehicle insert, the custody
' insert and a log entry as text, and hands all three to Mod_GuardarDatos.Graba_Vehiculo. LblArea
' holding the text "Area" acts as shared state: validation refuses to save while it reads "Area",
' and the employee handlers and LimpiaTexto set it back to that value.
Partial Public Class FrmAltas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the combos whose contents do not depend on another selection, then passes the whole
    ''' form to ObtieneTitulares.
    ''' </summary>
    Private Sub FrmAltas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' CmbLinea and CmbTipo are not loaded here. They are filled when a marca is chosen, and
        ' CmbTipo again when a línea is chosen.
        Mod_LecturasBD.Selecciona_Combo(CmbMarca)
        Mod_LecturasBD.Selecciona_Combo(CmbClase)
        Mod_LecturasBD.Selecciona_Combo(CmbCapacidad)
        Mod_LecturasBD.Selecciona_Combo(CmbMunicipio)
        Mod_LecturasBD.Selecciona_Combo(CmbModelo)
        Mod_LecturasBD.Selecciona_Combo(CmbClasificacion)
        Mod_LecturasBD.Selecciona_Combo(CmbNoPuertas)
        Mod_LecturasBD.Selecciona_Combo(CmbNoCilindros)

        ' The supplier list feeds the vehicle insert and the employee list feeds the custody
        ' insert in GuardarVehiculo.
        Mod_LecturasBD.Selecciona_Combo(CmbProveedor)
        Mod_LecturasBD.Selecciona_Combo(CmbEmpleado)

        Mod_LecturasBD.ObtieneTitulares(Me)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click

    End Sub
    ''' <summary>
    ''' Reached only from MnuGuardar_Click after ValidaSerie and ValidaDatos have both passed, so
    ''' the numeric text boxes already parse and the optional fields hold at least "-".
    ''' </summary>
    Private Sub GuardarVehiculo()
        Dim InstruccionSQL_Solicitud, InstruccionSQL_Resguardo As String
        Dim No_Economico, Detalles_Movimiento As String
        Dim No_Resguardante, Nuevo_EstadoVehiculo As Integer
        Dim MotorVehiculo, FrenosVehiculo, SuspAmortVehiculo, SistElectricoVehiculo As Integer
        Dim Cv_EstadoVehiculo As Char


        'Determinamos el Estado del Vehículo
        No_Resguardante = Mod_LecturasBD.Obtiene_NoEconomico(Mid(TxtCedula.Text, 1, 10))
        ' A zero from Obtiene_NoEconomico, keyed by the first 10 characters of the cédula, ends
        ' the save before any statement is built, so nothing is written.
        If No_Resguardante = 0 Then
            MessageBox.Show("No Existen No Economicos para este Ejercicio, Notifique a la Dirección de Patrimonio", "Error Fatal, Imposible Continuar", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Each rating maps B to 3, R to 2 and anything else to 1, including when no button in the
        ' group is checked. For example, motor B, brakes R, suspension M and electrical M give 3,
        ' 2, 1, 1.
        MotorVehiculo = IIf(RbMotorB.Checked = True, 3, IIf(RbMotorR.Checked = True, 2, 1))
        FrenosVehiculo = IIf(RbFrenosB.Checked = True, 3, IIf(RbFrenosR.Checked = True, 2, 1))
        SuspAmortVehiculo = IIf(RbSuspAmortB.Checked = True, 3, IIf(RbSuspAmortR.Checked = True, 2, 1))
        SistElectricoVehiculo = IIf(RbSistElectB.Checked = True, 3, IIf(RbSistElectR.Checked = True, 2, 1))

        ' Only these four systems feed the single state character stored with the vehicle. Rims,
        ' battery and tyres reach only the custody record, through CondicionesVehiculo.
        Cv_EstadoVehiculo = Mod_GuardarDatos.DeterminaEstadoVehiculo(MotorVehiculo, FrenosVehiculo, SuspAmortVehiculo, SistElectricoVehiculo)

        'Obtenemos el No. Económico
        TxtEconomico.Text = Mid(TxtCedula.Text, 1, 5) + Mid(TxtCedula.Text, 8, 3) + No_Resguardante.ToString.PadLeft(3, "0")
        ' TxtEconomico was just built from cédula characters 1 to 5, then 8 to 10, then the number
        ' padded to three digits. For example, cédula "12345-A678" with number 7 gives
        ' "12345678007". A number above 999 is not cut, so it adds a fourth digit. The amount is
        ' converted with CType to Double, which is why ValidaDatos insists that it is numeric.
        InstruccionSQL_Solicitud = Mod_InstruccionSQL.Inserta_VehiculoNuevo(TxtCedula.Text, TxtEconomico.Text, CType(CmbMarca.SelectedValue, Integer), CType(CmbTipo.SelectedValue, Integer), CType(CmbLinea.SelectedValue, Integer), CType(CmbClase.SelectedValue, Integer), CType(CmbCapacidad.SelectedValue, Integer), CType(CmbMunicipio.SelectedValue, Integer), CType(CmbModelo.SelectedValue, Integer), TxtSerie.Text, TxtColor.Text, "--", CType(CmbNoPuertas.SelectedValue, Integer), CType(CmbNoCilindros.SelectedValue, Integer), TxtMotor.Text, Cv_EstadoVehiculo, TxtPlacas.Text, TxtFactura.Text, CType(TxtImporte.Text, Double), CType(CmbProveedor.SelectedValue, Integer), DtFechaFactura.Value, DtFechaCedula.Value, Date.Now, TxtPedido.Text, TxtRequisicion.Text, CType(CmbClasificacion.SelectedValue, Integer), Year(DtFechaCedula.Value), TxtUbicacion.Text, TxtObservaciones.Text, "R"c, "Alta del Vehículo")
        ' The custody insert reuses the economic number built above and the first five cédula
        ' characters. It takes seven B/R/M condition characters and the free-text fields that
        ' ValidaDatos may have set to "-". The kilometraje text goes through CDbl, which the
        ' numeric check in ValidaDatos protects.
        InstruccionSQL_Resguardo = Mod_InstruccionSQL.Inserta_ResguardoNuevo(TxtEconomico.Text, CInt(CmbEmpleado.SelectedValue), Mid(TxtCedula.Text, 1, 5), DtFechaResguardo.Value, CDbl(TxtKilometrajeInicial.Text), CondicionesVehiculo(RbMotorB, RbMotorR, RbMotorM), CondicionesVehiculo(RbFrenosB, RbFrenosR, RbFrenosM), CondicionesVehiculo(RbSuspAmortB, RbSuspAmortR, RbSuspAmortM), CondicionesVehiculo(RbSistElectB, RbSistElectR, RbSistElectM), CondicionesVehiculo(RbRinesB, RbRinesR, RbRinesM), CondicionesVehiculo(RbAcumuladorB, RbAcumuladorR, RbAcumuladorM), CondicionesVehiculo(RbLlantasB, RbLlantasR, RbLlantasM), TxtCarrocerias.Text, TxtManijas.Text, TxtVestiduras.Text, TxtVidrios.Text, TxtEquipadoCon.Text, TxtHerramientas.Text, "-", "P"c)
        ' The log text names the economic number, so every log entry for a new vehicle ties back
        ' to the record just built.
        Detalles_Movimiento = Mod_InstruccionSQL.Bitacora_Detalle(Login, Sesion, Date.Now, "Alta Economico: " + TxtEconomico.Text)
        ' Graba_Vehiculo receives all three statements together with the same 10-character cédula
        ' key that produced the number. On failure the form keeps its data, and a new attempt
        ' recomputes the economic number from scratch.
        If Mod_GuardarDatos.Graba_Vehiculo(InstruccionSQL_Solicitud, InstruccionSQL_Resguardo, Detalles_Movimiento, Mid(TxtCedula.Text, 1, 10)) Then
            MessageBox.Show("Alta del Vehículo con No. Economico : " + TxtEconomico.Text, "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Information)
            LimpiaTexto()
        Else
            MessageBox.Show("No se pudo grabar el Registro")
        End If

    End Sub

    ''' <summary>
    ''' Checks B first and then R. Anything else returns "M", even when none of the three buttons is
    ''' checked.
    ''' </summary>
    Private Function CondicionesVehiculo(ByVal EstadoB As RadioButton, ByVal EstadoR As RadioButton, ByVal EstadoM As RadioButton) As Char
        If EstadoB.Checked = True Then
            Return "B"c
        ElseIf EstadoR.Checked = True Then
            Return "R"c
        Else
            Return "M"c
        End If
    End Function

    ''' <summary>
    ''' AndAlso stops after a duplicate serial, so ValidaDatos does not fill placeholders or move
    ''' focus in that case.
    ''' </summary>
    Private Sub MnuGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuGuardar.Click
        If ValidaSerie() = True AndAlso ValidaDatos() = True Then
            GuardarVehiculo()
        End If
    End Sub

    'Funcion Que Valida la Existencia de los datos  del Vehículo
    Private Function ValidaDatos() As Boolean


        ' Checks stop at the first missing field, show its message and, for every field except the
        ' cédula, move focus to it.
        If TxtCedula.Text = "" Then
            MessageBox.Show("El Registro de un Vehículo se debe realizar por medio de una Cédula de Alta", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        If TxtSerie.Text = "" Then
            MessageBox.Show("Escriba el No. de Serie del Vehículo", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtSerie.Focus()
            Return False
        End If
        If TxtMotor.Text = "" Then
            MessageBox.Show("Escriba los Datos del Motor", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtMotor.Focus()
            Return False
        End If
        If TxtColor.Text = "" Then
            MessageBox.Show("Escriba el Color del Vehículo", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtColor.Focus()
            Return False
        End If
        If TxtPlacas.Text = "" Then
            MessageBox.Show("Teclee las Placas del Vehículo", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtPlacas.Focus()
            Return False
        End If
        If TxtFactura.Text = "" Then
            MessageBox.Show("Escriba La Factura del Vehículo", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtFactura.Focus()
            Return False
        End If
        ' The amount must parse as a number because GuardarVehiculo converts it with CType to
        ' Double.
        If TxtImporte.Text = "" Or IsNumeric(TxtImporte.Text) = False Then
            MessageBox.Show("El Costo del Vehículo debe ser Numérico", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtImporte.Focus()
            Return False

        End If
        ' Must be numeric because GuardarVehiculo passes it through CDbl into the custody insert.
        If TxtKilometrajeInicial.Text = "" Or IsNumeric(TxtKilometrajeInicial.Text) = False Then
            MessageBox.Show("Teclee el Kilometraje con el que se entrega el Vehículo", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtKilometrajeInicial.Focus()
            Return False
        End If
        ' The label still reading "Area" means no employee lookup has changed it since the last
        ' reset, so saving is refused.
        If LblArea.Text = "Area" Then
            MessageBox.Show("Seleccione el Empleado que Resguarda el Vehículo", "¡Verifique!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbEmpleado.Focus()
            Return False
        End If

        ' The optional fields get a "-" written back into the text boxes themselves, so the user
        ' sees it. This happens only after every required check has passed, and it keeps the
        ' inserts from receiving empty text.
        If TxtObservaciones.Text = "" Then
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

        Return True


    End Function



    'Función que valida la Existencia de la serie
    Private Function ValidaSerie()
        ' Single quotes in the serial are doubled before it goes into the query text. Rows whose
        ' TipMov is 'X' are ignored, so a serial found only on such rows can be registered again.
        If Mod_LecturasBD.Si_ExisteRegistro("Select Serie From Tbl_Vehiculos Where Serie='" + TxtSerie.Text.Replace("'", "''") + "' And TipMov<>'X'") Then
            MessageBox.Show("El No. de Serie ya existe", "Imposible Continuar", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtSerie.Focus()
            Return False
        End If
        Return True
    End Function


    ''' <summary>
    ''' The label is reset before the lookup, so validation keeps blocking the save unless
    ''' ObtieneEmpleado changes the label.
    ''' </summary>
    Private Sub CmbEmpleado_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpleado.SelectionChangeCommitted
        LblArea.Text = "Area"
        Mod_LecturasBD.ObtieneEmpleado(Me, CInt(CmbEmpleado.SelectedValue))
    End Sub

    ''' <summary>
    ''' Any key typed in the employee combo resets the label, which blocks saving again. Only Enter
    ''' reloads the employee and moves on to the custody date.
    ''' </summary>
    Private Sub CmbEmpleado_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbEmpleado.KeyPress
        LblArea.Text = "Area"
        If e.KeyChar = Chr(13) Then
            LblArea.Text = "Area"
            Mod_LecturasBD.ObtieneEmpleado(Me, CInt(CmbEmpleado.SelectedValue))
            DtFechaResguardo.Focus()
        End If
    End Sub

    Private Sub MnuSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter moves focus along a fixed chain: serial, motor, colour, plates, then the vehicle
    ''' combos, then observations. The key press itself is not marked handled.
    ''' </summary>
    Private Sub TxtSerie_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSerie.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtMotor.Focus()
        End If
    End Sub

    Private Sub TxtMotor_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMotor.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtColor.Focus()
        End If
    End Sub

    Private Sub TxtColor_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtColor.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtPlacas.Focus()
        End If
    End Sub

    Private Sub TxtPlacas_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPlacas.KeyPress
        If e.KeyChar = Chr(13) Then
            ' From plates the chain goes to marca and then línea, whose list depends on the marca
            ' chosen.
            CmbMarca.Focus()
        End If
    End Sub

    Private Sub CmbMarca_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbMarca.KeyPress
        If e.KeyChar = Chr(13) Then
            CmbLinea.Focus()
        End If
    End Sub

    Private Sub CmbLinea_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbLinea.KeyPress
        If e.KeyChar = Chr(13) Then
            CmbCapacidad.Focus()
        End If
    End Sub

    Private Sub CmbCapacidad_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbCapacidad.KeyPress
        If e.KeyChar = Chr(13) Then
            CmbMunicipio.Focus()
        End If
    End Sub

    Private Sub CmbMunicipio_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbMunicipio.KeyPress
        If e.KeyChar = Chr(13) Then
            CmbClase.Focus()
        End If
    End Sub

    Private Sub CmbClase_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbClase.KeyPress
        If e.KeyChar = Chr(13) Then
            ' From clase the chain goes to tipo, whose list was filled by the last línea
            ' selection.
            CmbTipo.Focus()
        End If
    End Sub

    Private Sub CmbTipo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbTipo.KeyPress
        If e.KeyChar = Chr(13) Then
            CmbNoPuertas.Focus()
        End If
    End Sub

    Private Sub CmbNoPuertas_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbNoPuertas.KeyPress
        If e.KeyChar = Chr(13) Then
            CmbModelo.Focus()
        End If
    End Sub

    Private Sub CmbModelo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbModelo.KeyPress
        If e.KeyChar = Chr(13) Then
            CmbNoCilindros.Focus()
        End If
    End Sub


    Private Sub CmbNoCilindros_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbNoCilindros.KeyPress
        If e.KeyChar = Chr(13) Then
            ' The last vehicle field leads to observations, which hands over to the acquisition
            ' tab.
            TxtObservaciones.Focus()
        End If
    End Sub

    Private Sub TxtObservaciones_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtObservaciones.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Selects the acquisition tab before focusing the invoice box, so the chain continues
            ' with invoice, amount, invoice date, supplier, order and requisition.
            Me.TabAdquisicion.Select()
            TxtFactura.Focus()
        End If
    End Sub

    Private Sub TxtFactura_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFactura.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtImporte.Focus()
        End If
    End Sub

    Private Sub TxtImporte_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtImporte.KeyPress
        If e.KeyChar = Chr(13) Then
            DtFechaFactura.Focus()
        End If
    End Sub

    Private Sub DtFechaFactura_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DtFechaFactura.KeyPress
        If e.KeyChar = Chr(13) Then
            CmbProveedor.Focus()
        End If
    End Sub

    Private Sub CmbProveedor_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbProveedor.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtPedido.Focus()
        End If
    End Sub

    Private Sub TxtPedido_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPedido.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtRequisicion.Focus()
        End If
    End Sub

    Private Sub TxtRequisicion_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtRequisicion.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Selects and focuses the custody tab before moving to the employee combo. From there,
            ' Enter in the combo leads to the custody date.
            Me.TabResguardo.Select()
            Me.TabResguardo.Focus()
            CmbEmpleado.Focus()
        End If
    End Sub


    Private Sub DtFechaResguardo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DtFechaResguardo.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Selects TabAdquisicion before focusing the glass field. The condition text boxes
            ' that follow run in order through to the initial kilometraje.
            Me.TabAdquisicion.Select()
            TxtVidrios.Focus()
        End If
    End Sub

    Private Sub TxtVidrios_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtVidrios.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtCarrocerias.Focus()
        End If
    End Sub

    Private Sub TxtCarrocerias_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCarrocerias.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtManijas.Focus()
        End If
    End Sub

    Private Sub TxtManijas_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtManijas.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtVestiduras.Focus()
        End If
    End Sub

    Private Sub TxtVestiduras_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtVestiduras.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtEquipadoCon.Focus()
        End If
    End Sub

    Private Sub TxtEquipadoCon_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtEquipadoCon.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtHerramientas.Focus()
        End If
    End Sub

    Private Sub TxtHerramientas_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtHerramientas.KeyPress
        If e.KeyChar = Chr(13) Then
            ' The chain ends at the initial kilometraje, which has no Enter handler in this class.
            TxtKilometrajeInicial.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clears the entry fields after a successful save or on cancel. The cédula box is not cleared,
    ''' so the next economic number is again keyed from it.
    ''' </summary>
    Private Sub LimpiaTexto()
        Me.TxtEconomico.Text = ""
        Me.TxtCarrocerias.Text = ""
        Me.TxtColor.Text = ""
        Me.TxtEquipadoCon.Text = ""
        Me.TxtFactura.Text = ""
        Me.TxtHerramientas.Text = ""
        ' The amount and kilometraje boxes are set to 0 rather than emptied, so they still pass
        ' the numeric checks.
        Me.TxtImporte.Text = 0
        Me.TxtKilometrajeInicial.Text = 0
        Me.TxtManijas.Text = ""
        Me.TxtMotor.Text = ""
        Me.TxtObservaciones.Text = ""
        Me.TxtPedido.Text = ""
        Me.TxtPlacas.Text = ""
        Me.TxtPuesto.Text = ""
        Me.TxtRequisicion.Text = ""
        Me.TxtRFC.Text = ""
        Me.TxtSerie.Text = ""
        Me.TxtUbicacion.Text = ""
        ' Restores the "Area" marker, which blocks saving until an employee is chosen again.
        Me.LblArea.Text = "Area"
        Me.TxtVestiduras.Text = ""
        Me.TxtVidrios.Text = ""


        ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so línea and tipo
        ' keep the lists loaded for the previous marca. They are not reset here.
        Me.CmbCapacidad.SelectedIndex = 0
        Me.CmbClase.SelectedIndex = 0
        Me.CmbClasificacion.SelectedIndex = 0
        Me.CmbEmpleado.SelectedIndex = 0
        Me.CmbMarca.SelectedIndex = 0
        Me.CmbModelo.SelectedIndex = 0
        Me.CmbMunicipio.SelectedIndex = 0
        Me.CmbNoCilindros.SelectedIndex = 0
        Me.CmbNoPuertas.SelectedIndex = 0
        Me.CmbProveedor.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Cancel only clears the form. It does not close the form.
    ''' </summary>
    Private Sub MnuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCancelar.Click
        LimpiaTexto()
    End Sub

    Private Sub CmbMarca_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbMarca.SelectionChangeCommitted
        ' Choosing a marca reloads the líneas for it, and then the types for the línea now
        ' selected, as choosing that línea does.
        Mod_LecturasBD.LlenarCombo(Me.CmbLinea, "Select Cve_Linea,Descripcion_Lin From Cat_VehLinea Where Marca=" & CmbMarca.SelectedValue & " Order By Descripcion_Lin", "Cat_VehLinea")
        ' Forwarding the event keeps the tipo list in step with whichever línea the reloaded list
        ' now shows selected.
        CmbLinea_SelectionChangeCommitted(sender, e)
    End Sub

    Private Sub CmbLinea_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbLinea.SelectionChangeCommitted
        ' The tipo list is filtered by the selected línea key, placed directly into the query
        ' text.
        Mod_LecturasBD.LlenarCombo(CmbTipo, "Select Cve_Tipo,Descripcion_Tipo From Cat_VehTipo Where Linea=" & CmbLinea.SelectedValue & " Order By Descripcion_Tipo", "Cat_VehTipo")
    End Sub

    Private Sub MnuAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAgregar.Click

    End Sub


End Class
