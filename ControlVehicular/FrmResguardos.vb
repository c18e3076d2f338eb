' Lets a user assign a vehicle's custody to an employee, change that assignment, or remove it, and
' print a custody report. A menu action sets Opcion (1 assign, 2 modify, 3 remove) and enables the
' vehicle number box. Enter in that box, or the search dialog, loads department and vehicle data
' through Cargar_DatosVehiculo, after which BloqueTextos locks or unlocks the fields to match
' Opcion. Save runs ValidaDatos, then GuardarVehiculo gathers the strings returned by several
' helper functions and passes them together to one call for the chosen action. Cancel or a
' successful save puts the form back to idle with Opcion 0.
Option Explicit On
Public Class FrmResguardos

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    ''' <summary>
    ''' Current action: 0 idle, 1 assign, 2 modify, 3 remove; set by the menu handlers and read by
    ''' BloqueTextos, GuardarVehiculo and Cargar_DatosVehiculo.
    ''' </summary>
    Private Opcion As Byte
    ''' <summary>
    ''' Read only in GuardarVehiculo, where N or M is carried into StatusInicial for vehicles whose
    ''' type is not D; nothing in this class assigns it.
    ''' </summary>
    Public StatusIni As String
    ''' <summary>
    ''' Only Enter (ChrW(13)) acts: a nonblank number loads that vehicle, a blank box opens the
    ''' search dialog instead.
    ''' </summary>
    Private Sub txtNumEcon_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumEcon.KeyPress
        If e.KeyChar = ChrW(13) Then
            If Len(Trim(txtNumEcon.Text)) <> 0 Then
                Call Cargar_DatosDep(Me)
                ' A nonempty returned string is a message to show; the handler stops there, so the
                ' tabs stay disabled and the field lock state is unchanged.
                Dim Mensaje As String = Cargar_DatosVehiculo(txtNumEcon.Text, Opcion, Me)
                If Len(Mensaje) > 0 Then
                    MessageBox.Show(Mensaje, "Imposible Continuar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                If Opcion = 1 Or Opcion = 2 Then
                    tctlResguardo.Enabled = True
                Else
                    tctlResguardo.Enabled = True
                End If

                ' Run after loading so the editable fields match the current Opcion.
                BloqueTextos()
            Else
                BuscarAuto()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows only Save and Cancel and sets Opcion to 1; the modify and remove handlers follow the
    ''' same steps with 2 and 3.
    ''' </summary>
    Private Sub mnuAsingar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAsingar.Click
        Call HabilitarMenus(False, False, False, True, True, False, False, False, False)
        Opcion = 1
        txtNumEcon.Enabled = True
        BtnBuscarAuto.Enabled = True
        txtNumEcon.Focus()
    End Sub
    ''' <summary>
    ''' The first five flags set the visibility of the assign, modify, remove, save and cancel
    ''' items; callers pass False, False, False, True, True to enter editing and True, True, True,
    ''' False, False to return to idle.
    ''' </summary>
    Private Sub HabilitarMenus(ByVal Opc1 As Boolean, ByVal Opc2 As Boolean, ByVal Opc3 As Boolean, _
    ByVal Opc4 As Boolean, ByVal Opc5 As Boolean, ByVal Opc6 As Boolean, ByVal Opc7 As Boolean, _
    ByVal Opc8 As Boolean, ByVal Opc9 As Boolean)

        mnuAsingar.Visible = Opc1
        mnuModificar.Visible = Opc2
        mnuQuitar.Visible = Opc3
        mnuGuardar.Visible = Opc4
        mnuCancelar.Visible = Opc5
    End Sub

    Private Sub mnuSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the employee combo and starts idle, so no action runs until a menu item sets Opcion.
    ''' </summary>
    Private Sub FrmResguardos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Carga el Combo de Empleados
        Call Selecciona_Combo(CmbEmpleado)
        Opcion = 0
    End Sub

    Private Sub mnuModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuModificar.Click
        Call HabilitarMenus(False, False, False, True, True, False, False, False, False)
        Opcion = 2
        txtNumEcon.Enabled = True
        BtnBuscarAuto.Enabled = True
        txtNumEcon.Focus()
    End Sub

    Private Sub mnuQuitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuitar.Click
        Call HabilitarMenus(False, False, False, True, True, False, False, False, False)
        Opcion = 3
        txtNumEcon.Enabled = True
        BtnBuscarAuto.Enabled = True
        txtNumEcon.Focus()
    End Sub

    ''' <summary>
    ''' Restores the idle state: action menus back, Opcion 0, number box and tabs disabled, every
    ''' field cleared.
    ''' </summary>
    Private Sub mnuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCancelar.Click
        Call HabilitarMenus(True, True, True, False, False, True, True, True, True)
        Opcion = 0
        txtNumEcon.Enabled = False
        tctlResguardo.Enabled = False
        Call LimpiarControles()

    End Sub
    ''' <summary>
    ''' Clearing txtUbicacion.Tag and setting the combos to -1 means ValidaDatos will demand a new
    ''' employee and default any unset condition; lblUbicacion returns to its caption rather than
    ''' blank.
    ''' </summary>
    Private Sub LimpiarControles()
        gpobVehiculo.Enabled = False
        txtNumEcon.Text = ""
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
        lblUbicacion.Text = "Ubicación"
        dtpFechaRes.Value = Date.Now
        CmbEmpleado.SelectedIndex = -1
        txtRFC.Text = ""
        txtUbicacion.Text = ""
        txtUbicacion.Tag = ""
        txtPuesto.Text = ""
        txtVidrios.Text = ""
        txtTitularDep.Text = ""
        txtTitularUAA.Text = ""

        txtVidrios.Text = ""
        txtCarrocerias.Text = ""
        txtManija.Text = ""
        txtVestiduras.Text = ""
        txtHerramientas.Text = ""
        txtEquipado.Text = ""
        txtObservaciones.Text = ""
        CmbMotor.SelectedIndex = -1
        CmbFrenos.SelectedIndex = -1
        CmbSuspen.SelectedIndex = -1
        CmbLlantas.SelectedIndex = -1
        CmbElectrico.SelectedIndex = -1
        CmbRines.SelectedIndex = -1
        CmbAcumulador.SelectedIndex = -1
        txtkm.Text = ""
    End Sub

    ''' <summary>
    ''' ValidaDatos both checks and fills defaults, so GuardarVehiculo only runs once the number,
    ''' mileage and employee are set and every note and condition has a value.
    ''' </summary>
    Private Sub mnuGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGuardar.Click
        If ValidaDatos() Then
            Call GuardarVehiculo()
        End If
    End Sub
    Private Sub GuardarVehiculo()
        Dim Bien, Vehiculo, Sql, StatusInicial As String
        Dim nStatus As Char
        ' A vehicle of type D always gets initial status P; otherwise StatusIni is taken only when
        ' it is N or M.
        Dim Tecnico3 As String = ObtenerTipoVehiculo(txtNumEcon.Text)
        If Tecnico3 = "D" Then
            StatusInicial = "P"
        Else
            If StatusIni = "N" Or StatusIni = "M" Then StatusInicial = StatusIni
        End If

        Dim StrQueja, sqlhistorial, Bitacora As String
        Dim Eq1, Eq2, Eq3, Eq4 As Integer

        ' Each condition scores BUENO 3, REGULAR 2, anything else 1. Example: motor REGULAR,
        ' brakes BUENO, suspension MALO, electric BUENO give 2, 3, 1, 3 to
        ' DeterminaEstadoVehiculo, and its result nStatus goes to Actualiza_EstadoVehiculo in all
        ' three actions.
        Eq1 = CInt(IIf(CmbMotor.Text = "BUENO", 3, IIf(CmbMotor.Text = "REGULAR", 2, 1)))
        Eq2 = CInt(IIf(CmbFrenos.Text = "BUENO", 3, IIf(CmbFrenos.Text = "REGULAR", 2, 1)))
        Eq3 = CInt(IIf(CmbSuspen.Text = "BUENO", 3, IIf(CmbSuspen.Text = "REGULAR", 2, 1)))
        Eq4 = CInt(IIf(CmbElectrico.Text = "BUENO", 3, IIf(CmbElectrico.Text = "REGULAR", 2, 1)))
        nStatus = DeterminaEstadoVehiculo(Eq1, Eq2, Eq3, Eq4)

        ' Any Opcion other than 1, 2 or 3 writes nothing.
        Select Case Opcion
            Case 1
                ' Each condition is stored as the first letter of its item, so BUENO, REGULAR and
                ' MALO become B, R and M, and the blank item a blank. An unset StatusInicial
                ' compares equal to "" in VB, so a new custody falls back to "N".
                Vehiculo = Inserta_ResguardoNuevo(txtNumEcon.Text, CmbEmpleado.SelectedValue, Dep, dtpFechaRes.Value, _
                CDbl(txtkm.Text), CChar(Mid(CStr(CmbMotor.SelectedItem) & " ", 1, 1)), CChar(Mid(CStr(CmbFrenos.SelectedItem) & " ", 1, 1)), _
                CChar(Mid(CStr(CmbSuspen.SelectedItem) & " ", 1, 1)), CChar(Mid(CStr(CmbElectrico.SelectedItem) & " ", 1, 1)), CChar(Mid(CStr(CmbRines.SelectedItem) & " ", 1, 1)), _
                CChar(Mid(CStr(CmbAcumulador.SelectedItem) & " ", 1, 1)), CChar(Mid(CStr(CmbLlantas.SelectedItem) & " ", 1, 1)), txtCarrocerias.Text, txtManija.Text, _
                txtVestiduras.Text, txtVidrios.Text, txtEquipado.Text, txtHerramientas.Text, txtObservaciones.Text, _
                CChar(IIf(StatusInicial = "", "N", StatusInicial)))

                ' The vehicle status is set to R with the location taken from txtUbicacion.Tag and
                ' a note naming the employee.
                sqlhistorial = Inserta_VehiculoHistorial(txtNumEcon.Text)
                Bien = Actualiza_EstadoVehiculo(txtNumEcon.Text, nStatus, "R"c, txtUbicacion.Tag, _
                "Resguardado por : " & CmbEmpleado.Text)

                Bitacora = Bitacora_Detalle(Login, Sesion, Date.Now, "Asignó Resguardo del Economico: " & _
                txtNumEcon.Text & " Al Empleado: " & CmbEmpleado.Text)
                ' On success the form returns to idle; on failure it stays in edit mode with all
                ' fields intact so the user can retry.
                If Graba_Resguardo(Vehiculo, Bien, sqlhistorial, Bitacora) Then
                    MessageBox.Show("Alta de Resguardo Vehicular con Éxito")
                    Call HabilitarMenus(True, True, True, False, False, True, True, True, True)
                    Opcion = 0
                    txtNumEcon.Enabled = False
                    tctlResguardo.Enabled = False
                    Call LimpiarControles()
                Else
                    MessageBox.Show("No se pudo grabar el Registro")
                End If
            Case 2
                ' Modify first takes a custody log string for the current record, then the update;
                ' here an unset StatusInicial falls back to M instead of N.
                StrQueja = Inserta_Bitacora_Resguardo(txtNumEcon.Text)
                Vehiculo = Actualiza_Resguardo(txtNumEcon.Text, CmbEmpleado.SelectedValue, Dep, dtpFechaRes.Value, CDbl(txtkm.Text), CChar(Mid(CStr(CmbMotor.SelectedItem) & " ", 1, 1)), _
                CChar(Mid(CStr(CmbFrenos.SelectedItem) & " ", 1, 1)), CChar(Mid(CStr(CmbSuspen.SelectedItem) & " ", 1, 1)), CChar(Mid(CStr(CmbElectrico.SelectedItem) & " ", 1, 1)), _
                CChar(Mid(CStr(CmbRines.SelectedItem) & " ", 1, 1)), CChar(Mid(CStr(CmbAcumulador.SelectedItem) & " ", 1, 1)), CChar(Mid(CStr(CmbLlantas.SelectedItem) & " ", 1, 1)), _
                txtCarrocerias.Text, txtManija.Text, txtVestiduras.Text, txtVidrios.Text, txtEquipado.Text, txtHerramientas.Text, _
                txtObservaciones.Text, CChar(IIf(StatusInicial = "", "M", StatusInicial)))

                sqlhistorial = Inserta_VehiculoHistorial(txtNumEcon.Text)
                Bien = Actualiza_EstadoVehiculo(txtNumEcon.Text, nStatus, "R"c, txtUbicacion.Tag, _
                "Resguardado por : " & CmbEmpleado.Text)

                Bitacora = Bitacora_Detalle(Login, Sesion, Date.Now, "Modificó el Resguardo del Economico: " & _
                txtNumEcon.Text & " Al Empleado: " & CmbEmpleado.Text)
                ' The five strings go in the order log, update, status, history, audit entry.
                If Modifica_Resguardo(StrQueja, Vehiculo, Bien, sqlhistorial, Bitacora) Then
                    MessageBox.Show("Modificación de Resguardo Vehicular con exito")
                    Call HabilitarMenus(True, True, True, False, False, True, True, True, True)
                    Opcion = 0
                    txtNumEcon.Enabled = False
                    tctlResguardo.Enabled = False
                    Call LimpiarControles()
                Else
                    MessageBox.Show("No se pudo grabar el Registro")
                End If
            Case 3
                ' Remove also starts with the custody log string before choosing how to delete.
                StrQueja = Inserta_Bitacora_Resguardo(txtNumEcon.Text)

                ' Initial status P or N uses EliminaReg_Resguardo, any other value
                ' Elimina_Resguardo; a type D vehicle therefore always takes the first.
                If StatusInicial = "P" Or StatusInicial = "N" Then
                    Sql = EliminaReg_Resguardo(txtNumEcon.Text)
                Else
                    Sql = Elimina_Resguardo(txtNumEcon.Text)
                End If
                sqlhistorial = Inserta_VehiculoHistorial(txtNumEcon.Text)
                ' The vehicle goes to status A and its location becomes Dep followed by ten zero
                ' characters instead of the employee's location tag.
                Bien = Actualiza_EstadoVehiculo(txtNumEcon.Text, nStatus, "A"c, Dep & "0000000000", _
                 "Resguardo quitado a: " & CmbEmpleado.Text)

                Bitacora = Bitacora_Detalle(Login, Sesion, Date.Now, "Eliminó El Resguardo del Economico: " & _
                        txtNumEcon.Text & " Al Empleado: " & CmbEmpleado.Text)
                If Baja_Resguardo(Sql, Bien, StrQueja, sqlhistorial, Bitacora) Then
                    MessageBox.Show("Modificación de Resguardo Vehicular con exito")
                    Call HabilitarMenus(True, True, True, False, False, True, True, True, True)
                    Opcion = 0
                    txtNumEcon.Enabled = False
                    tctlResguardo.Enabled = False
                    Call LimpiarControles()
                Else
                    MessageBox.Show("No se pudo grabar el Registro")
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Three checks run in order (vehicle number, numeric mileage, employee with location); each
    ''' failure shows a message, switches to the tab holding the field, focuses it and returns False
    ''' before any defaults are filled.
    ''' </summary>
    Private Function ValidaDatos() As Boolean
        'Valida los datos existentes 
        If txtNumEcon.Text = "" Then
            MessageBox.Show("El no. económico del Vehículo es sumamente importante", "¡Verifique!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtNumEcon.Focus()
            Return False
        End If

        ' IsNumeric here is what lets CDbl(txtkm.Text) in GuardarVehiculo convert the mileage.
        If txtkm.Text = "" Or IsNumeric(txtkm.Text) = False Then
            MessageBox.Show("Teclee el Kilometraje con el que se entrega el Vehículo", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            tctlResguardo.SelectedIndex = 1
            txtkm.Focus()
            Return False
        End If

        ' Both an employee selection and a nonblank location tag are needed; the empty tag left by
        ' LimpiarControles fails this check.
        If CmbEmpleado.SelectedIndex = -1 Or Len(Trim(txtUbicacion.Tag)) = 0 Then
            MessageBox.Show("Debe Seleccionar un Resguardante", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            tctlResguardo.SelectedIndex = 0
            CmbEmpleado.Focus()
            Return False
        End If

        ' Blank free-text notes become "-" so every note passed on is nonempty.
        If txtObservaciones.Text = "" Then
            txtObservaciones.Text = "-"
        End If
        If txtVidrios.Text = "" Then
            txtVidrios.Text = "-"
        End If
        If txtCarrocerias.Text = "" Then
            txtCarrocerias.Text = "-"
        End If
        If txtManija.Text = "" Then
            txtManija.Text = "-"
        End If
        If txtVestiduras.Text = "" Then
            txtVestiduras.Text = "-"
        End If
        If txtEquipado.Text = "" Then
            txtEquipado.Text = "-"
        End If

        If txtHerramientas.Text = "" Then
            txtHerramientas.Text = "-"
        End If

        ' An unset condition takes the item at index 3; its text decides both the stored first
        ' letter and the 1 to 3 score in GuardarVehiculo.
        If CmbMotor.SelectedIndex = -1 Then
            CmbMotor.SelectedIndex = 3
        End If

        If CmbSuspen.SelectedIndex = -1 Then
            CmbSuspen.SelectedIndex = 3

        End If

        If CmbFrenos.SelectedIndex = -1 Then
            CmbFrenos.SelectedIndex = 3
        End If

        If CmbLlantas.SelectedIndex = -1 Then
            CmbLlantas.SelectedIndex = 3
        End If

        If CmbElectrico.SelectedIndex = -1 Then
            CmbElectrico.SelectedIndex = 3
        End If

        If CmbRines.SelectedIndex = -1 Then
            CmbRines.SelectedIndex = 3
        End If

        If CmbAcumulador.SelectedIndex = -1 Then
            CmbAcumulador.SelectedIndex = 3
        End If

        Return True


    End Function
    ''' <summary>
    ''' Committing a selection, or Enter in the combo below, passes the form and the selected value
    ''' to ObtieneDatosEmpleado.
    ''' </summary>
    Private Sub CmbEmpleado_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpleado.SelectionChangeCommitted
        ObtieneDatosEmpleado(Me, CmbEmpleado.SelectedValue)
    End Sub

    Private Sub CmbEmpleado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbEmpleado.KeyPress
        If e.KeyChar = ChrW(13) Then
            Call ObtieneDatosEmpleado(Me, CmbEmpleado.SelectedValue)
        End If
    End Sub
    ''' <summary>
    ''' Employee-derived fields are always read-only; the condition fields, mileage, date and
    ''' employee combo are editable for assign and modify, and locked for idle and remove so removal
    ''' shows the record without edits.
    ''' </summary>
    Private Sub BloqueTextos()
        txtTitularDep.ReadOnly = True
        txtTitularUAA.ReadOnly = True
        txtUbicacion.ReadOnly = True
        txtPuesto.ReadOnly = True
        txtRFC.ReadOnly = True
        If Opcion = 1 Or Opcion = 2 Then
            txtCarrocerias.ReadOnly = False
            txtEquipado.ReadOnly = False
            txtHerramientas.ReadOnly = False
            txtkm.ReadOnly = False
            txtManija.ReadOnly = False
            txtObservaciones.ReadOnly = False
            txtVestiduras.ReadOnly = False
            txtVidrios.ReadOnly = False
            CmbEmpleado.Enabled = True
            CmbAcumulador.Enabled = True
            CmbElectrico.Enabled = True
            CmbEmpleado.Enabled = True
            CmbFrenos.Enabled = True
            CmbLlantas.Enabled = True
            CmbMotor.Enabled = True
            CmbRines.Enabled = True
            CmbSuspen.Enabled = True
            dtpFechaRes.Enabled = True

        Else
            txtCarrocerias.ReadOnly = True
            txtEquipado.ReadOnly = True
            txtHerramientas.ReadOnly = True
            txtkm.ReadOnly = True
            txtManija.ReadOnly = True
            txtObservaciones.ReadOnly = True
            txtVestiduras.ReadOnly = True
            txtVidrios.ReadOnly = True
            CmbEmpleado.Enabled = False
            CmbAcumulador.Enabled = False
            CmbElectrico.Enabled = False
            CmbEmpleado.Enabled = False
            CmbFrenos.Enabled = False
            CmbLlantas.Enabled = False
            CmbMotor.Enabled = False
            CmbRines.Enabled = False
            CmbSuspen.Enabled = False
            dtpFechaRes.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Asks for a name in a modal dialog; if it was not confirmed (bResguardo False) or the name is
    ''' blank nothing prints, otherwise report 3 prints for that name after the dialog is closed and
    ''' disposed.
    ''' </summary>
    Private Sub mnuImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImprimir.Click
        Dim sNombre As String
        With New FrmMiParametroResguardo
            .ShowDialog()
            If Not .bResguardo Then
                sNombre = ""
            Else
                sNombre = .TxtMiParametroResguardo.Text
            End If
            .Close()
            .Dispose()
        End With
        If sNombre = "" Then Exit Sub
        Call ImprimeReporte(3, sNombre, "")

    End Sub
    ''' <summary>
    ''' Cancelling the search closes, disposes and leaves; a confirmed search with no selected row
    ''' also just disposes the dialog.
    ''' </summary>
    Private Sub BuscarAuto()
        Dim strMsg As String
        With New FrmBuscarVehiculo()
            .Text = "Buscar Vehiculo"
            .ShowDialog()
            If .pubSeleccionar = False Then .Close() : .Dispose() : Exit Sub
            If Not .lvwVehiculos.SelectedItems.Count = 0 Then
                txtNumEcon.Text = .lvwVehiculos.SelectedItems(0).Text
                txtNumEcon.Tag = .lvwVehiculos.SelectedItems(0).Text

                ' Same loading as the Enter path; on success the tabs are enabled and fields
                ' locked to Opcion, and focus returns to the number box either way.
                Call Cargar_DatosDep(Me)
                strMsg = Cargar_DatosVehiculo(txtNumEcon.Text, Opcion, Me)
                If Len(strMsg) > 0 Then
                    MessageBox.Show(strMsg, "Imposible Continuar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    txtNumEcon.Tag = txtNumEcon.Text
                    tctlResguardo.Enabled = True
                    BloqueTextos()
                End If
                txtNumEcon.Focus()
            End If
            .Close()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' The button and Enter on a blank number share the same search.
    ''' </summary>
    Private Sub BtnBuscarAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarAuto.Click

        Call BuscarAuto()

    End Sub


    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

    End Sub

End Class
