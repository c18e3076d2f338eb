' Manages user accounts stored in Cat_Usuarios. A grid lists each account, and picking a row loads
' that account's details and permission string into an edit panel and a tree of menu options. The
' tree mirrors three levels of the main MDI form's menu, and each node's Tag holds a permission
' key from TraeCve_Permiso. A user's permissions are kept as a comma-wrapped list of those keys,
' read into the tree by ActualizarArboldeOpciones and written back by AsignaPermisos. pnOperacion
' holds the edit mode and controls which buttons work and whether the tree can be checked. Every
' query opens and closes the shared Conexion around a single command.
Option Explicit On 
Imports System.Data.OleDb
Public Class FrmControlUsuarios
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

#End Region

    'Declaración de variables
    Dim Conexion As New OleDbConnection(Conectar)
    ''' <summary>
    ''' Edit mode: 0 while browsing, 1 while adding, 2 while modifying. Grabar, BeforeCheck and the
    ''' mark/unmark buttons read it.
    ''' </summary>
    Private pnOperacion As Byte
    ''' <summary>
    ''' True only while the grid is being rebound. SetDataBinding can raise CurrentCellChanged, and
    ''' InicializaControles exits early while this is set.
    ''' </summary>
    Dim pbLlenandoDataSet As Boolean
    ''' <summary>
    ''' Cleared while Selecciona_Combo fills the two lists during Load, then set again afterward.
    ''' </summary>
    Dim pbAvanza As Boolean

#Region "Eventos del Formulario"

    ''' <summary>
    ''' The order here matters. The tree must exist before InicializaControles walks it, and the
    ''' grid must be filled so that a current row exists to load.
    ''' </summary>
    Private Sub FrmControlUsuarios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        GenerarArboldeOpciones()
        pbAvanza = False
        Selecciona_Combo(CmbId_Area)
        Selecciona_Combo(LsbTipo)
        pbAvanza = True

        ' Fills the grid before the panel is cleared and reloaded from the first row.
        ActualizaGrdCuentasUsuarios()

        Grabar.Enabled = False
        Cancelar.Enabled = False
        PnlDatosGrals.Enabled = False
        LimpiarControles()
        GrdCuentasUsuarios.Focus()
        InicializaControles()

    End Sub

    ''' <summary>
    ''' Creates a FrmMdiPrincipal only to read its MenuP structure, and copies up to three menu
    ''' levels into TrvOpciones. Nodes are added in the same order as the menu items, so a node's
    ''' position equals the matching MenuItem.Index. The With blocks rely on that to reach the node
    ''' just added.
    ''' </summary>
    Private Sub GenerarArboldeOpciones()
        Dim MdiPrincipal As New FrmMdiPrincipal()

        Dim miEmuMenu As MenuItem
        For Each miEmuMenu In MdiPrincipal.MenuP.MenuItems


            'poner raiz
            TrvOpciones.Nodes.Add(New TreeNode(miEmuMenu.Text))
            With TrvOpciones.Nodes(miEmuMenu.Index)
                ' Separator items ("-") get an empty Tag, so they never carry a permission key.
                .Tag = IIf(miEmuMenu.Text = "-", "", TraeCve_Permiso(miEmuMenu.Text))
            End With

            Dim miNodoRaiz As MenuItem
            'aqui estándo en el nivel 0.
            For Each miNodoRaiz In MdiPrincipal.MenuP.MenuItems(miEmuMenu.Index).MenuItems
                TrvOpciones.Nodes(miEmuMenu.Index).Nodes.Add(New TreeNode(miNodoRaiz.Text))
                With TrvOpciones.Nodes(miEmuMenu.Index).Nodes(miNodoRaiz.Index)
                    ' Second-level nodes get their key in the same way, with separators left
                    ' blank.
                    .Tag = IIf(miNodoRaiz.Text = "-", "", TraeCve_Permiso(miNodoRaiz.Text))
                End With

                Dim miNodoHijo As MenuItem
                'aqui estando en el nivel 1
                For Each miNodoHijo In MdiPrincipal.MenuP.MenuItems(miEmuMenu.Index).MenuItems(miNodoRaiz.Index).MenuItems
                    TrvOpciones.Nodes(miEmuMenu.Index).Nodes(miNodoRaiz.Index).Nodes.Add(New TreeNode(miNodoHijo.Text))
                    With TrvOpciones.Nodes(miEmuMenu.Index).Nodes(miNodoRaiz.Index).Nodes(miNodoHijo.Index)
                        ' Third level. Nothing deeper than this is copied into the tree.
                        .Tag = IIf(miNodoHijo.Text = "-", "", TraeCve_Permiso(miNodoHijo.Text))
                    End With
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Collapses every node at the three levels and checks each one whose Tag appears in
    ''' lsPermisos. lbEstado starts False and is only reassigned when lsPermisos is non-empty. An
    ''' empty (or Nothing) string therefore unchecks the whole tree, which is how Agregar clears it.
    ''' Checked is set from code here, so BeforeCheck does not cancel these changes even in browse
    ''' mode.
    ''' </summary>
    Private Sub ActualizarArboldeOpciones(ByVal lsPermisos As String)
        Dim MdiPrincipal As New FrmMdiPrincipal()
        Dim lbEstado As Boolean
        Dim lsTexto As String
        Dim miEnum As IEnumerator


        'recorriendo primer nivel
        miEnum = TrvOpciones.Nodes.GetEnumerator
        miEnum.Reset()
        While miEnum.MoveNext
            Dim miNodoRaiz As TreeNode
            miNodoRaiz = CType(miEnum.Current, TreeNode)

            'configuración de nodo raiz
            With miNodoRaiz
                .Collapse()
                If lsPermisos <> "" Then
                    If .Tag = "" Then
                        lbEstado = False
                    Else
                        ' Wrapping the tag in commas prevents partial matches. With ",3,31,", tag
                        ' "3" finds ",3," and is checked, and tag "1" looks for ",1," and stays
                        ' unchecked even though "31" contains a 1.
                        lbEstado = CBool(IIf(InStr(1, lsPermisos, "," & .Tag & ",") = 0, False, True))
                    End If
                End If
                .Checked = lbEstado
            End With

            '**** recorriendo segundo nivel
            Dim miNodo1 As System.Collections.IEnumerator
            miNodo1 = miNodoRaiz.Nodes.GetEnumerator
            While miNodo1.MoveNext
                Dim miNodo2 As TreeNode
                miNodo2 = CType(miNodo1.Current, TreeNode)
                'configuración del segundo nivel
                With miNodo2
                    .Collapse()
                    If lsPermisos <> "" Then
                        If .Tag = "" Then
                            lbEstado = False
                        Else
                            ' Same membership test for second-level nodes.
                            lbEstado = CBool(IIf(InStr(1, lsPermisos, "," & .Tag & ",") = 0, False, True))
                        End If
                    End If
                    .Checked = lbEstado
                End With

                '**** recorriendo tercer nivel
                Dim miNodo3 As System.Collections.IEnumerator
                miNodo3 = miNodo2.Nodes.GetEnumerator
                While miNodo3.MoveNext
                    Dim miNodo As TreeNode
                    miNodo = CType(miNodo3.Current, TreeNode)
                    'configuración del tercer nivel
                    With miNodo
                        .Collapse()
                        If lsPermisos <> "" Then
                            If .Tag = "" Then
                                lbEstado = False
                            Else
                                ' Same membership test for third-level nodes.
                                lbEstado = CBool(IIf(InStr(1, lsPermisos, "," & .Tag & ",") = 0, False, True))
                            End If
                        End If
                        .Checked = lbEstado
                    End With
                End While
            End While
        End While
    End Sub

    'Asigna permisos relacionados a los nodos
    Private Function AsignaPermisos()
        ' Produces the format that ActualizarArboldeOpciones searches: a leading comma, then each
        ' checked node's Tag followed by a comma. For example, checked tags 2 and 21 give
        ' ",2,21,". If nothing is checked the result is just ",".
        Dim lsTexto As String = ","

        'recorriendo primer nivel
        Dim miEnum As IEnumerator
        miEnum = TrvOpciones.Nodes.GetEnumerator
        miEnum.Reset()
        While miEnum.MoveNext
            Dim miNodoRaiz As TreeNode
            miNodoRaiz = CType(miEnum.Current, TreeNode)

            'configuración de nodo raiz
            With miNodoRaiz
                If .Checked = True Then lsTexto = lsTexto & .Tag & ","
            End With

            '**** recorriendo segundo nivel
            Dim miNodo1 As System.Collections.IEnumerator
            miNodo1 = miNodoRaiz.Nodes.GetEnumerator
            While miNodo1.MoveNext
                Dim miNodo2 As TreeNode
                miNodo2 = CType(miNodo1.Current, TreeNode)
                'configuración del segundo nivel
                With miNodo2
                    If .Checked = True Then lsTexto = lsTexto & .Tag & ","
                End With

                '**** recorriendo tercer nivel
                Dim miNodo3 As System.Collections.IEnumerator
                miNodo3 = miNodo2.Nodes.GetEnumerator
                While miNodo3.MoveNext
                    Dim miNodo As TreeNode
                    miNodo = CType(miNodo3.Current, TreeNode)
                    With miNodo
                        If .Checked = True Then lsTexto = lsTexto & .Tag & ","
                    End With


                End While
            End While
        End While

        Return lsTexto

    End Function

    ''' <summary>
    ''' Rebinds the grid to a new DataSet holding only Usuario and NombreUsuario. The code reads
    ''' these back by column index, 0 and 1, so the SELECT order must stay as it is.
    ''' </summary>
    Private Sub ActualizaGrdCuentasUsuarios()

        Conexion.Open()

        Dim lscomando As String = "Select Usuario, NombreUsuario From Cat_Usuarios Order By Usuario"
        Dim lsConsulta As New OleDbCommand(lscomando, Conexion)
        Dim Adaptador As New OleDbDataAdapter
        Dim DsCatalogo As New DataSet

        Adaptador.SelectCommand = lsConsulta
        Adaptador.Fill(DsCatalogo, "Cat_Usuarios")

        ' Raises the guard flag so the binding's own cell-change event does not reload the panel
        ' halfway through binding.
        pbLlenandoDataSet = True
        Me.GrdCuentasUsuarios.SetDataBinding(DsCatalogo, "Cat_Usuarios")
        pbLlenandoDataSet = False
        Conexion.Close()
    End Sub

    ''' <summary>
    ''' Resets the panel to an empty account, with type value 1 preselected.
    ''' </summary>
    Private Sub LimpiarControles()
        LsbTipo.SelectedValue = 1
        TxtUsuario.Text = ""
        TxtClave.Text = ""
        TxtConfirmar.Text = ""
        TxtNombreUsuario.Text = ""
        CmbId_Area.SelectedIndex = -1
        CmbId_Area.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Copies the name and display name from the grid's current row, then reads the full record
    ''' with a parameterized query. It exits when there is no current row or while the grid is being
    ''' rebound.
    ''' </summary>
    Private Sub InicializaControles()
        Dim lsPermisos As String
        Dim lsUsuario As String
        If GrdCuentasUsuarios.CurrentRowIndex = -1 Or pbLlenandoDataSet = True Then
            Exit Sub
        End If

        With GrdCuentasUsuarios
            Dim X As Integer = GrdCuentasUsuarios.CurrentRowIndex
            lsUsuario = .Item(X, 0)
            TxtUsuario.Text = lsUsuario
            TxtNombreUsuario.Text = .Item(X, 1)

            Conexion.Open()

            Dim lscomando As New OleDbCommand("Select * From Cat_Usuarios Where Usuario=?", Conexion)
            ' OleDb binds "?" placeholders by position, so the parameter name is only a label.
            lscomando.Parameters.AddWithValue("@Usuario", lsUsuario)
            Dim lector As OleDbDataReader
            lector = lscomando.ExecuteReader()

            If lector.HasRows Then
                lector.Read()
                LsbTipo.SelectedValue = lector.Item("Tipo")
                ' The stored hash goes into both password boxes so that the confirmation check in
                ' ValidarControles passes when an existing account is modified.
                TxtClave.Text = lector.Item("ClaveHash")
                TxtConfirmar.Text = lector.Item("ClaveHash")
                TxtNombreUsuario.Text = lector.Item("NombreUsuario")
                CmbId_Area.SelectedValue = lector.Item("Id_Area")
                ' Appending "" turns a DBNull Permisos value into an empty string. If no row is
                ' found, lsPermisos stays Nothing, which VB compares as equal to "", so the tree
                ' is left all unchecked.
                lsPermisos = lector.Item("Permisos") & ""
            End If
            lector.Close()
            Conexion.Close()
            ' The tree is refreshed only after the reader and connection are closed.
            ActualizarArboldeOpciones(lsPermisos)
        End With
    End Sub

    ''' <summary>
    ''' Both this handler and GotFocus reload the panel, so it follows whichever row is current.
    ''' </summary>
    Private Sub GrdCuentasUsuarios_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdCuentasUsuarios.CurrentCellChanged

        InicializaControles()

    End Sub

    Private Sub GrdCuentasUsuarios_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdCuentasUsuarios.GotFocus

        InicializaControles()

    End Sub

    ''' <summary>
    ''' Enters add mode. It locks the grid and the navigation buttons, clears the fields and
    ''' unchecks the whole tree before the user types.
    ''' </summary>
    Private Sub Agregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Agregar.Click

        pnOperacion = 1

        Agregar.Enabled = False
        Modificar.Enabled = False
        Eliminar.Enabled = False
        Grabar.Enabled = True
        Cancelar.Enabled = True
        Salir.Enabled = False
        GrdCuentasUsuarios.Enabled = False
        PnlDatosGrals.Enabled = True
        LimpiarControles()
        ActualizarArboldeOpciones("")
        LsbTipo.Focus()

    End Sub

    ''' <summary>
    ''' Leaves the current edit without saving and reloads the panel from the grid's current row,
    ''' discarding anything typed.
    ''' </summary>
    Private Sub Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancelar.Click

        ReestablecerValoresPredeterminados()
        LimpiarControles()
        GrdCuentasUsuarios.Focus()
        InicializaControles()

    End Sub

    ''' <summary>
    ''' Back to browse mode. It also re-enables the name and password boxes that Modificar disables.
    ''' </summary>
    Private Sub ReestablecerValoresPredeterminados()

        pnOperacion = 0

        Agregar.Enabled = True
        Modificar.Enabled = True
        Eliminar.Enabled = True
        Grabar.Enabled = False
        Cancelar.Enabled = False
        Salir.Enabled = True
        TxtUsuario.Enabled = True
        TxtClave.Enabled = True
        TxtConfirmar.Enabled = True
        GrdCuentasUsuarios.Enabled = True
        PnlDatosGrals.Enabled = False

    End Sub

    ''' <summary>
    ''' Modify mode locks the account name and both password boxes. The UPDATE in
    ''' GrabarCuentasUsuarios changes only the type, display name, area and permissions.
    ''' </summary>
    Private Sub Modificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Modificar.Click

        pnOperacion = 2

        Agregar.Enabled = False
        Modificar.Enabled = False
        Eliminar.Enabled = False
        Grabar.Enabled = True
        Cancelar.Enabled = True
        Salir.Enabled = False
        TxtUsuario.Enabled = False
        TxtClave.Enabled = False
        TxtConfirmar.Enabled = False
        GrdCuentasUsuarios.Enabled = False
        PnlDatosGrals.Enabled = True
        TxtNombreUsuario.Focus()

    End Sub

    Private Sub TxtUsuario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtUsuario.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then
            ' Enter moves focus to the next control by simulating a Tab.
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub TxtClave_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtClave.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub TxtConfirmar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtConfirmar.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub TxtNombreUsuario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNombreUsuario.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If

    End Sub

    ''' <summary>
    ''' Warns only when the confirmation box is non-empty and differs from the password. It does not
    ''' set e.Cancel; it asks for focus back instead. ValidarControles repeats this check before
    ''' saving.
    ''' </summary>
    Private Sub TxtConfirmar_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtConfirmar.Validating
        If TxtConfirmar.Text <> "" Then
            If TxtClave.Text <> TxtConfirmar.Text Then
                MessageBox.Show("¡ La clave no coincide con la contraseña !", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtConfirmar.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates, saves, returns to browse mode and rebinds the grid, then selects the saved
    ''' account again.
    ''' </summary>
    Private Sub Grabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grabar.Click

        If ValidarControles() = False Then
            Exit Sub
        End If

        Dim lsUsuario As String
        Dim wnContador As Short

        ' GrabarCuentasUsuarios empties lsUsuario when the save fails, so an empty value here
        ' means the form stays in edit mode.
        GrabarCuentasUsuarios(lsUsuario)
        If lsUsuario = "" Then
            Exit Sub
        End If
        ReestablecerValoresPredeterminados()
        ActualizaGrdCuentasUsuarios()
        GrdCuentasUsuarios.Focus()
        ' Row count of the grid's bound list, taken from its BindingContext.
        Dim lnFilas As Integer = GrdCuentasUsuarios.BindingContext(GrdCuentasUsuarios.DataSource, GrdCuentasUsuarios.DataMember).Count
        ' wnContador starts at 0 and is set to -1 once a match is found, which ends the loop. With
        ' rows a, b, c and a saved name of "b", row 0 fails, row 1 matches, CurrentRowIndex
        ' becomes 1, and the loop stops.
        While wnContador > -1 AndAlso wnContador < lnFilas
            If GrdCuentasUsuarios.Item(wnContador, 0) = lsUsuario Then
                GrdCuentasUsuarios.CurrentRowIndex = wnContador
                wnContador = -1
            Else
                wnContador = CShort(wnContador + 1)
            End If
        End While
        ' Reloads the panel and tree for the row just selected.
        InicializaControles()

    End Sub

    ''' <summary>
    ''' Builds an INSERT in mode 1 and an UPDATE otherwise, doubling single quotes in text values.
    ''' Only the INSERT hashes the password with CreateHash; the UPDATE never touches ClaveHash. The
    ''' permission string comes from the current tree checks.
    ''' </summary>
    Private Sub GrabarCuentasUsuarios(ByRef lsUsuario As String)

        lsUsuario = TxtUsuario.Text
        Dim lsEncrito As String
        Dim lsPermisos As String = AsignaPermisos()
        Dim lsComando As String
        If pnOperacion = 1 Then
            lsEncrito = CreateHash(TxtClave.Text)
            ' The VALUES list is positional, so its order must match the column order of
            ' Cat_Usuarios.
            lsComando = "Insert Into Cat_Usuarios Values(" & LsbTipo.SelectedValue & ",'" & Replace(lsUsuario, "'", "''") & "','" & Replace(lsEncrito, "'", "''") & "','" & Replace(TxtNombreUsuario.Text, "'", "''") & "','" & CmbId_Area.SelectedValue & "','" & lsPermisos & "')"
        Else
            lsComando = "Update Cat_Usuarios Set Tipo = " & LsbTipo.SelectedValue & ",NombreUsuario='" & Replace(TxtNombreUsuario.Text, "'", "''") & "',Id_Area='" & CmbId_Area.SelectedValue & "',Permisos='" & lsPermisos & "' Where Usuario='" & Replace(lsUsuario, "'", "''") & "'"
        End If

        ' The outcome depends only on the Boolean returned by Graba_CuentasUsuarios. On failure
        ' the ByRef name is cleared for Grabar_Click.
        If Graba_CuentasUsuarios(lsComando) = False Then
            lsUsuario = ""
            Exit Sub
        Else
            MessageBox.Show("¡ La cuenta de usuario se guardo correctamente !", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Checks the fields in order and stops at the first one that fails, showing a message and
    ''' focusing that control. It returns True only if every check passes.
    ''' </summary>
    Private Function ValidarControles()
        Dim lbDatosOK As Boolean = True

        If TxtUsuario.Text = "" Then
            MessageBox.Show("¡ La cuenta de usuario es invalida !", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtUsuario.Focus()
            lbDatosOK = False
        ElseIf TxtClave.Text = "" Then
            MessageBox.Show("¡ La contraseña es invalida !", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtClave.Focus()
            lbDatosOK = False
        ElseIf TxtNombreUsuario.Text = "" Then
            MessageBox.Show("¡ Es necesario el nombre completo del usuario !", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtNombreUsuario.Focus()
            lbDatosOK = False
        ElseIf CmbId_Area.Text = "" Then
            MsgBox("¡ El area de adscripción es invalido !", MsgBoxStyle.Critical, "Mensaje")
            CmbId_Area.Focus()
            lbDatosOK = False
        ElseIf TxtClave.Text <> TxtConfirmar.Text Then
            MsgBox("¡ La clave no coincide con la contraseña !", MsgBoxStyle.Critical, "Mensaje")
            TxtConfirmar.Focus()
            lbDatosOK = False
        End If

        Return lbDatosOK
    End Function

    ''' <summary>
    ''' Warns when the typed account name already exists in Cat_Usuarios. Like the confirmation
    ''' check, it does not cancel the focus change.
    ''' </summary>
    Private Sub TxtUsuario_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtUsuario.Validating

        If ValidarUsuario(TxtUsuario.Text) = False Then
            MessageBox.Show("¡ La cuenta de usuario ya esta registrada !", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtUsuario.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Returns True when no Cat_Usuarios row has this name, and False when one already exists.
    ''' </summary>
    Public Function ValidarUsuario(ByVal lsUsuario As String)

        Dim lbDatosOK As Boolean = True

        'Si es agregar una cuenta de usuario el codigo es llave primaria
        Conexion.Open()
        Dim lsComando1 As New OleDbCommand("Select * From Cat_Usuarios Where Usuario=?", Conexion)
        lsComando1.Parameters.AddWithValue("@Usuario", lsUsuario)
        Dim Lector1 As OleDbDataReader
        Lector1 = lsComando1.ExecuteReader()
        If Lector1.HasRows Then
            lbDatosOK = False
        End If
        Lector1.Close()
        Conexion.Close()

        Return lbDatosOK

    End Function

    Private Sub LsbTipo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LsbTipo.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub MarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MarcarTodos.Click
        ' The mark and unmark buttons act only in add or modify mode and only when a node is
        ' selected.
        If pnOperacion <> 0 AndAlso TrvOpciones.SelectedNode IsNot Nothing Then
            HabilitarNodos(TrvOpciones.SelectedNode, True)
        End If
    End Sub

    Private Sub DesmarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DesmarcarTodos.Click
        If pnOperacion <> 0 AndAlso TrvOpciones.SelectedNode IsNot Nothing Then
            HabilitarNodos(TrvOpciones.SelectedNode, False)
        End If
    End Sub

    ''' <summary>
    ''' Sets the selected node and every node up to two levels below it to lbEstado. Descendants
    ''' with an empty Tag (separators) are skipped, but the selected node itself is always set.
    ''' Changes made from code pass through BeforeCheck with action Unknown, so they are not
    ''' cancelled.
    ''' </summary>
    Private Sub HabilitarNodos(ByVal miNodoSeleccionado As TreeNode, ByVal lbEstado As Boolean)
        miNodoSeleccionado.Checked = lbEstado 'cambiándo estado automáticamente.
        Dim lsTexto As String
        'seleccionando al nodo 2
        Dim eNodo1 As IEnumerator
        eNodo1 = miNodoSeleccionado.Nodes.GetEnumerator
        eNodo1.Reset()
        While eNodo1.MoveNext
            Dim miNodoHijo As TreeNode
            miNodoHijo = CType(eNodo1.Current, TreeNode)
            With miNodoHijo
                If .Tag <> "" Then
                    .Checked = lbEstado
                End If
            End With

            'seleccionando al nodo 3
            Dim eNodo2 As IEnumerator
            eNodo2 = miNodoHijo.Nodes.GetEnumerator
            While eNodo2.MoveNext
                Dim miNodoHijo2 As TreeNode
                miNodoHijo2 = CType(eNodo2.Current, TreeNode)
                With miNodoHijo2
                    If .Tag <> "" Then
                        .Checked = lbEstado
                    End If
                End With
            End While
        End While
    End Sub

    Private Sub TrvOpciones_BeforeCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TrvOpciones.BeforeCheck
        ' Only user clicks carry an action other than Unknown. Changes made from code are never
        ' blocked here.
        If e.Action <> TreeViewAction.Unknown Then
            ' In browse mode the tree is read-only for the user, and separator nodes can never be
            ' checked by a click.
            If pnOperacion = 0 Or e.Node.Text = "-" Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eliminar.Click

        With GrdCuentasUsuarios
            If .CurrentRowIndex = -1 Then
                Exit Sub
            End If
            ' The second button ("No") is the default, so pressing Enter does not delete the
            ' account.
            If MessageBox.Show("¿Seguro de eliminar la cuenta de usuario?", "Mensaje", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim X As Integer = GrdCuentasUsuarios.CurrentRowIndex
                Dim lsUsuario As String
                lsUsuario = .Item(X, 0)
                Dim lscomando As String = "Delete From Cat_Usuarios Where Usuario='" & Replace(lsUsuario, "'", "''") & "'"

                ' The grid and panel are refreshed only if the DELETE succeeded. On failure the
                ' current row is left as it was.
                If Graba_CuentasUsuarios(lscomando) = True Then
                    ActualizaGrdCuentasUsuarios()
                    GrdCuentasUsuarios.Focus()
                    LimpiarControles()
                    InicializaControles()
                End If
            End If
        End With

    End Sub

    Private Sub Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Salir.Click

        Me.Close()

    End Sub

#End Region


    ' Insertar Al Catalogo
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Inserts one Cat_Permisos row for each menu item, up to three levels deep. The key is the
        ' item's Index concatenated with its parents' indexes. For example, top item 2, child 0
        ' and grandchild 3 produce keys "2", "20" and "203". Each INSERT is passed to
        ' Grabar_Permisos.
        Dim MdiPrincipal As New FrmMdiPrincipal()
        Dim lsNumero, lsNombre As String

        'poner raiz
        Dim miEmuMenu As MenuItem
        For Each miEmuMenu In MdiPrincipal.MenuP.MenuItems
            ' A top-level key is just its own index as a string.
            lsNumero = CType(miEmuMenu.Index, String)
            lsNombre = miEmuMenu.Text
            Dim lscomando As String = "Insert Into Cat_Permisos(Cve_Permiso,Descripcion_Permiso) Values('" & lsNumero & "','" & Replace(lsNombre, "'", "''") & "')"
            Grabar_Permisos(lscomando)


            Dim miNodoRaiz As MenuItem
            'aqui estándo en el nivel 0.
            For Each miNodoRaiz In MdiPrincipal.MenuP.MenuItems(miEmuMenu.Index).MenuItems
                ' A second-level key is the parent's index followed by the child's index.
                lsNumero = CType(miEmuMenu.Index, String) & CType(miNodoRaiz.Index, String)
                lsNombre = miNodoRaiz.Text
                lscomando = "Insert Into Cat_Permisos(Cve_Permiso,Descripcion_Permiso) Values('" & lsNumero & "','" & Replace(lsNombre, "'", "''") & "')"
                Grabar_Permisos(lscomando)
                Dim miNodoHijo As MenuItem
                'aqui estando en el nivel 1
                For Each miNodoHijo In MdiPrincipal.MenuP.MenuItems(miEmuMenu.Index).MenuItems(miNodoRaiz.Index).MenuItems
                    ' A third-level key joins all three indexes in the same way.
                    lsNumero = CType(miEmuMenu.Index, String) & CType(miNodoRaiz.Index, String) & CType(miNodoHijo.Index, String)
                    lsNombre = miNodoHijo.Text
                    lscomando = "Insert Into Cat_Permisos(Cve_Permiso,Descripcion_Permiso) Values('" & lsNumero & "','" & Replace(lsNombre, "'", "''") & "')"
                    Grabar_Permisos(lscomando)
                Next
            Next
        Next

    End Sub

End Class
