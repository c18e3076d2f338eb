''' <summary>
''' Tests user accounts, password changes, the personal catalogue and the catalogue XML import, each
''' on a fresh database from NuevaBase. The forms are driven through their private handlers with
''' Clic and Invoca. The checks look at the message list, table contents, stored hashes and which
''' menus of FrmMdiPrincipal the saved permissions enable.
''' </summary>
<TestFixture>
Public Class PruebasUsuarios

    <SetUp>
    Public Sub Inicia()
        NuevaBase()
    End Sub

    <Test>
    Public Sub UnaCuentaNuevaGuardaSusPermisosYSoloVeEsosMenus()
        Dim F As New FrmControlUsuarios
        F.Show()
        Clic(F, "Agregar_Click")
        F.TxtUsuario.Text = "PEREZ"
        F.TxtClave.Text = "clave1"
        ' A confirmation that differs from the password makes Grabar reject before anything is
        ' saved. The mismatch message is the only one expected.
        F.TxtConfirmar.Text = "otra"
        F.TxtNombreUsuario.Text = "JUAN PEREZ"
        F.CmbId_Area.SelectedIndex = 0
        Clic(F, "Grabar_Click")
        Assert.AreEqual({"¡ La clave no coincide con la contraseña !"}, Mensajes.ToArray())

        F.TxtConfirmar.Text = "clave1"
        ' Checking the first root node, its first child and that child's first child produces the
        ' stored string ",0,00,000,", with one comma-delimited entry per checked node.
        F.TrvOpciones.Nodes(0).Checked = True
        F.TrvOpciones.Nodes(0).Nodes(0).Checked = True
        F.TrvOpciones.Nodes(0).Nodes(0).Nodes(0).Checked = True
        Clic(F, "Grabar_Click")
        Assert.AreEqual(",0,00,000,", Valor("Select Permisos From Cat_Usuarios Where Usuario='PEREZ'"))
        ' The password is checked by hash comparison, so the test compares against
        ' CreateHash("clave1") rather than reading the column.
        Assert.IsTrue(CompareHash("PEREZ", CreateHash("clave1")))
        ' ValidarUsuario returns False for "PEREZ" once the account exists.
        Assert.IsFalse(F.ValidarUsuario("PEREZ"))

        Dim Principal As New FrmMdiPrincipal
        VisualizaDatosUsuario(Principal, "PEREZ")
        ' VisualizaDatosUsuario fills Principal.Tag, which is then passed to HabilitaOpciones.
        ' That is why the two calls run in this order.
        HabilitaOpciones(Principal, Principal.Tag)
        Assert.AreEqual("JUAN PEREZ", Principal.PanelUsuario.Text)
        Assert.IsTrue(Principal.MnuCrearCedulas.Enabled)
        Assert.IsFalse(Principal.MnuCaptura.Enabled)
        Assert.IsFalse(Principal.MnuReportes.Enabled)

        ' Respuesta is set before the delete so its confirmation is answered Yes.
        Respuesta = DialogResult.Yes
        Clic(F, "Eliminar_Click")
        Assert.AreEqual(0, Valor("Select Count(*) From Cat_Usuarios Where Usuario='PEREZ'"))
    End Sub

    <Test>
    Public Sub CambiarPasswordPideElPasswordActual()
        Dim F As New FrmCambiarPassword
        F.TxtLogin.Text = "ADMIN"
        F.TxtPassword.Text = "equivocado"
        F.TxtPasswordN.Text = "NUEVO"
        ' The first attempt uses a wrong current password and must fail. The second uses "ADMIN"
        ' and succeeds, producing exactly the two expected messages.
        Clic(F, "CmdAceptar_Click")
        F.TxtPassword.Text = "ADMIN"
        Clic(F, "CmdAceptar_Click")
        Assert.AreEqual({"Usted no es un Usuario Permitido, Su password no Coincide", "El Password ha sido Modificado Correctamente"}, Mensajes.ToArray())
        Assert.IsTrue(CompareHash("ADMIN", CreateHash("NUEVO")))
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_DetalleBitacora Where DescripcionMov='Actualizó la Contraseña de: ADMIN'"))
    End Sub

    <Test>
    Public Sub ElCambioDeAreaDeUnEmpleadoMueveSusVehiculosYSuBajaLoQuitaDeLaLista()
        Dim F As New FrmCatalogos
        F.Show()
        ' The first personal row has key "1", the label names the Personal catalogue, and
        ' ListaTitular is hidden for this catalogue.
        Assert.AreEqual({"1", "Catálogo: Personal", "False"}, {F.ListaPersonal.Items(0).Text, F.LblCatalogo.Text, F.ListaTitular.Visible.ToString()})
        Clic(F, "BtnAgregar_Click")
        ' The non-numeric key "7A" is rejected before anything is saved.
        F.TxtIdEmpleado.Text = "7A"
        Clic(F, "BtnGrabar_Click")
        Assert.AreEqual({"La Clave del Empleado debe ser numérica"}, Mensajes.ToArray())
        ' Clearing the list here makes Mensajes(0) at 196 the registration message.
        Mensajes.Clear()
        F.TxtIdEmpleado.Text = "77"
        F.TxtNombre.Text = "ANA"
        F.TxtApePat.Text = "LOPEZ"
        F.TxtApeMat.Text = "DIAZ"
        F.TxtRFC.Text = "LODA800101"
        F.TxtPuesto.Text = "CHOFER"
        F.CmbAreas.SelectedIndex = 0
        Clic(F, "BtnGrabar_Click")
        Assert.AreEqual("Empleado Registrado Correctamente", Mensajes(0))
        ' Vehicle V1 sits in the first area and is resguarded by employee 77 with status 'A', so
        ' the later area change has a vehicle to move.
        Ejecuta("Insert Into Tbl_Vehiculos(No_Economico,Cve_Area) Values('V1','000120000000000')")
        Ejecuta("Insert Into Tbl_Resguardo(No_Economico,Id_Empleado,Status) Values('V1',77,'A')")

        Dim Fila As ListViewItem = F.ListaPersonal.FindItemWithText("77")
        Fila.Selected = True
        Clic(F, "BtnModificar_Click")
        F.CmbAreas.SelectedIndex = 1
        Clic(F, "BtnGrabar_Click")
        ' After employee 77 moves to the second area, V1's Cve_Area must equal that area's key.
        ' The messages are joined into the failure text to help diagnosis.
        Assert.AreEqual(F.CmbAreas.Items(1)("Cve_Area"), Valor("Select Cve_Area From Tbl_Vehiculos Where No_Economico='V1'"), String.Join("|", Mensajes))

        Respuesta = DialogResult.Yes
        F.ListaPersonal.FindItemWithText("77").Selected = True
        ' The Delete key on the selected row deletes the employee, with the confirmation answered
        ' Yes by Respuesta.
        Invoca(F, "ListaPersonal_KeyDown", F, New KeyEventArgs(Keys.Delete))
        Assert.IsNull(F.ListaPersonal.FindItemWithText("77"))
        ' The count covers every log row written since NuevaBase, so any extra logging in these
        ' steps changes it.
        Assert.AreEqual(3, Valor("Select Count(*) From Tbl_DetalleBitacora"))
    End Sub

    <Test>
    Public Sub ElArchivoDeCatalogosReemplazaLosCatalogosYUnoCortoSeRechaza()
        Dim Datos As New DataSet("Catalogos")
        ' These are the eleven catalogue tables the import reads.
        For Each Tabla As String In {"Cat_VehMarca", "Cat_VehLinea", "Cat_VehTipo", "Cat_VehClase", "Cat_VehPuertas", "Cat_TipoBaja", "Cat_VehCapacidad", "Cat_Dependencias", "Cat_VehCilindros", "Cat_Proveedores", "Cat_StatusCedula"}
            ' Each table is filled from the SQLite file at sRuta & sBase under its own name, so
            ' the written XML carries the current catalogue contents.
            Call New Mono.Data.Sqlite.SqliteDataAdapter("Select * From " & Tabla, "Data Source=" & sRuta & sBase).Fill(Datos, Tabla)
        Next
        ' Brand 99 is new, so finding it after the import shows the catalogue was taken from the
        ' file.
        Datos.Tables("Cat_VehMarca").Rows.Add(99, "MARCA NUEVA")
        Dim Archivo As String = sRuta & "catalogos.xml"
        Datos.WriteXml(Archivo)
        Dim Principal As New FrmMdiPrincipal
        Assert.IsTrue(Invoca(Principal, "Lee_XML", Archivo))
        Assert.AreEqual("MARCA NUEVA", Valor("Select Descripcion_Mar From Cat_VehMarca Where Cve_Marca=99"))
        ' The combo has no parent form, so it gets its own BindingContext, which SelectedValue
        ' needs to resolve against the bound list.
        Dim Combo As New ComboBox With {.Name = "CmbMarca", .BindingContext = New BindingContext}
        Selecciona_Combo(Combo)
        Combo.SelectedValue = 99
        Assert.AreEqual("MARCA NUEVA", Combo.Text)

        ' Removing from the last index down to 3 leaves only the first three tables, and counting
        ' down keeps each pending index valid after RemoveAt.
        For i As Integer = Datos.Tables.Count - 1 To 3 Step -1
            Datos.Tables.RemoveAt(i)
        Next
        Datos.WriteXml(Archivo)
        ' A file missing tables makes Lee_XML return False.
        Assert.IsFalse(Invoca(Principal, "Lee_XML", Archivo))
        Assert.AreEqual(2, Valor("Select Count(*) From Cat_VehMarca"))
    End Sub

End Class
