' Keeps the Personal, Taller and Titular catalogs on one tabbed form, and the selected tab of
' TabCatalogo decides which catalog each button acts on. Agregar or Modificar opens an edit
' session by setting Agregando and enabling Grabar. Grabar then runs ValidaDatos and either
' Guardar or Actualizar. Those build the log text and the query with outside helpers, pass both to
' GuardarCatalogo, and on success clear the fields and reload the list. Pressing Delete in the
' Personal or Taller list removes a row after confirmation. Enter moves focus along a fixed chain
' of fields that ends at Grabar, and AreaInicial carries an employee's loaded area from Modificar
' through to Actualizar.
Partial Public Class FrmCatalogos

    ''' <summary>
    ''' Selects insert (True) or update (False) for Grabar. It starts True and is set True by
    ''' Agregar on tabs 0 and 1 and False by each LlenarDatos routine. The clear routines leave it
    ''' unchanged, but they disable Grabar, so Agregar or Modificar must run again and set it before
    ''' another save.
    ''' </summary>
    Private Agregando As Boolean = True
    ''' <summary>
    ''' Holds the area value the combo accepted when an employee was loaded for editing. Actualizar
    ''' compares it with the current selection to decide whether the vehicles update is built as
    ''' well.
    ''' </summary>
    Private AreaInicial As String

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    ''' <summary>
    ''' Enter (Chr(13)) moves through the Personal fields in this order: IdEmpleado, RFC, Nombre,
    ''' ApePat, ApeMat, Puesto, the area combo and then Grabar. Each handler only moves focus and
    ''' does not set e.Handled.
    ''' </summary>
    Private Sub TxtIdEmpleado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtIdEmpleado.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtRFC.Focus()
        End If
    End Sub
    Private Sub TxtRFC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtRFC.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtNombre.Focus()
        End If
    End Sub
    Private Sub TxtNombre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNombre.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtApePat.Focus()
        End If
    End Sub
    Private Sub TxtApePat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtApePat.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtApeMat.Focus()
        End If
    End Sub
    Private Sub TxtApeMat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtApeMat.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtPuesto.Focus()
        End If
    End Sub
    Private Sub TxtPuesto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPuesto.KeyPress
        If e.KeyChar = Chr(13) Then
            CmbAreas.Focus()
        End If
    End Sub
    ''' <summary>
    ''' This is the last step of the Personal Enter chain. When Grabar is disabled, for example
    ''' after a clear, the focus request has no effect.
    ''' </summary>
    Private Sub CmbArea_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbAreas.KeyPress
        If e.KeyChar = Chr(13) Then
            BtnGrabar.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The area combo is prepared on load, and the first tab, Personal, is shown as a tab change
    ''' shows it. The other lists are filled when the selected tab changes.
    ''' </summary>
    Private Sub FrmCatalogos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Selecciona_Combo(CmbAreas)
        ' Calls the handler directly, so the Personal list is filled and its fields cleared for
        ' the tab that is showing at startup. The handler ignores sender and e.
        TabCatalogo_SelectedIndexChanged(sender, e)
    End Sub
    Private Sub BtnGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGrabar.Click
        ' The tab index picks the catalog name that ValidaDatos, Guardar and Actualizar match on:
        ' 0 is Personal, 1 is Taller and 2 is Titular.
        Select Case TabCatalogo.SelectedIndex
            Case 0
                If ValidaDatos("Personal") Then
                    If Agregando Then
                        Guardar("Personal")
                    Else
                        Actualizar("Personal")
                    End If
                End If
            Case 1
                If ValidaDatos("Taller") Then
                    If Agregando Then
                        Guardar("Taller")
                    Else
                        Actualizar("Taller")
                    End If
                End If
            ' Titulares accepts only updates, matching Agregar refusing new records here. While
            ' Agregando is still True, Grabar does nothing on this tab.
            Case 2
                If ValidaDatos("Titular") Then
                    If Agregando = False Then
                        Actualizar("Titular")
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Checks run in screen order and stop at the first empty field, focusing it and returning
    ''' False. Only empty text, or a non-numeric employee key, fails; a field of spaces passes.
    ''' </summary>
    Private Function ValidaDatos(ByVal Catalogo As String) As Boolean

        ' A Catalogo string that matches no case checks nothing and reaches Return True.
        Select Case Catalogo
            Case "Personal"
                If TxtIdEmpleado.Text = "" Then
                    MessageBox.Show("Escriba la Clave del Empleado", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtIdEmpleado.Focus()
                    Return False
                End If
                ' This runs only after the empty check passes, so an empty key always gets the
                ' first message and not the numeric one.
                If Not IsNumeric(TxtIdEmpleado.Text) Then
                    MessageBox.Show("La Clave del Empleado debe ser numérica", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtIdEmpleado.Focus()
                    Return False
                End If
                If TxtRFC.Text = "" Then
                    MessageBox.Show("Escriba el RFC del Empleado", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtRFC.Focus()
                    Return False
                End If
                If TxtNombre.Text = "" Then
                    MessageBox.Show("Escriba el Nombre del Empleado", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtNombre.Focus()
                    Return False
                End If
                If TxtApePat.Text = "" Then
                    MessageBox.Show("Escriba el Apellido Paterno del Empleado", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtApePat.Focus()
                    Return False
                End If
                If TxtApeMat.Text = "" Then
                    MessageBox.Show("Escriba el Apellido Materno del Empleado", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtApeMat.Focus()
                    Return False
                End If
                If CmbAreas.Text = "" Then
                    MessageBox.Show("Seleccione el Area de Adscripción del Empleado", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CmbAreas.Focus()
                    Return False
                End If
                ' The "-" default is set only after every required Personal check has passed. A
                ' failed validation therefore leaves Puesto empty, and a passing one stores "-" in
                ' the box that Guardar and Actualizar then read.
                If TxtPuesto.Text = "" Then
                    TxtPuesto.Text = "-"
                End If
            Case "Taller"
                If TxtCveTaller.Text = "" Then
                    MessageBox.Show("Escriba la Clave del Taller", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtCveTaller.Focus()
                    Return False
                End If
                If TxtNombreTaller.Text = "" Then
                    MessageBox.Show("Escriba el Nombre del Taller", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtNombreTaller.Focus()
                    Return False
                End If
                If TxtRfcTaller.Text = "" Then
                    MessageBox.Show("Escriba el RFC del Taller", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtRfcTaller.Focus()
                    Return False
                End If
                ' Teléfono, titular and dirección are optional. Each empty one becomes "---" once
                ' the three required Taller fields pass, and that text is what gets saved and
                ' later shown in the list.
                If TxtTelefono.Text = "" Then
                    TxtTelefono.Text = "---"
                End If
                If TxtTitularTaller.Text = "" Then
                    TxtTitularTaller.Text = "---"
                End If
                If TxtDireccion.Text = "" Then
                    TxtDireccion.Text = "---"
                End If
            ' Only the ID, names and surnames are required here. Both Profesion boxes may stay
            ' empty and get no default.
            Case "Titular"
                If TxtIdTitular.Text = "" Then
                    MessageBox.Show("Escriba El ID del Titular", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtIdTitular.Focus()
                    Return False
                End If
                If TxtNombreTitular.Text = "" Then
                    MessageBox.Show("Escriba el Nombre del Titular", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtNombreTitular.Focus()
                    Return False
                End If
                If TxtAppTitular.Text = "" Then
                    MessageBox.Show("Escriba el Apellido Paterno del Titular", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtAppTitular.Focus()
                    Return False
                End If
                If TxtApmTitular.Text = "" Then
                    MessageBox.Show("Escriba el Apellido Materno del Titular", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtApmTitular.Focus()
                    Return False
                End If
                If TxtNombreUaa.Text = "" Then
                    MessageBox.Show("Escriba el Nombre del Responsable de Apoyo Administrativo", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtNombreUaa.Focus()
                    Return False
                End If
                If TxtAppUaa.Text = "" Then
                    MessageBox.Show("Escriba el Apellido Paterno del Responsable de Apoyo Administrativio", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtAppUaa.Focus()
                    Return False
                End If
                If TxtApmUaa.Text = "" Then
                    MessageBox.Show("Escriba el Apellido Materno del Responsable de Apoyo Administrativo", "Campo Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtApmUaa.Focus()
                    Return False
                End If
        End Select

        ' Reached only when every check for the chosen catalog passed. By then any optional
        ' defaults have been written into their boxes.
        Return True

    End Function
    ''' <summary>
    ''' Inserts a new Personal or Taller record. The log text and the insert query are built first
    ''' and passed together to GuardarCatalogo, whose Boolean result picks the message. Titular has
    ''' no case here, because Grabar never calls Guardar for that tab.
    ''' </summary>
    Private Sub Guardar(ByVal Catalogo As String)

        Dim Bitacora, QueryInsert As String
        Dim Titular As String

        Select Case Catalogo

            Case "Personal"
                ' The check box becomes "1" or "0". CBool turns "1" into True and "0" into False
                ' before the value is passed to Inserta_CatalogoEmpleado.
                If ChkTitular.Checked = True Then
                    Titular = "1"
                Else
                    Titular = "0"
                End If
                Bitacora = Bitacora_Detalle(Login, Sesion, Date.Now, "Agregó Al Catálogo de Personal el ID " & TxtIdEmpleado.Text)
                ' CLng needs digits in TxtIdEmpleado, which ValidaDatos checks is numeric.
                ' MaxLength 4 keeps the id at 9999 or below.
                QueryInsert = Inserta_CatalogoEmpleado(CLng(TxtIdEmpleado.Text), TxtRFC.Text, TxtNombre.Text, TxtApePat.Text, TxtApeMat.Text, TxtPuesto.Text, CStr(CmbAreas.SelectedValue), CBool(Titular))
                ' An empty third argument means no extra query goes with the insert. On success
                ' the fields are cleared before the list is reloaded, and that clear disables
                ' Grabar, so the next record needs Agregar again.
                If GuardarCatalogo(QueryInsert, Bitacora, "") Then
                    MessageBox.Show("Empleado Registrado Correctamente", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    LimpiarDatosPersonal()
                    LlenarListaPersonal(ListaPersonal)
                    TxtIdEmpleado.Focus()
                Else
                    MessageBox.Show("No se pudo Guardar el Registro del Empleado", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            Case "Taller"
                Bitacora = Bitacora_Detalle(Login, Sesion, Date.Now, "Agregó Al Catálogo de Taller la Clave " & TxtCveTaller.Text)
                ' CInt converts the workshop key text. ValidaDatos only checks that this box is
                ' not empty.
                QueryInsert = Inserta_CatalogoTaller(CInt(TxtCveTaller.Text), TxtDireccion.Text, TxtTelefono.Text, TxtTitularTaller.Text, TxtNombreTaller.Text, TxtRfcTaller.Text)
                If GuardarCatalogo(QueryInsert, Bitacora, "") Then
                    MessageBox.Show("Datos del Taller Registrado Correctamente", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    LimpiarDatosTaller()
                    LlenarListaTaller(ListaTaller)
                    TxtCveTaller.Focus()
                Else
                    MessageBox.Show("No se pudo Guardar el Registro del Taller", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Updates the record loaded by Modificar. The key box is disabled during editing, so the id
    ''' read here is the one taken from the list row. For Personal, a change of area adds a vehicles
    ''' query that goes to GuardarCatalogo together with the employee update.
    ''' </summary>
    Private Sub Actualizar(ByVal Catalogo As String)

        Dim Bitacora, QueryUpdate As String
        Dim Titular As String
        Dim QueryVehiculos As String
        Dim AreaFinal As String

        Select Case Catalogo
            Case "Personal"
                If ChkTitular.Checked = True Then
                    Titular = "1"
                Else
                    Titular = "0"
                End If
                ' Example: a row loaded with area "A" sets AreaInicial to "A". If the user then
                ' picks "B", AreaFinal is "B", the values differ, and Update_Vehiculos is built
                ' with the employee id and "B". If the area is left alone, no vehicles query is
                ' built.
                AreaFinal = CStr(CmbAreas.SelectedValue)
                If Not (AreaInicial = AreaFinal) Then
                    ' When the area did not change, this line does not run and QueryVehiculos
                    ' keeps its default value, Nothing, which is what GuardarCatalogo receives.
                    QueryVehiculos = Update_Vehiculos(CLng(TxtIdEmpleado.Text), CStr(CmbAreas.SelectedValue))
                End If
                Bitacora = Bitacora_Detalle(Login, Sesion, Date.Now, "Actualizó los datos del Empleado " & TxtIdEmpleado.Text)
                ' Unlike the insert, which gets CBool of the flag, the update receives the "1" or
                ' "0" string itself.
                QueryUpdate = Update_CatalogoEmpleado(CLng(TxtIdEmpleado.Text), TxtRFC.Text, TxtNombre.Text, TxtApePat.Text, TxtApeMat.Text, TxtPuesto.Text, CStr(CmbAreas.SelectedValue), Titular)
                ' The employee update and the optional vehicles query go in one GuardarCatalogo
                ' call, along with the log text.
                If GuardarCatalogo(QueryUpdate, Bitacora, QueryVehiculos) Then
                    MessageBox.Show("Los Datos del Empleado se Actualizaron Correctamente", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    LlenarListaPersonal(ListaPersonal)
                    LimpiarDatosPersonal()
                Else
                    MessageBox.Show("No se pudo Actualizar el Registro del Empleado", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Case "Taller"
                Bitacora = Bitacora_Detalle(Login, Sesion, Date.Now, "Actualizó los datos del Taller " & TxtCveTaller.Text)
                QueryUpdate = Update_CatalogoTaller(CInt(TxtCveTaller.Text), TxtDireccion.Text, TxtTelefono.Text, TxtTitularTaller.Text, TxtNombreTaller.Text, TxtRfcTaller.Text)
                If GuardarCatalogo(QueryUpdate, Bitacora, "") Then
                    MessageBox.Show("Los Datos del Taller se Actualizaron Correctamente", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    LlenarListaTaller(ListaTaller)
                    LimpiarDatosTaller()
                Else
                    MessageBox.Show("No se pudo Actualizar el Registro del Taller", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Case "Titular"
                Bitacora = Bitacora_Detalle(Login, Sesion, Date.Now, "Actualizó los datos de los Titulares " & TxtIdTitular.Text)
                ' CInt converts the ID box, which ValidaDatos only checks for being non-empty.
                ' Both Profesion boxes are sent as they are, even when empty.
                QueryUpdate = Update_CatalogoTitular(CInt(TxtIdTitular.Text), TxtProfesionTitular.Text, TxtAppTitular.Text, TxtApmTitular.Text, TxtNombreTitular.Text, TxtProfesionUaa.Text, TxtAppUaa.Text, TxtApmUaa.Text, TxtNombreUaa.Text)
                If GuardarCatalogo(QueryUpdate, Bitacora, "") Then
                    MessageBox.Show("Los Datos de los Titulares se Actualizaron Correctamente", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    LlenarListaTitular(ListaTitular)
                    LimpiarDatosTitular()
                Else
                    MessageBox.Show("No se pudo Actualizar el Registro de los Titulares", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Ends a Personal edit session. It re-enables the key box that LlenarDatosPersonal locked and
    ''' empties every field.
    ''' </summary>
    Private Sub LimpiarDatosPersonal()
        TxtIdEmpleado.Enabled = True
        TxtIdEmpleado.Text = ""
        TxtRFC.Text = ""
        TxtNombre.Text = ""
        TxtApePat.Text = ""
        TxtApeMat.Text = ""
        TxtPuesto.Text = ""
        ' An index of -1 leaves the combo with no selection, so CmbAreas.Text is empty and
        ' ValidaDatos will ask for an area.
        CmbAreas.SelectedIndex = -1
        ChkTitular.Checked = False
        ' With Grabar and Cancelar disabled, nothing can be saved until Agregar or Modificar
        ' enables them again.
        BtnGrabar.Enabled = False
        BtnCancelar.Enabled = False
    End Sub
    ''' <summary>
    ''' This is the Taller counterpart. It unlocks the workshop key, empties the six fields and
    ''' disables Grabar and Cancelar.
    ''' </summary>
    Private Sub LimpiarDatosTaller()
        TxtCveTaller.Enabled = True
        TxtCveTaller.Text = ""
        TxtTelefono.Text = ""
        TxtNombreTaller.Text = ""
        TxtTitularTaller.Text = ""
        TxtRfcTaller.Text = ""
        TxtDireccion.Text = ""
        BtnGrabar.Enabled = False
        BtnCancelar.Enabled = False
    End Sub
    ''' <summary>
    ''' This is the Titular counterpart. It unlocks the ID, empties all nine boxes and disables
    ''' Grabar and Cancelar.
    ''' </summary>
    Private Sub LimpiarDatosTitular()
        TxtIdTitular.Text = ""
        TxtIdTitular.Enabled = True
        TxtProfesionTitular.Text = ""
        TxtNombreTitular.Text = ""
        TxtAppTitular.Text = ""
        TxtApmTitular.Text = ""
        TxtProfesionUaa.Text = ""
        TxtNombreUaa.Text = ""
        TxtAppUaa.Text = ""
        TxtApmUaa.Text = ""
        BtnGrabar.Enabled = False
        BtnCancelar.Enabled = False
    End Sub
    ''' <summary>
    ''' Starts an insert session on tabs 0 and 1. The fields are not cleared here, so values left by
    ''' an earlier Modificar stay in the boxes. If the key box was locked, it stays disabled and
    ''' cannot take focus.
    ''' </summary>
    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        Select Case TabCatalogo.SelectedIndex
            Case 0
                TxtIdEmpleado.Focus()
                BtnGrabar.Enabled = True
                BtnCancelar.Enabled = True
                Agregando = True
            Case 1
                TxtCveTaller.Focus()
                BtnGrabar.Enabled = True
                BtnCancelar.Enabled = True
                Agregando = True
            Case 2
                ' Agregando is not changed and Grabar is not enabled, so the Titular tab can only
                ' be edited through Modificar.
                MsgBox("No es posible agregar más registros en este Catálogo", MsgBoxStyle.Exclamation, "Aviso del Sistema")
        End Select
    End Sub
    ''' <summary>
    ''' Clears only the current tab's fields. That also disables Grabar and Cancelar, ending
    ''' whatever session was open.
    ''' </summary>
    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        Select Case TabCatalogo.SelectedIndex
            Case 0
                LimpiarDatosPersonal()
            Case 1
                LimpiarDatosTaller()
            Case 2
                LimpiarDatosTitular()
        End Select
    End Sub
    ''' <summary>
    ''' The Taller Enter chain runs Cve, Telefono, NombreTaller, TitularTaller, RfcTaller, Direccion
    ''' and then Grabar, which is not the column order of the list.
    ''' </summary>
    Private Sub TxtCveTaller_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCveTaller.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtTelefono.Focus()
        End If
    End Sub
    Private Sub TxtTelefono_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTelefono.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtNombreTaller.Focus()
        End If
    End Sub
    Private Sub TxtNombreTaller_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNombreTaller.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtTitularTaller.Focus()
        End If
    End Sub
    Private Sub TxtTitularTaller_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTitularTaller.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtRfcTaller.Focus()
        End If
    End Sub
    Private Sub TxtRfcTaller_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtRfcTaller.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtDireccion.Focus()
        End If
    End Sub
    Private Sub TxtDireccion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDireccion.KeyPress
        If e.KeyChar = Chr(13) Then
            BtnGrabar.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Shows only the current tab's list, reloads it through the matching LlenarLista helper on
    ''' every switch, and clears that tab's fields. Because the clear disables Grabar, an edit
    ''' session never carries over to another tab. Indexes other than 0 to 2 change nothing.
    ''' </summary>
    Private Sub TabCatalogo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabCatalogo.SelectedIndexChanged

        If TabCatalogo.SelectedIndex = 0 Then
            ListaPersonal.Visible = True
            ListaTaller.Visible = False
            ListaTitular.Visible = False
            LlenarListaPersonal(ListaPersonal)
            LblCatalogo.Text = "Catálogo: Personal"
            LimpiarDatosPersonal()
        ElseIf TabCatalogo.SelectedIndex = 1 Then
            ListaPersonal.Visible = False
            ListaTaller.Visible = True
            ListaTitular.Visible = False
            LlenarListaTaller(ListaTaller)
            LblCatalogo.Text = "Catálogo: Talleres"
            LimpiarDatosTaller()
        ElseIf TabCatalogo.SelectedIndex = 2 Then
            ListaPersonal.Visible = False
            ListaTaller.Visible = False
            ListaTitular.Visible = True
            LlenarListaTitular(ListaTitular)
            LblCatalogo.Text = "Catálogo: Titulares"
            LimpiarDatosTitular()
        End If

    End Sub
    ''' <summary>
    ''' Pressing Delete with a row selected asks for confirmation and removes the employee. Only the
    ''' first selected row is used.
    ''' </summary>
    Private Sub ListaPersonal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListaPersonal.KeyDown

        If e.KeyCode = Keys.Delete Then

            If ListaPersonal.SelectedItems.Count > 0 Then
                Dim Bitacora As Object
                Dim Nombre As String
                ' Columns 1 to 3 are the name and both surnames, the same mapping
                ' LlenarDatosPersonal uses. The joined name appears in both the prompt and the log
                ' text.
                Nombre = ListaPersonal.SelectedItems(0).SubItems(1).Text & " " & ListaPersonal.SelectedItems(0).SubItems(2).Text & " " & ListaPersonal.SelectedItems(0).SubItems(3).Text
                ' Button1 is Yes, so pressing Enter on the prompt confirms the deletion.
                If MessageBox.Show("¿Eliminar El Empleado " & Nombre & "?", "!Confirme¡", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    Bitacora = Bitacora_Detalle(Login, Sesion, Date.Now, "Eliminó del Catálogo de Empleado a : " & Nombre)
                    ' The first column holds the employee key, and it is passed as text together
                    ' with the log string.
                    If EliminarEmpleado(ListaPersonal.SelectedItems(0).Text, CStr(Bitacora)) Then
                        MessageBox.Show("El Empleado se ha Eliminado Correctamente", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' On success the row is removed from the list directly instead of
                        ' reloading the list. A failure leaves the row in place.
                        ListaPersonal.SelectedItems(0).Remove()
                    Else
                        MessageBox.Show("No se pudo Eliminar el Empleado", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Works like the Personal delete but for workshops. The key in the first column is read as an
    ''' Integer for the prompt and log text, while EliminarTaller receives the column text itself.
    ''' </summary>
    Private Sub ListaTaller_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListaTaller.KeyDown

        If e.KeyCode = Keys.Delete Then
            If ListaTaller.SelectedItems.Count > 0 Then
                Dim Cve As Integer
                ' CInt needs the first column to hold a numeric key.
                Cve = CInt(ListaTaller.SelectedItems(0).Text)
                If MessageBox.Show("¿Eliminar El Taller con Clave " & CStr(Cve) & "?", "!Confirme¡", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    Dim Bitacora As Object
                    Bitacora = Bitacora_Detalle(Login, Sesion, Date.Now, "Eliminó del Catálogo de Taller: " & CStr(Cve))
                    ' On success only the selected row is removed from the list.
                    If EliminarTaller(ListaTaller.SelectedItems(0).Text, CStr(Bitacora)) Then
                        MessageBox.Show("El Taller se eliminó del Catálogo Correctamente", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ListaTaller.SelectedItems(0).Remove()
                    Else
                        MessageBox.Show("No se pudo Eliminar el Taller", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Loads the selected row into the fields of the current tab. An empty list does nothing
    ''' without a message, while a list with items but no selection shows the "select a record"
    ''' message from the LlenarDatos routine.
    ''' </summary>
    Private Sub BtnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModificar.Click
        Select Case TabCatalogo.SelectedIndex
            Case 0
                If ListaPersonal.Items.Count > 0 Then
                    LlenarDatosPersonal()
                End If
            Case 1
                If ListaTaller.Items.Count > 0 Then
                    LlenarDatosTaller()
                End If
            Case 2
                If ListaTitular.Items.Count > 0 Then
                    LlenarDatosTitular()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Copies the selected row into the Personal fields and switches to update mode. Column order:
    ''' 0 id, 1 nombre, 2 paterno, 3 materno, 4 RFC, 5 area value, 6 puesto, 7 titular flag.
    ''' </summary>
    Private Sub LlenarDatosPersonal()
        If ListaPersonal.SelectedItems.Count > 0 Then
            TxtIdEmpleado.Text = ListaPersonal.SelectedItems(0).Text
            TxtNombre.Text = ListaPersonal.SelectedItems(0).SubItems(1).Text
            TxtApePat.Text = ListaPersonal.SelectedItems(0).SubItems(2).Text
            TxtApeMat.Text = ListaPersonal.SelectedItems(0).SubItems(3).Text
            TxtRFC.Text = ListaPersonal.SelectedItems(0).SubItems(4).Text
            ' SelectedValue is set before AreaInicial is read, so AreaInicial holds what the combo
            ' actually accepted rather than the raw column text.
            CmbAreas.SelectedValue = ListaPersonal.SelectedItems(0).SubItems(5).Text
            AreaInicial = CStr(CmbAreas.SelectedValue)
            TxtPuesto.Text = ListaPersonal.SelectedItems(0).SubItems(6).Text
            ' CBool accepts "True"/"False" or numeric text, so a stored "1" checks the box and "0"
            ' clears it.
            If CBool(ListaPersonal.SelectedItems(0).SubItems(7).Text) Then
                ChkTitular.Checked = True
            Else
                ChkTitular.Checked = False
            End If
            BtnGrabar.Enabled = True
            Agregando = False
            BtnCancelar.Enabled = True
            ' Locking the key means the id that Actualizar sends is the one loaded from the list.
            ' LimpiarDatosPersonal unlocks it again.
            TxtIdEmpleado.Enabled = False
            TxtRFC.Focus()
        Else
            MsgBox("Seleccione el Registro del Empleado a Modificar", MsgBoxStyle.Exclamation, "Aviso del Sistema")
        End If
    End Sub
    ''' <summary>
    ''' Taller column order: 0 clave, 1 nombre, 2 dirección, 3 teléfono, 4 titular, 5 RFC. The key
    ''' box is locked for the edit and focus goes to Telefono.
    ''' </summary>
    Private Sub LlenarDatosTaller()
        If ListaTaller.SelectedItems.Count > 0 Then
            TxtCveTaller.Text = ListaTaller.SelectedItems(0).Text
            TxtNombreTaller.Text = ListaTaller.SelectedItems(0).SubItems(1).Text
            TxtDireccion.Text = ListaTaller.SelectedItems(0).SubItems(2).Text
            TxtTelefono.Text = ListaTaller.SelectedItems(0).SubItems(3).Text
            TxtTitularTaller.Text = ListaTaller.SelectedItems(0).SubItems(4).Text
            TxtRfcTaller.Text = ListaTaller.SelectedItems(0).SubItems(5).Text
            BtnGrabar.Enabled = True
            Agregando = False
            BtnCancelar.Enabled = True
            TxtCveTaller.Enabled = False
            TxtTelefono.Focus()
        Else
            MsgBox("Seleccione el Registro del Taller a Modificar", MsgBoxStyle.Exclamation, "Aviso del Sistema")
        End If
    End Sub
    ''' <summary>
    ''' Titular column order: 0 id, 1 profesión, 2 paterno, 3 materno, 4 nombre, then the same four
    ''' for the Uaa person in columns 5 to 8. The key box is locked and the edit starts at
    ''' ProfesionTitular.
    ''' </summary>
    Private Sub LlenarDatosTitular()
        If ListaTitular.SelectedItems.Count > 0 Then
            TxtIdTitular.Text = ListaTitular.SelectedItems(0).Text
            TxtProfesionTitular.Text = ListaTitular.SelectedItems(0).SubItems(1).Text
            TxtAppTitular.Text = ListaTitular.SelectedItems(0).SubItems(2).Text
            TxtApmTitular.Text = ListaTitular.SelectedItems(0).SubItems(3).Text
            TxtNombreTitular.Text = ListaTitular.SelectedItems(0).SubItems(4).Text
            TxtProfesionUaa.Text = ListaTitular.SelectedItems(0).SubItems(5).Text
            TxtAppUaa.Text = ListaTitular.SelectedItems(0).SubItems(6).Text
            TxtApmUaa.Text = ListaTitular.SelectedItems(0).SubItems(7).Text
            TxtNombreUaa.Text = ListaTitular.SelectedItems(0).SubItems(8).Text
            BtnGrabar.Enabled = True
            Agregando = False
            BtnCancelar.Enabled = True
            TxtIdTitular.Enabled = False
            TxtProfesionTitular.Focus()
        Else
            MsgBox("Seleccione el Registro de los Titulares a Modificar", MsgBoxStyle.Exclamation, "Aviso del Sistema")
        End If
    End Sub
    ''' <summary>
    ''' The Titular Enter chain runs Id, ProfesionTitular, NombreTitular, AppTitular, ApmTitular,
    ''' ProfesionUaa, NombreUaa, AppUaa, ApmUaa and then Grabar.
    ''' </summary>
    Private Sub TxtIdTitular_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtIdTitular.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtProfesionTitular.Focus()
        End If
    End Sub
    Private Sub TxtProfesionTitular_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtProfesionTitular.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtNombreTitular.Focus()
        End If
    End Sub
    Private Sub TxtNombreTitular_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNombreTitular.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtAppTitular.Focus()
        End If
    End Sub
    Private Sub TxtAppTitular_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAppTitular.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtApmTitular.Focus()
        End If
    End Sub
    Private Sub TxtApmTitular_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtApmTitular.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtProfesionUaa.Focus()
        End If
    End Sub
    Private Sub TxtProfesionUaa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtProfesionUaa.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtNombreUaa.Focus()
        End If
    End Sub
    Private Sub TxtNombreUaa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNombreUaa.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtAppUaa.Focus()
        End If
    End Sub
    Private Sub TxtAppUaa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAppUaa.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtApmUaa.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Last step of the Titular chain. Focus reaches Grabar only while an update session has it
    ''' enabled.
    ''' </summary>
    Private Sub TxtApmUaa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtApmUaa.KeyPress
        If e.KeyChar = Chr(13) Then
            BtnGrabar.Focus()
        End If
    End Sub
    Private Sub BtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Tab 0 prints report 18 and tab 1 prints report 19, both with empty extra arguments. The
    ''' Titular tab matches neither branch, so it prints nothing.
    ''' </summary>
    Private Sub BtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimir.Click

        If TabCatalogo.SelectedIndex = 0 Then
            ImprimeReporte(18, "", "")
        ElseIf TabCatalogo.SelectedIndex = 1 Then
            ImprimeReporte(19, "", "")
        End If

    End Sub
End Class
