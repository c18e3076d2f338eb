Option Strict Off
Option Explicit On
''' <summary>
''' One form serves both creating and editing cédulas. The caller sets pnOperacion and ClaseCedula
''' before showing it. In edit mode the number, dependency and year are never sent to the database
''' again.
''' </summary>
Public Class FrmCrearCedulas
    ''' <summary>
    ''' CmdAceptar_Click treats every value other than 1 as an edit, while the Load handler tests
    ''' for 2 only.
    ''' </summary>
    Public pnOperacion As Byte   '1:Creación de la Cedula,2:Edición de la Cedula
    ''' <summary>
    ''' The default value is the null character, which matches none of the cases in
    ''' CmdAceptar_Click. It must be set from outside, or by clicking a class or type radio button,
    ''' before saving.
    ''' </summary>
    Public ClaseCedula As Char

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               FrmCrearCedulas_Load
    '*  FUNCION:
    '*               Enfocar la descripción al editar una cédula
    '*  PARAMETROS:
    '*               sender  - Propia interfaz
    '*               e       - Evento Load
    '*  VALORES DE RETORNO:
    '*               NINGUNO
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub FrmCrearCedulas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles MyBase.Load


        ' In edit mode the modify statements only take date, description, responsible data and the
        ' baja or receiving fields, so the cursor starts on the description.
        If pnOperacion = 2 Then TxtDescripcion.Focus()
    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               CmdAceptar_Click
    '*  FUNCION:
    '*               Acción a realizar al presionar el botón Aceptar
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento Click
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles CmdAceptar.Click
        Dim instruccion As String
        Dim instruccionBita As String
        Dim instruccionInicial As String
        Dim TipoCedula As Char
        If ValidarDatos() Then

            ' This stays empty in every path except creating an Alta cédula whose number is 1.
            ' Edits always pass it empty.
            instruccionInicial = ""
            ' Each branch builds the log entry and the data statement as strings only. Nothing is
            ' written until Grabar_Cedula runs below.
            Select Case ClaseCedula
                Case "A"
                    If pnOperacion = 1 Then
                        If RbDependencia.Checked Then
                            TipoCedula = "D"
                            instruccionBita = Bitacora_Detalle(Login, Sesion, Date.Now, "Creó la Cédula:" & LblNoCedula.Text & " Clase:Alta, Tipo:Dependencia")
                            ' With Option Strict Off the text is compared to 1 as a number. The
                            ' first cédula of a year for this dependency and type starts its
                            ' annual counter in the same save.
                            If TxtNoCedula.Text = 1 Then
                                ' The counter key must use the same prefix as LblNoCedula:
                                ' dependency, year and "1" for Dependencia. Example: "00012" and
                                ' "2008" give "0001220081".
                                instruccionInicial = IniciaContadorAnual(TxtDependencia.Text & CmbEjercicio.Text & "1", 1, "No. Economico Tipo Dependencia")
                            End If
                            ' Dependencia cédulas pass "D" in this argument, while every other
                            ' creation passes "S".
                            instruccion = Inserta_CedulaAlta(LblNoCedula.Text, TxtDependencia.Text, Val(CmbEjercicio.Text), _
                                Val(TxtNoCedula.Text), DtFecha.Value, "D", TxtDescripcion.Text, TipoCedula, TxtNombreR.Text, _
                                TxtPuestoR.Text, TxtNombreE.Text, TxtPuestoE.Text)
                        Else
                            TipoCedula = "P"
                            instruccionBita = Bitacora_Detalle(Login, Sesion, Date.Now, "Creó la Cédula:" & LblNoCedula.Text & " Clase:Alta, Tipo:Patrimonio")
                            If TxtNoCedula.Text = 1 Then
                                ' Patrimonio uses "0" as the type digit here, which matches the
                                ' "0" that CmbEjercicio_SelectedValueChanged puts into
                                ' LblNoCedula.
                                instruccionInicial = IniciaContadorAnual(TxtDependencia.Text & CmbEjercicio.Text & "0", 1, "No. Economico Tipo Patrimonio")
                            End If
                            instruccion = Inserta_CedulaAlta(LblNoCedula.Text, TxtDependencia.Text, Val(CmbEjercicio.Text), _
                                Val(TxtNoCedula.Text), DtFecha.Value, "S", TxtDescripcion.Text, TipoCedula, TxtNombreR.Text, _
                                TxtPuestoR.Text, TxtNombreE.Text, TxtPuestoE.Text)
                        End If
                    Else
                        ' In edit mode the type is used only in the log text. Modifica_CedulaAlta
                        ' does not receive the type, so an edit cannot change it.
                        Dim tipo As String
                        If RbDependencia.Checked Then
                            tipo = "Dependencia"
                        Else
                            tipo = "Patrimonio"
                        End If
                        instruccionBita = Bitacora_Detalle(Login, Sesion, Date.Now, "Modifico la Cédula:" & LblNoCedula.Text & " Clase:Alta, Tipo:" & tipo)
                        ' The cédula is identified by the full number in LblNoCedula, so that
                        ' label must still hold the loaded number.
                        instruccion = Modifica_CedulaAlta(LblNoCedula.Text, DtFecha.Value, TxtDescripcion.Text, TxtNombreR.Text, _
                            TxtPuestoR.Text, TxtNombreE.Text, TxtPuestoE.Text)

                    End If
                Case "B"
                    If pnOperacion = 1 Then
                        ' TipoCedula is assigned only in the create branches, and it is read only
                        ' after a successful create.
                        TipoCedula = "P"
                        instruccionBita = Bitacora_Detalle(Login, Sesion, Date.Now, "Creó la Cédula:" & LblNoCedula.Text & " Clase:Baja, Tipo:Patrimonio")
                        instruccion = Inserta_CedulaBaja(LblNoCedula.Text, TxtDependencia.Text, Val(CmbEjercicio.Text), _
                            Val(TxtNoCedula.Text), DtFecha.Value, "S", TxtDescripcion.Text, TipoCedula, TxtNombreR.Text, _
                            TxtPuestoR.Text, TxtNombreE.Text, TxtPuestoE.Text, CmbTipoBaja.SelectedValue, _
                            ChkIngresaAlmacenes.Checked)
                    Else
                        instruccionBita = Bitacora_Detalle(Login, Sesion, Date.Now, "Modifico la Cédula:" & LblNoCedula.Text & " Clase:Baja, Tipo:Patrimonio")
                        instruccion = Modifica_CedulaBaja(LblNoCedula.Text, DtFecha.Value, TxtDescripcion.Text, TxtNombreR.Text, _
                            TxtPuestoR.Text, TxtNombreE.Text, TxtPuestoE.Text, CmbTipoBaja.SelectedValue, _
                            ChkIngresaAlmacenes.Checked)
                    End If
                Case "T"
                    If pnOperacion = 1 Then
                        instruccionBita = Bitacora_Detalle(Login, Sesion, Date.Now, "Creó la Cédula:" & LblNoCedula.Text & " Clase:Transferencia")
                        ' The receiving dependency is whatever CmbDepReceptora.SelectedValue
                        ' holds. After Inicializa_Campos sets its index to -1, nothing is selected
                        ' until the user picks one.
                        instruccion = Inserta_CedulaTransferencia(LblNoCedula.Text, TxtDependencia.Text, Val(CmbEjercicio.Text), _
                            Val(TxtNoCedula.Text), DtFecha.Value, "S", TxtDescripcion.Text, "P", CmbDepReceptora.SelectedValue, _
                            TxtNombreR.Text, TxtPuestoR.Text, TxtNombreE.Text, TxtPuestoE.Text)
                    Else
                        instruccionBita = Bitacora_Detalle(Login, Sesion, Date.Now, "Modifico la Cédula:" & LblNoCedula.Text & " Clase:Transferencia, Tipo:Patrimonio")
                        instruccion = Modifica_CedulaTransferencia(LblNoCedula.Text, DtFecha.Value, TxtDescripcion.Text, _
                            CmbDepReceptora.SelectedValue, TxtNombreR.Text, TxtPuestoR.Text, TxtNombreE.Text, TxtPuestoE.Text)
                    End If
            End Select
            ' Both branches send the same three statements to Grabar_Cedula. They differ only in
            ' the messages and in what happens after success.
            If pnOperacion = 1 Then
                If Grabar_Cedula(instruccion, instruccionBita, instruccionInicial) Then

                    MessageBox.Show("Cédula Generada y Guardada Correctamente", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' Inicializa_Alta, Inicializa_Baja and Inicializa_Transferencia run before
                    ' Me.Close, while the number label and the date are still readable from this
                    ' form.
                    Select Case ClaseCedula
                        Case "A"
                            ' Only Alta passes the type, because Baja and Transferencia are always
                            ' Patrimonio.
                            Inicializa_Alta(NombreDep, LblNoCedula.Text, DtFecha.Value, TipoCedula)
                            Me.Close()
                        Case "B"
                            Inicializa_Baja(NombreDep, LblNoCedula.Text, DtFecha.Value)
                            Me.Close()
                        Case "T"
                            Inicializa_Transferencia(NombreDep, LblNoCedula.Text, DtFecha.Value)
                            Me.Close()
                    End Select

                Else
                    ' The result of the OK/Cancel box is not read. Either button leaves the form
                    ' open with the entered data, so the save can be tried again.
                    MessageBox.Show("No se pudo crear la Cédula", "Proceso Incompleto", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
                    Exit Sub

                End If
            Else
                If Grabar_Cedula(instruccion, instruccionBita, instruccionInicial) Then

                    MessageBox.Show("Cédula Actualizada y Guardada Correctamente", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()

                Else
                    MessageBox.Show("No se pudo actualizar la Cédula", "Proceso Incompleto", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
                    Exit Sub

                End If
            End If

        End If

    End Sub


    '****************************************************************************************************
    '*  NOMBRE:
    '*               DtFecha_LostFocus
    '*  FUNCION:
    '*               Acción al cambio de fecha
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento LostFocus
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub DtFecha_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles DtFecha.LostFocus

        ' Any loss of focus, whether by Tab or by clicking another control, sends the cursor to
        ' the description.
        TxtDescripcion.Focus()
    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               CmdSalir_Click
    '*  FUNCION:
    '*               Acción a realizar al presionar el botón Salir
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento Click
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub CmdSalir_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles CmdSalir.Click

        Me.Close()
    End Sub


    '****************************************************************************************************
    '*  NOMBRE:
    '*               CmbEjercicio_SelectedValueChanged
    '*  FUNCION:
    '*               Acción al seleccionar año de ejercicio
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento SelectedValueChanged
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               11/03/2007
    '****************************************************************************************************
    Private Sub CmbEjercicio_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
       Handles CmbEjercicio.SelectedValueChanged
        Dim tipo As Char
        ' Only in create mode. In edit mode changing the year does not renumber the loaded cédula.
        If pnOperacion = 1 Then
            ' The type digit is "1" only for Alta with Dependencia. Alta Patrimonio, Baja and
            ' Transferencia all use "0".
            tipo = "0"
            If RbAlta.Checked Then
                If RbDependencia.Checked Then
                    TxtNoCedula.Text = ObtenerNoCedula(CmbEjercicio.Text, "A", "D")
                    tipo = "1"
                Else
                    TxtNoCedula.Text = ObtenerNoCedula(CmbEjercicio.Text, "A", "P")
                End If
            ElseIf RbBaja.Checked Then
                TxtNoCedula.Text = ObtenerNoCedula(CmbEjercicio.Text, "B", "P")
            ElseIf RbTransferencia.Checked Then
                TxtNoCedula.Text = ObtenerNoCedula(CmbEjercicio.Text, "T", "P")
            End If
            ' The full number is dependency, year, type digit and consecutive. Example: "00012",
            ' "2008", "1" and "7" give "00012200817".
            LblNoCedula.Text = TxtDependencia.Text & CmbEjercicio.Text & tipo & TxtNoCedula.Text
        End If

    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               RbAlta_Click
    '*  FUNCION:
    '*               Acción a realizar al presionar el radiobutton Alta
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento Click
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub RbAlta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles RbAlta.Click

        ' Setting Checked in code raises CheckedChanged, not Click. RbPatrimonio_Click does not
        ' run again here.
        RbPatrimonio.Checked = True
        RbDependencia.Enabled = True
        ' The baja type group is shown only for the Baja class.
        GpoTipoBaja.Visible = False
        ClaseCedula = "A"
        ' This clears the number, so ValidarDatos rejects saving until a year change produces a
        ' new one.
        Inicializa_Campos()
    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               RbBaja_Click
    '*  FUNCION:
    '*               Acción a realizar al presionar el radiobutton Baja
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento Click
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub RbBaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles RbBaja.Click

        RbPatrimonio.Checked = True
        ' Baja and Transferencia are always Patrimonio, so the Dependencia option is disabled for
        ' them.
        RbDependencia.Enabled = False
        GpoTipoBaja.Visible = True
        ClaseCedula = "B"
        Inicializa_Campos()
    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               RbTransferencia_Click
    '*  FUNCION:
    '*               Acción a realizar al presionar el radiobutton Transferencia
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento Click
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub RbTransferencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles RbTransferencia.Click

        RbPatrimonio.Checked = True
        RbDependencia.Enabled = False
        GpoTipoBaja.Visible = False
        ClaseCedula = "T"
        Inicializa_Campos()
        ' Inicializa_Campos hides the receiving-dependency controls for every class but
        ' Transferencia, so they are shown only from here, after it has run.
        LblDepReceptora.Visible = True
        CmbDepReceptora.Visible = True
    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               ValidarDatos
    '*  FUNCION:
    '*               Validar los datos ingresados por el usuario
    '*  PARAMETROS:
    '*               ninguno
    '*  VALORES DE RETORNO:
    '*                 True, si es Valido el Dato
    '*                 False, si no es Valido el Dato
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Function ValidarDatos() As Boolean
        ' An empty label means no year selection has produced a number since the last reset of the
        ' fields.
        If LblNoCedula.Text = "" Then
            MessageBox.Show("Seleccione la Clase de Cédula", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        If CmbEjercicio.Text = "" Then
            MessageBox.Show("Seleccione el Año de Ejercicio", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Return False
        End If
        If TxtDescripcion.Text = "" Then
            MessageBox.Show("Escriba la Descripción de la Cédula", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Return False
        End If


        ' Blank responsible fields are stored as "-". This writes "-" back into the text boxes
        ' even if the save later fails.
        If TxtNombreR.Text = "" Then
            TxtNombreR.Text = "-"
        End If

        If TxtPuestoR.Text = "" Then
            TxtPuestoR.Text = "-"
        End If

        If TxtNombreE.Text = "" Then
            TxtNombreE.Text = "-"
        End If
        If TxtPuestoE.Text = "" Then
            TxtPuestoE.Text = "-"
        End If

        Return True
    End Function

    '****************************************************************************************************
    '*  NOMBRE:
    '*               Inicializa_Campos
    '*  FUNCION:
    '*               Inicializar los campos de la cédula
    '*  PARAMETROS:
    '*               ninguno
    '*  VALORES DE RETORNO:
    '*               ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*              ninguno
    '****************************************************************************************************
    Private Sub Inicializa_Campos()
        LblNoCedula.Text = ""
        TxtNoCedula.Text = ""
        TxtDescripcion.Text = ""
        ' Selecting the first year raises CmbEjercicio_SelectedValueChanged only when the index
        ' actually changes. That handler is the only place that recalculates the number.
        CmbEjercicio.SelectedIndex = 0
        If RbTransferencia.Checked Then
            ' For Transferencia the receiving dependency must be chosen again after every reset.
            CmbDepReceptora.SelectedIndex = -1
        Else
            LblDepReceptora.Visible = False
            CmbDepReceptora.Visible = False
        End If


    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               RbDependencia_Click
    '*  FUNCION:
    '*               Acción a realizar al presionar el radiobutton Dependencia
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento Click
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub RbDependencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles RbDependencia.Click

        ' RbDependencia is enabled only after RbAlta is clicked, so a click here always means an
        ' Alta cédula.
        ClaseCedula = "A"
        Inicializa_Campos()
    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               RbPatrimonio_Click
    '*  FUNCION:
    '*               Acción a realizar al presionar el radiobutton Patrimonio
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento Click
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub RbPatrimonio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles RbPatrimonio.Click

        ' Patrimonio also serves Baja and Transferencia, so the class follows the class radio.
        If RbBaja.Checked Then
            ClaseCedula = "B"
        ElseIf RbTransferencia.Checked Then
            ClaseCedula = "T"
        Else
            ClaseCedula = "A"
        End If
        Inicializa_Campos()
    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               CmbTipoBaja_SelectionChangeCommitted
    '*  FUNCION:
    '*               Acción a realizar al seleccionar un valor del combo
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento SelectionChangeCommitted
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub CmbTipoBaja_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) _
       Handles CmbTipoBaja.SelectionChangeCommitted

        ' SelectionChangeCommitted fires only when the user picks a value, not when the selection
        ' is set in code. Types "T" and "I" check the warehouse box, and any other type clears it.
        ' The user can still change the box afterwards.
        Select Case CmbTipoBaja.SelectedValue
            Case "T", "I"
                ChkIngresaAlmacenes.Checked = True
            Case Else
                ChkIngresaAlmacenes.Checked = False
        End Select

    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               TxtDescripcion_KeyPress
    '*  FUNCION:
    '*               Acción a realizar al presionar la tecla enter
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento KeyPress
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub TxtDescripcion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescripcion.KeyPress
        ' Enter moves through the fields in order: description, responsible name, responsible
        ' post, preparer name, preparer post.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            TxtNombreR.Focus()
        End If

    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               TxtNombreR_KeyPress
    '*  FUNCION:
    '*               Acción a realizar al presionar la tecla enter
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento KeyPress
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub TxtNombreR_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNombreR.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            TxtPuestoR.Focus()
        End If
    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               TxtPuestoR_KeyPress
    '*  FUNCION:
    '*               Acción a realizar al presionar la tecla enter
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento KeyPress
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub TxtPuestoR_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPuestoR.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            TxtNombreE.Focus()
        End If
    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               TxtNombreE_KeyPress
    '*  FUNCION:
    '*               Acción a realizar al presionar la tecla enter
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento KeyPress
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub TxtNombreE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNombreE.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            TxtPuestoE.Focus()
        End If
    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               TxtPuestoE_KeyPress
    '*  FUNCION:
    '*               Acción a realizar al presionar la tecla enter
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento KeyPress
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub TxtPuestoE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPuestoE.KeyPress
        ' From the last responsible field, Enter goes to the extra field of the current class:
        ' baja type for Baja, receiving dependency for Transferencia, or straight to Aceptar for
        ' Alta.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            If RbBaja.Checked Then
                CmbTipoBaja.Focus()
            Else
                If RbTransferencia.Checked Then
                    CmbDepReceptora.Focus()
                Else
                    CmdAceptar.Focus()
                End If
            End If
        End If
    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               CmbTipoBaja_KeyPress
    '*  FUNCION:
    '*               Acción a realizar al presionar la tecla enter
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento KeyPress
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub CmbTipoBaja_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbTipoBaja.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            CmdAceptar.Focus()
        End If
    End Sub

    '****************************************************************************************************
    '*  NOMBRE:
    '*               CmbDepReceptora_KeyPress
    '*  FUNCION:
    '*               Acción a realizar al presionar la tecla enter
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento KeyPress
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub CmbDepReceptora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbDepReceptora.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            CmdAceptar.Focus()
        End If
    End Sub


    '****************************************************************************************************
    '*  NOMBRE:
    '*               RbAlta_CheckedChanged
    '*  FUNCION:
    '*               Acción a realizar al cambiar el estado del radiobutton
    '*  PARAMETROS:
    '*               sender   - Propia interfaz
    '*               e        - Evento CheckedChanged
    '*  VALORES DE RETORNO:
    '*               Ninguno
    '*  ULTIMAS MODIFICACIONES:
    '*               22/11/2007
    '****************************************************************************************************
    Private Sub RbAlta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbAlta.CheckedChanged

    End Sub
End Class
