Imports System.Data.OleDb
Public Class FrmMantenimiento
    ''' <summary>
    ''' Current mode of the form: 1 after Agregar, 2 after Actualizar, 3 after Eliminar, and 0 at
    ''' load, after Cancelar and after a successful save. GuardarMantto branches on it, and it is
    ''' passed to Cargar_DatosMantenimiento.
    ''' </summary>
    Dim Opcion As Byte

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Enter (character 13) in the vehicle number box loads that vehicle through Cargar_DatosAuto,
    ''' which signals failure by returning a non-empty message. Only on success is the number copied
    ''' into Tag, and GuardarMantto builds its statements from Tag, so a typed but unconfirmed
    ''' number is not what gets saved.
    ''' </summary>
    Private Sub txtNumEcon_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumEcon.KeyPress
        If e.KeyChar = ChrW(13) Then
            ' Blank or whitespace-only input is rejected before any lookup is made.
            If Len(Trim(txtNumEcon.Text)) <> 0 Then
                Dim ErrMsg As String
                ErrMsg = Cargar_DatosAuto(txtNumEcon.Text, Me)
                If Len(ErrMsg) > 0 Then
                    MessageBox.Show(ErrMsg)
                Else
                    txtNumEcon.Tag = txtNumEcon.Text
                    txtDescripServicio.Focus()
                End If
            Else
                MessageBox.Show("Debe especificar un Número Economico", "Mantenimiento", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter in the folio box loads an existing maintenance record through
    ''' Cargar_DatosMantenimiento, passing the current mode. Tag holds the confirmed folio that
    ''' updates and deletes use; it is emptied on failure so a stale folio cannot be saved against.
    ''' </summary>
    Private Sub txtMantto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMantto.KeyPress
        If e.KeyChar = ChrW(13) Then
            If Len(Trim(txtMantto.Text)) <> 0 Then
                Dim ErrMsg As String
                ErrMsg = Cargar_DatosMantenimiento(txtMantto.Text, Opcion, Me)
                If Len(ErrMsg) > 0 Then
                    MessageBox.Show(ErrMsg)
                    txtMantto.Tag = ""
                Else
                    ' In add or update mode, once a record is loaded the vehicle number is locked
                    ' so the record cannot be moved to another vehicle.
                    If Opcion = 1 Or Opcion = 2 Then
                        txtNumEcon.Enabled = False
                    End If
                    txtMantto.Tag = txtMantto.Text
                    txtNumEcon.Focus()
                End If
            Else
                MessageBox.Show("Debe especificar un Folio de Mantenimiento", "Mantenimiento", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides menu entries and toolbar buttons by flag. The first five flags drive both a
    ''' menu item and toolbar buttons 0, 1, 2, 5 and 6. The seventh to ninth flags drive menu items
    ''' only.
    ''' </summary>
    Private Sub HabilitarMenus(ByVal Opc1 As Boolean, ByVal Opc2 As Boolean, ByVal Opc3 As Boolean, ByVal Opc4 As Boolean, ByVal Opc5 As Boolean, ByVal Opc6 As Boolean, ByVal Opc7 As Boolean, ByVal Opc8 As Boolean, ByVal Opc9 As Boolean)
        mnuAgregar.Visible = Opc1
        mnuActualizar.Visible = Opc2
        mnuEliminar.Visible = Opc3
        mnuGuardar.Visible = Opc4
        mnuCancelar.Visible = Opc5
        mnuConsultar.Visible = Opc7
        mnuLinea1.Visible = Opc8
        mnuLinea2.Visible = Opc9
        ToolBar1.Buttons(0).Visible = Opc1
        ToolBar1.Buttons(1).Visible = Opc2
        ToolBar1.Buttons(2).Visible = Opc3
        ToolBar1.Buttons(5).Visible = Opc4
        ToolBar1.Buttons(6).Visible = Opc5
    End Sub
    ''' <summary>
    ''' Prepares the workshop combo and fills the service list with id and description from
    ''' Cat_Servicios. It also shows today's date as dd/MM/yyyy and starts the form in mode 0.
    ''' </summary>
    Private Sub FrmMantenimiento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Selecciona_Combo(CmbTaller)
        LlenarlistViewServicios(lvwServicios, "Select Id_Servicio,Descripcion_Ser From Cat_Servicios")
        lblFecha.Text = Format(DateTime.Now, "dd/MM/yyyy")
        Opcion = 0
    End Sub
    Private Sub mnuSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSalir.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Toolbar buttons are dispatched by their Tag value, not their position; Tag 4 does nothing
    ''' and Tag 7 closes the form.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        Select Case e.Button.Tag
            Case 1 : Agregar()
            Case 2 : Actualizar()
            Case 3 : Eliminar()
            Case 4 : Exit Sub 'Imprimir
            Case 5 : Guardar()
            Case 6 : Cancelar()
            Case 7 : Me.Close()
        End Select
    End Sub
    Private Sub mnuAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAgregar.Click
        Agregar()
    End Sub
    ''' <summary>
    ''' Add mode shows only Guardar and Cancelar. It opens the vehicle group, its search button and
    ''' the detail tabs, then sends focus to the vehicle number.
    ''' </summary>
    Private Sub Agregar()
        HabilitarMenus(False, False, False, True, True, False, False, False, False)
        Opcion = 1
        gpobVehiculo.Enabled = True
        BtnBuscarNoEcon.Enabled = True
        tctlMantto.Enabled = True
        txtNumEcon.Enabled = True
        txtNumEcon.Focus()
    End Sub
    ''' <summary>
    ''' Update mode starts from the folio instead of the vehicle: the folio box and its search
    ''' button are enabled so an existing record can be loaded first.
    ''' </summary>
    Private Sub Actualizar()
        HabilitarMenus(False, False, False, True, True, False, False, False, False)
        Opcion = 2
        gpobVehiculo.Enabled = True
        tctlMantto.Enabled = True
        txtMantto.Enabled = True
        BtnBuscarMantto.Enabled = True
        txtMantto.Focus()
    End Sub
    ''' <summary>
    ''' Delete mode enables only the folio entry and its search; the vehicle group and detail tabs
    ''' are not enabled here, since only the loaded folio is needed.
    ''' </summary>
    Private Sub Eliminar()
        HabilitarMenus(False, False, False, True, True, False, False, False, False)
        Opcion = 3
        txtMantto.Enabled = True
        BtnBuscarMantto.Enabled = True
        txtMantto.Focus()
    End Sub
    Private Sub mnuActualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuActualizar.Click
        Actualizar()
    End Sub

    Private Sub mnuEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEliminar.Click
        Eliminar()
    End Sub
    ''' <summary>
    ''' Nothing is written unless every check in ValidaDatos passes.
    ''' </summary>
    Private Sub Guardar()
        If ValidaDatos() Then
            GuardarMantto()
        End If
    End Sub

    ''' <summary>
    ''' Returns to browse mode: restores the action menus, hides Guardar and Cancelar, locks the
    ''' entry fields and clears the form.
    ''' </summary>
    Private Sub Cancelar()
        HabilitarMenus(True, True, True, False, False, True, True, False, True)
        Opcion = 0
        txtNumEcon.Enabled = False
        tctlMantto.Enabled = False
        txtMantto.Enabled = False
        Call LimpiarControles()
    End Sub
    ''' <summary>
    ''' Builds the SQL text for the current mode with helper functions, plus an audit-log entry from
    ''' Login and Sesion, and hands them to one helper per mode that performs the writes. On success
    ''' each mode resets to mode 0 and clears the form; on failure the entered data stays so the
    ''' user can retry. In mode 0 no branch matches and nothing happens.
    ''' </summary>
    Private Sub GuardarMantto()
        Select Case Opcion
            Case 1
                Dim Folio As Integer
                Dim QrySQL As String
                Dim QryBit As String
                ' A new folio is obtained before the insert is built, so the same number goes into
                ' the record, the log text and the call that receives lvwServicios.
                Folio = ObtieneFolioMantto()
                ' The vehicle number comes from Tag, the confirmed value. The service type is
                ' stored as "0" when preventive is checked and "1" otherwise; because ValidaDatos
                ' requires one of the two buttons, "1" means corrective.
                QrySQL = Inserta_Mantenimiento(Folio, txtNumEcon.Tag, txtDescripServicio.Text, BtnBuscarMantto.Tag, dtpFechaServicio.Value, txtNumFactura.Text, txtImporte.Text, CmbTaller.SelectedValue, txtKm.Text, IIf(rbtnPreventivo.Checked = True, "0", "1"), txtObservaciones.Text)
                QryBit = Bitacora_Detalle(Login, Sesion, DateTime.Now(), "Agrego mantenimiento al vehiculo " & txtNumEcon.Tag & " con Folio" & Folio)
                If GrabaMantenimiento(lvwServicios, Folio, QrySQL, QryBit) Then
                    MessageBox.Show("Alta de Mantenimiento Vehicular con exito con Folio: " & Str(Folio), "Mantenimiento Vehicular", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    HabilitarMenus(True, True, True, False, False, True, True, True, True)
                    Opcion = 0
                    txtMantto.Enabled = False
                    tctlMantto.Enabled = False
                    Call LimpiarControles()
                Else
                    MessageBox.Show("No se pudo grabar el Registro")
                End If
            Case 2
                Dim QrySQL As String
                Dim QrySQLDel As String
                Dim QryBit As String
                ' The update targets the record keyed by the confirmed folio in Tag. A second
                ' statement deletes that folio's service rows, and both go to
                ' ModificaMantenimiento together with lvwServicios.
                QrySQL = Actualiza_Mantenimiento(txtMantto.Tag, txtNumEcon.Tag, txtDescripServicio.Text, BtnBuscarMantto.Tag, dtpFechaServicio.Value, txtNumFactura.Text, txtImporte.Text, CmbTaller.SelectedValue, txtKm.Text, IIf(rbtnPreventivo.Checked = True, "0", "1"), txtObservaciones.Text)
                QrySQLDel = Elimina_Servicios(txtMantto.Tag)
                QryBit = Bitacora_Detalle(Login, Sesion, DateTime.Now(), "Modifico mantenimiento al vehiculo " & txtNumEcon.Tag & " con Folio" & txtMantto.Tag)
                If ModificaMantenimiento(lvwServicios, txtMantto.Text, QrySQL, QrySQLDel, QryBit) Then
                    MessageBox.Show("Modificación de Mantenimiento Vehicular con exito")
                    HabilitarMenus(True, True, True, False, False, True, True, True, True)
                    Opcion = 0
                    txtMantto.Enabled = False
                    tctlMantto.Enabled = False
                    Call LimpiarControles()
                Else
                    MessageBox.Show("No se pudo grabar el Registro")
                End If
            Case 3

                Dim QrySQL As String
                Dim QrySQLServ As String
                Dim QryBit As String
                ' Deleting removes the record and its service rows; both statements and the log
                ' entry go to BorraMantenimiento together.
                QrySQL = Elimina_Mantenimiento(txtMantto.Tag)
                QrySQLServ = Elimina_Servicios(txtMantto.Tag)
                QryBit = Bitacora_Detalle(Login, Sesion, DateTime.Now(), "Borro registro de Mantenimiento del Vehiculo: " & txtNumEcon.Tag & " con Folio" & txtMantto.Tag)
                If BorraMantenimiento(QrySQL, QrySQLServ, QryBit) Then
                    MessageBox.Show("Eliminación de registro de Mantenimiento con exito")
                    HabilitarMenus(True, True, True, False, False, True, True, True, True)
                    Opcion = 0
                    txtMantto.Enabled = False
                    tctlMantto.Enabled = False
                    Call LimpiarControles()
                Else
                    MessageBox.Show("No se pudo grabar el Registro")
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Resets every entry field and label to empty, the service date to now, the workshop to none
    ''' and both service types to unchecked. It also unchecks all services and returns to the first
    ''' tab. Tags are cleared too, so no confirmed vehicle or folio survives into the next
    ''' operation.
    ''' </summary>
    Private Sub LimpiarControles()
        Dim i As Integer
        gpobVehiculo.Enabled = False
        BtnBuscarMantto.Tag = ""
        txtMantto.Text = ""
        txtMantto.Tag = ""
        txtNumEcon.Text = ""
        txtNumEcon.Tag = ""
        lblMarca.Text = ""
        lblModelo.Text = ""
        lblClase.Text = ""
        lblTipo.Text = ""
        lblLinea.Text = ""
        lblColor.Text = ""
        lblCilindros.Text = ""
        lblSerie.Text = ""
        lblPlacas.Text = ""
        lblPuertas.Text = ""
        lblEdoFis.Text = ""
        txtDescripServicio.Text = ""
        dtpFechaServicio.Value = DateTime.Now
        CmbTaller.SelectedIndex = -1
        txtKm.Text = ""
        txtNumFactura.Text = ""
        txtImporte.Text = ""
        rbtnPreventivo.Checked = False
        rbtnCorrectivo.Checked = False
        BtnBuscarMantto.Enabled = False
        BtnBuscarNoEcon.Enabled = False
        txtObservaciones.Text = ""
        For i = 0 To lvwServicios.Items.Count - 1
            lvwServicios.Items(i).Checked = False
        Next
        tctlMantto.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first problem, showing a message,
    ''' switching to the tab that holds the field and focusing it. Exit Function leaves the result
    ''' at its default False; only reaching the end returns True.
    ''' </summary>
    Private Function ValidaDatos() As Boolean
        Dim i As Integer
        Dim ErrMsg As String
        ErrMsg = "Debe seleccionar al menos un Servicio"
        ' This check reads the visible text, not the confirmed Tag.
        If (txtNumEcon.Text = "") Then
            MessageBox.Show("El no. económico del Vehículo es sumamente importante", "¡Verifique!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtNumEcon.Focus()
            Exit Function
        End If
        ' Kilometres and amount must be numeric; IsNumeric rejects text such as "12 km".
        If (txtKm.Text = "" Or Not IsNumeric(txtKm.Text)) Then
            MessageBox.Show("Teclee el Kilometraje con el que se entrega el Vehículo", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            tctlMantto.SelectedIndex = 0
            txtKm.Focus()
            Exit Function
        End If
        If CmbTaller.SelectedIndex = -1 Then
            MessageBox.Show("Debe seleccionar un Taller", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            tctlMantto.SelectedIndex = 0
            CmbTaller.Focus()
            Exit Function
        End If
        If (txtDescripServicio.Text = "") Then
            MessageBox.Show("Teclee la Descripción del Servicio", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            tctlMantto.SelectedIndex = 0
            txtDescripServicio.Focus()
            Exit Function
        End If
        If (txtNumFactura.Text = "") Then
            MessageBox.Show("Teclee el Número de Factura", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtNumFactura.Focus()
            Exit Function
        End If
        If (txtImporte.Text = "" Or Not IsNumeric(txtImporte.Text)) Then
            MessageBox.Show("Teclee el Importe de la Factura", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            tctlMantto.SelectedIndex = 0
            txtImporte.Focus()
            Exit Function
        End If
        ' A form with both buttons unchecked is rejected here; LimpiarControles leaves both
        ' unchecked, so each new entry must pick one.
        If Not rbtnPreventivo.Checked And Not rbtnCorrectivo.Checked Then
            MessageBox.Show("Seleccione el tipo de Servicio", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            tctlMantto.SelectedIndex = 0
            rbtnPreventivo.Focus()
            Exit Function
        End If
        ' Empty observations are stored as "-" rather than an empty string.
        If txtObservaciones.Text = "" Then
            txtObservaciones.Text = "-"
        End If
        ' ErrMsg was preset to the missing-service message and is cleared by the first checked
        ' item, so an empty or fully unchecked list fails and opens the second tab.
        For i = 0 To lvwServicios.Items.Count - 1
            If lvwServicios.Items(i).Checked Then
                ErrMsg = ""
                Exit For
            End If
        Next
        If (Len(ErrMsg) > 0) Then
            MessageBox.Show(ErrMsg, "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            tctlMantto.SelectedIndex = 1
            lvwServicios.Focus()
            Exit Function
        End If
        Return True
    End Function

    Private Sub mnuGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGuardar.Click
        Guardar()
    End Sub

    Private Sub mnuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCancelar.Click
        Cancelar()
    End Sub
    ''' <summary>
    ''' Asks for report options in a modal dialog. If the user accepts, it builds a filter string
    ''' from the checked options and prints through ImprimeMantto.
    ''' </summary>
    Private Sub mnuRptVehiculos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRptVehiculos.Click
        Dim oFrmRptMantto As FrmMiParametroMantto
        oFrmRptMantto = New FrmMiParametroMantto
        With oFrmRptMantto
            .Text = "Imprimir Hoja de Mantenimiento"
            .dtpFechaInicial.Value = Date.Today
            .dtpFechaFinal.Value = Date.Today
            .ShowDialog()

            If .pubAceptar = False Then
                .Close()
            Else
                Dim NumReporte As Byte
                Dim NombreTabla As String
                ' The checkbox chooses the report number and the table referenced by the
                ' vehicle-number and area conditions; the date conditions always use
                ' Tbl_Mantenimiento.
                If .ChkLista.Checked = True Then
                    NumReporte = 20
                    NombreTabla = "Tbl_Vehiculos"
                Else
                    NumReporte = 17
                    NombreTabla = "Tbl_Mantenimiento"
                End If
                ' Conditions are added in order and joined with " And "; each step tests for an
                ' empty string because the first condition must start without a separator.
                ' Example: with the list option off, vehicle number 12 and a start date checked
                ' give {Tbl_Mantenimiento.No_Economico}='12' And
                ' {Tbl_Mantenimiento.Fecha_Servicio}>=#MM/dd/yyyy#, filled with the chosen date.
                ' If nothing is checked, the filter stays empty.
                Dim FiltroSql As String
                Dim Separador As String
                FiltroSql = ""
                If Not Len(.txtNumEcon.Text) = 0 And .chkNoEcon.Checked = True Then
                    ' Single quotes in the number are doubled so they stay inside the quoted
                    ' literal.
                    FiltroSql = "{" & NombreTabla & ".No_Economico}='" & Replace(.txtNumEcon.Text, "'", "''") & "'"
                    Separador = " And "
                End If

                If .chkFechaInicial.Checked Then
                    ' Dates are written month first between # signs, whatever the display format
                    ' is.
                    FiltroSql = IIf(Len(FiltroSql) = 0, "{Tbl_Mantenimiento.Fecha_Servicio}>=#" & Format(.dtpFechaInicial.Value, "MM/dd/yyyy") & "#", FiltroSql & Separador & "{Tbl_Mantenimiento.Fecha_Servicio}>=#" & Format(.dtpFechaInicial.Value, "MM/dd/yyyy") & "#")
                    Separador = " And "
                End If
                If .chkFechaFinal.Checked Then
                    FiltroSql = IIf(Len(FiltroSql) = 0, "{Tbl_Mantenimiento.Fecha_Servicio}<=#" & Format(.dtpFechaFinal.Value, "MM/dd/yyyy") & "#", FiltroSql & Separador & "{Tbl_Mantenimiento.Fecha_Servicio}<=#" & Format(.dtpFechaFinal.Value, "MM/dd/yyyy") & "#")
                    Separador = " And "
                End If
                If .chkArea.Checked Then
                    FiltroSql = IIf(Len(FiltroSql) = 0, "{" & NombreTabla & ".Cve_Area}='" & .CmbAreas.SelectedValue & "'", FiltroSql & Separador & "{" & NombreTabla & ".Cve_Area}='" & .CmbAreas.SelectedValue & "'")
                    Separador = " And "
                End If
                ' The name typed in the dialog is read before the dialog is closed and then passed
                ' to the report.
                Dim NomPagina As String
                NomPagina = .TxtNom_Res_AMtto.Text
                .Close()
                oFrmRptMantto = Nothing
                Call ImprimeMantto(NumReporte, FiltroSql, NomPagina)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Opens the maintenance search dialog modally. If the user confirmed and a row is selected,
    ''' that row's text becomes the folio and is loaded the same way the Enter key in the folio box
    ''' does it.
    ''' </summary>
    Private Sub BtnBuscarMantto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarMantto.Click
        Dim oFrmBuscarMntto As FrmBuscarMantto
        oFrmBuscarMntto = New FrmBuscarMantto
        With oFrmBuscarMntto
            .Text = "Buscar Vehiculo"
            .ShowDialog()
            If .pubSeleccionarMantto = False Then
                .Close()
            Else
                If Not .lvwMantto.SelectedItems.Count = 0 Then
                    txtMantto.Text = .lvwMantto.SelectedItems(0).Text
                    txtMantto.Tag = .lvwMantto.SelectedItems(0).Text
                    Dim ErrMsg As String
                    ErrMsg = Cargar_DatosMantenimiento(txtMantto.Tag, Opcion, Me)
                    If Len(ErrMsg) > 0 Then
                        MessageBox.Show(ErrMsg)
                        txtMantto.Tag = ""
                    Else
                        If Opcion = 1 Or Opcion = 2 Then
                            txtNumEcon.Enabled = False
                        End If
                        txtMantto.Tag = txtMantto.Text
                    End If
                    txtMantto.Focus()
                End If
                .Close()
                oFrmBuscarMntto = Nothing
            End If
        End With
    End Sub

    ''' <summary>
    ''' Opens the vehicle search dialog. The chosen row's text becomes the vehicle number and is
    ''' loaded through Cargar_DatosAuto. The dialog is disposed at the end whether or not a vehicle
    ''' was chosen.
    ''' </summary>
    Private Sub BtnBuscarNoEcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarNoEcon.Click
        Dim oFrmBusVehiculo As FrmBuscarVehiculo
        oFrmBusVehiculo = New FrmBuscarVehiculo
        With oFrmBusVehiculo
            .Text = "Buscar Vehiculo"
            .ShowDialog()
            If .pubSeleccionar = False Then
                .Close()
            Else
                If Not .lvwVehiculos.SelectedItems.Count = 0 Then
                    txtNumEcon.Text = .lvwVehiculos.SelectedItems(0).Text
                    ' Tag is set before loading, so it keeps the chosen number even when the load
                    ' reports an error.
                    txtNumEcon.Tag = .lvwVehiculos.SelectedItems(0).Text
                    Dim ErrMsg As String
                    ErrMsg = Cargar_DatosAuto(txtNumEcon.Text, Me)
                    If Len(ErrMsg) > 0 Then
                        MessageBox.Show(ErrMsg)
                    Else
                        txtNumEcon.Tag = txtNumEcon.Text
                    End If
                    txtNumEcon.Focus()
                End If
                .Close()
                oFrmBusVehiculo = Nothing
            End If
            .Dispose()
        End With
    End Sub
    ''' <summary>
    ''' Enter moves through the fields in order: invoice number, amount, service date, workshop,
    ''' kilometres, then the services tab.
    ''' </summary>
    Private Sub txtNumFactura_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumFactura.KeyPress
        If e.KeyChar = ChrW(13) Then txtImporte.Focus()
    End Sub
    Private Sub txtImporte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtImporte.KeyPress
        If e.KeyChar = ChrW(13) Then dtpFechaServicio.Focus()
    End Sub
    Private Sub dtpFechaServicio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtpFechaServicio.KeyPress
        If e.KeyChar = ChrW(13) Then CmbTaller.Focus()
    End Sub

    Private Sub CmbTaller_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbTaller.KeyPress
        If e.KeyChar = ChrW(13) Then txtKm.Focus()
    End Sub

    ''' <summary>
    ''' The last field of the first tab switches to the services tab and focuses the list,
    ''' continuing the Enter-key chain.
    ''' </summary>
    Private Sub txtKm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKm.KeyPress
        If e.KeyChar = ChrW(13) Then
            tctlMantto.SelectedIndex = 1
            lvwServicios.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Bulk load: reads every row of Tmp_Mantenimiento in date order, joined to Tbl_RelacionAreas
    ''' to translate Ubicacion into an area. It writes one maintenance record per row plus one
    ''' Tbl_ListaServicios row per filled service column. Tmp_Mantenimiento must exist first, and
    ''' BtnCreaTmp creates it.
    ''' </summary>
    Private Sub BtnActualizar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnActualizar.Click

        Dim Cnn As New OleDbConnection(Conectar)
        Dim QryTmp As String
        Cnn.Open()
        ' Column names of the source service flags. Position plus one is the service id written to
        ' Tbl_ListaServicios; for example, "Frenos" at index 4 becomes service 5.
        Dim Servicio(13) As String
        Dim No_Econ As String
        Dim Folio As Long
        Dim NomArea As String
        Dim Descripcion As String
        Dim FechaFactura As Date
        Dim NumFactura As String
        Dim Importe As Double
        Dim CveTaller As Integer
        Dim Km As Double

        Servicio.SetValue("Llantas", 0)
        Servicio.SetValue("Bateria", 1)
        Servicio.SetValue("Afinacion", 2)
        Servicio.SetValue("Lub_Gral", 3)
        Servicio.SetValue("Frenos", 4)
        Servicio.SetValue("Suspencion", 5)
        Servicio.SetValue("Direccion", 6)
        Servicio.SetValue("Trans_Aut", 7)
        Servicio.SetValue("Serv_Elec", 8)
        Servicio.SetValue("Ali_Balan", 9)
        Servicio.SetValue("Sist_Embrague", 10)
        Servicio.SetValue("Ojalat_Pint", 11)
        Servicio.SetValue("RepGralMotor", 12)
        Servicio.SetValue("AireAcon", 13)


        Dim Cmd As New OleDbCommand("Select *, Tbl_RelacionAreas.NuevaArea From Tmp_Mantenimiento Inner Join Tbl_RelacionAreas On Tmp_Mantenimiento.Ubicacion=Tbl_RelacionAreas.CV_PAR Order By Fecha", Cnn)
        Dim Rgs As OleDbDataReader = Cmd.ExecuteReader

        ' Folio starts at 0 and goes up by one per row, so records get folios 1 to N in date order
        ' instead of numbers from ObtieneFolioMantto.
        If Rgs.HasRows Then
            Do While Rgs.Read
                Folio = Folio + 1
                No_Econ = Rgs.Item("No_Econ")
                Descripcion = ""
                ' The tyre count starts the description: "1" gives the singular text, and any
                ' other non-empty value gives the plural, e.g. "4" gives "SE COMPRARON 4
                ' LLANTAS.". The trimmed Otros text is added after a space, or used alone when
                ' there is no count.
                If Rgs.Item("Llantas") > "" Then
                    If Rgs.Item("Llantas") = "1" Then
                        Descripcion = "SE COMPRO " & Rgs.Item("Llantas") & " LLANTA."
                    Else
                        Descripcion = "SE COMPRARON " & Rgs.Item("Llantas") & " LLANTAS."
                    End If
                End If
                If Descripcion = "" Then
                    Descripcion = Trim(Rgs.Item("Otros"))
                Else
                    Descripcion = Descripcion & " " & Trim(Rgs.Item("Otros"))
                End If
                NomArea = Rgs.Item("NuevaArea")
                FechaFactura = Rgs.Item("Fecha")
                NumFactura = Rgs.Item("Factura")
                Importe = Rgs.Item("Importe")
                CveTaller = Rgs.Item("Taller")
                Km = Rgs.Item("Kilometraje")

                ' Source type "P" maps to "0", the code the form uses for preventive; any other
                ' value becomes "1".
                Dim Tipo As String = Rgs.Item("Tipo_Manto")
                Dim Observ As String = Rgs.Item("Observaciones")
                Dim NumEcon As String = Rgs.Item("No_Economico")

                ' Here the fourth argument is the area name from Tbl_RelacionAreas, the slot the
                ' form fills from BtnBuscarMantto.Tag. Each statement runs on its own connection
                ' through NuevoMantto while this reader keeps Cnn open.
                QryTmp = Inserta_Mantenimiento(Folio, NumEcon, Descripcion, NomArea, FechaFactura, NumFactura, Importe, CveTaller, Km, IIf(Tipo = "P", "0", "1"), Observ)
                Call NuevoMantto(QryTmp)

                Dim j As Int16
                j = 0
                Do While j <= 13
                    If Not IsDBNull(Servicio.GetValue(j)) Then
                        ' A failing comparison or insert for one service column is swallowed, so
                        ' the other columns and rows still load.
                        Try
                            If Not Rgs.Item(Servicio.GetValue(j)) = "" Then
                                Dim k As Int16
                                k = j + 1
                                Call NuevoMantto("INSERT INTO Tbl_ListaServicios VALUES(" & Folio & ", " & k & ")")
                            End If
                        Catch
                        End Try
                    End If
                    j = j + 1
                Loop
            Loop
        End If
        Rgs.Close()
    End Sub

    ''' <summary>
    ''' Runs one statement on a new connection that is opened and closed around it. Database errors
    ''' are shown in a message box and not rethrown, so callers go on to their next statement.
    ''' </summary>
    Private Sub NuevoMantto(ByVal CadenaSQL As String)
        Dim Cmd As New OleDbCommand
        Try
            Cmd.CommandText = CadenaSQL
            Cmd.CommandType = CommandType.Text
            Cmd.Connection = New OleDbConnection(Conectar)
            Cmd.Connection.Open()
            Cmd.ExecuteNonQuery()
            Cmd.Connection.Close()
        Catch Err As OleDbException
            MsgBox(Err.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds Tmp_Mantenimiento with SELECT INTO from the old Mantenimiento rows, mapping each old
    ''' No_Econ to its No_Economico through Tbl_RelacionNumeros and adding the vehicle's Cve_Area.
    ''' Because both joins are inner joins, rows without a match in either are left out. This must
    ''' run before BtnActualizar reads the table.
    ''' </summary>
    Private Sub BtnCreaTmp_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCreaTmp.Click
        Call NuevoMantto("SELECT Mantenimiento.*, Tbl_RelacionNumeros.No_Economico, Cve_Area INTO Tmp_Mantenimiento FROM ((Tbl_RelacionNumeros INNER JOIN Mantenimiento ON Tbl_RelacionNumeros.No_Econ=Mantenimiento.No_Econ) INNER JOIN Tbl_Vehiculos ON Tbl_RelacionNumeros.No_Economico=Tbl_Vehiculos.No_Economico)")
    End Sub

    Private Sub txtMantto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMantto.TextChanged

    End Sub

    Private Sub BtnUbicacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
