''' <summary>
''' Drives the cédula workflow end to end: creating alta, baja and transfer cédulas, numbering them,
''' listing and editing them, printing them, deleting them, and saving the signers of a transfer.
''' Modal forms are scripted ahead of time: Actua registers an action under the form's type name in
''' Dialogos, and the click that opens the form comes after it. Tests then check table contents, the
''' messages collected in Mensajes, and the report settings left in miReporte. Every test starts
''' from a fresh database, and TearDown closes whatever forms are still open.
''' </summary>
<TestFixture>
Public Class PruebasCedulas

    ''' <summary>
    ''' Every cédula is created in the previous calendar year, so the asserted Ids are built as Dep,
    ''' then this year, then the type digit and the number.
    ''' </summary>
    Private Anio As String = CStr(Today.Year - 1)

    <SetUp>
    Public Sub Inicia()
        NuevaBase()
    End Sub

    <TearDown>
    Public Sub Termina()
        ' OpenForms is copied to a list first, because closing a form removes it from the live
        ' collection while the loop is still walking it.
        For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
            F.Close()
        Next
    End Sub

    ' Crear Cédulas como lo abre el menu: Llena elige la clase, despues el año anterior, la descripcion y Aceptar
    Private Sub Crea(ByVal Llena As Action(Of FrmCrearCedulas), Optional ByVal Descripcion As String = "CEDULA DE PRUEBA")
        Actua(Of FrmCrearCedulas)(Sub(C)
                                      Llena(C)
                                      C.CmbEjercicio.SelectedItem = Anio
                                      C.TxtDescripcion.Text = Descripcion
                                      Clic(C, "CmdAceptar_Click")
                                  End Sub)
        ' The modal creation form opens from the main menu click, so the action registered by
        ' Actua must already be in place before this line.
        Clic(New FrmMdiPrincipal, "MnuCrearCedulas_Click")
    End Sub

    ' Actua sobre la forma modal cuando se abre, desde su propio ciclo de mensajes (asi se cierran sus avisos)
    Private Sub Actua(Of T As Form)(ByVal Accion As Action(Of T))
        ' The action is posted with BeginInvoke so that it runs once the modal form's own message
        ' loop is pumping, not during its construction.
        Dialogos(GetType(T).Name) = Sub(F As Form) F.BeginInvoke(Sub() Accion(F))
    End Sub

    Private Sub CedulasDePrueba()
        ' The Ids follow the shown pattern: the P alta is Dep & "200801" (type digit 0, number 1),
        ' and the D alta is Dep & "200811" (type digit 1, number 1).
        Ejecuta(Inserta_CedulaAlta(Dep & "200801", Dep, 2008, 1, #3/5/2008#, "S", "ALTA P", "P", "-", "-", "-", "-"))
        Ejecuta(Inserta_CedulaAlta(Dep & "200811", Dep, 2008, 1, #3/5/2008#, "D", "ALTA D", "D", "-", "-", "-", "-"))
        ' Baja y transferencia comparten el numero (el digito de tipo es 0 en ambas)
        Ejecuta(Inserta_CedulaBaja(Dep & "200801", Dep, 2008, 1, #3/6/2008#, "S", "BAJA", "P", "-", "-", "-", "-", "R", False))
        Ejecuta(Inserta_CedulaTransferencia(Dep & "200801", Dep, 2008, 1, #3/7/2008#, "S", "TRANSF", "P", "00013", "-", "-", "-", "-"))
    End Sub

    ' Muestra la forma de seleccion (la carga) y elige el primer renglon de su lista
    Private Sub Elige(ByVal Forma As Form, ByVal Lista As ListView)
        Forma.Show()
        ' Items(0) exists only because Show loads the list, which is why Show has to come first.
        Lista.Items(0).Selected = True
    End Sub

    <Test>
    Public Sub CrearCedulasDeAltaBajaYTransferencia()
        ' A Dependencia alta gets the Id ending in "11" and status 'D', and it is the first number
        ' under its class key, which is what the first and second asserts check.
        Crea(Sub(C)
                 C.RbDependencia.Checked = True
                 Clic(C, "RbDependencia_Click")
             End Sub)
        ' Patrimonio pulsado en una baja la deja como baja
        Crea(Sub(C)
                 C.RbBaja.Checked = True
                 Clic(C, "RbBaja_Click")
                 Clic(C, "RbPatrimonio_Click")
                 ' Type "I" is the one stored with IngresoAlmacenes True in the third assert.
                 C.CmbTipoBaja.SelectedValue = "I"
                 Clic(C, "CmbTipoBaja_SelectionChangeCommitted")
             End Sub)
        Crea(Sub(C)
                 C.RbTransferencia.Checked = True
                 Clic(C, "RbTransferencia_Click")
                 ' The receiving dependency is set after the transfer radio click, which is when
                 ' the combo is expected to be usable.
                 C.CmbDepReceptora.SelectedValue = "00014"
             End Sub)

        Assert.AreEqual("D", Valor("Select Status From Tbl_CedulaAlta Where Id_Cedula='" & Dep & Anio & "11' And Tipo='D'"))
        Assert.AreEqual(1, Valor("Select UltimoNumero From Tbl_NoEconomicos Where Clave='" & Dep & Anio & "1'"))
        Assert.AreEqual(True, Valor("Select IngresoAlmacenes From Tbl_CedulaBaja Where Id_Cedula='" & Dep & Anio & "01' And TipoCedula='I'"))
        Assert.AreEqual("00014", Valor("Select CveDepReceptora From Tbl_CedulaTransferencia Where Id_Cedula='" & Dep & Anio & "01'"))
        ' Only one alta row exists because the baja and the transfer are written to their own
        ' tables. The log gets one row per saved cédula, so three in all.
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_CedulaAlta"))
        Assert.AreEqual(3, Valor("Select Count(*) From Tbl_DetalleBitacora"))
        Assert.AreEqual(3, Mensajes.FindAll(Function(M) M = "Cédula Generada y Guardada Correctamente").Count)
    End Sub

    <Test>
    Public Sub SinDescripcionOSinAnioLaCedulaNoSeGraba()
        ' Two rejected attempts in a row. Inside the lambda the year is cleared and Aceptar is
        ' pressed, which yields the year message. Crea then restores the year but sets the empty
        ' description and presses Aceptar again, which yields the description message.
        Crea(Sub(C)
                 Clic(C, "RbAlta_Click")
                 C.TxtDescripcion.Text = "SIN AÑO"
                 C.CmbEjercicio.SelectedIndex = -1
                 Clic(C, "CmdAceptar_Click")
             End Sub, "")

        ' Exactly these two messages, in this order, prove that neither attempt saved anything and
        ' that the year check comes before the description check.
        Assert.AreEqual({"Seleccione el Año de Ejercicio", "Escriba la Descripción de la Cédula"}, Mensajes.ToArray())
        Assert.AreEqual(0, Valor("Select Count(*) From Tbl_CedulaAlta"))
    End Sub

    <Test>
    Public Sub LaNumeracionEsPorAnioYClaseYEnLasAltasPorTipo()
        CedulasDePrueba()
        ' Una alta eliminada (Status B) conserva su numero
        Ejecuta(Inserta_CedulaAlta(Dep & "200802", Dep, 2008, 2, #3/5/2008#, "B", "BORRADA", "P", "-", "-", "-", "-"))

        ' Existing P altas for 2008 are numbers 1 and 2, and the deleted one still counts, so the
        ' next is 3. The D alta has 1, so D gets 2. Baja and transfer each have 1, so both get 2.
        ' 2009 has nothing, so it starts at 1.
        Assert.AreEqual(3, ObtenerNoCedula("2008", "A", "P"))
        Assert.AreEqual(2, ObtenerNoCedula("2008", "A", "D"))
        Assert.AreEqual(2, ObtenerNoCedula("2008", "B", "P"))
        Assert.AreEqual(2, ObtenerNoCedula("2008", "T", "P"))
        Assert.AreEqual(1, ObtenerNoCedula("2009", "A", "P"))
    End Sub

    <Test>
    Public Sub LasListasMuestranSuClaseYModificarGuardaLosCambios()
        CedulasDePrueba()
        Dim A As New FrmSeleccionarCedulaAlta
        ' SubItems(3) is the description column of the first row, which is the P alta.
        Assert.AreEqual("ALTA P", A.ListViewCedula.Items(0).SubItems(3).Text)
        ' Checking BtnDependencia narrows the list to the one D alta, whose status shows in column
        ' 6 and its date in column 4.
        A.BtnDependencia.Checked = True
        Assert.AreEqual(1, A.ListViewCedula.Items.Count)
        Assert.AreEqual("D", A.ListViewCedula.Items(0).SubItems(6).Text)
        Assert.AreEqual(#3/5/2008#, CDate(A.ListViewCedula.Items(0).SubItems(4).Text))

        Dim B As New FrmSeleccionarCedulaBaja
        Elige(B, B.ListViewCedula)
        Dim Cargado As String = ""
        Actua(Of FrmCrearCedulas)(Sub(C)
                                      ' The loaded values are captured before they are edited, so
                                      ' the string records what the form showed for the baja: type
                                      ' R, class group disabled, and description BAJA.
                                      Cargado = C.CmbTipoBaja.SelectedValue & C.GpoClaseCed.Enabled & C.TxtDescripcion.Text
                                      C.TxtDescripcion.Text = "BAJA MODIFICADA"
                                      C.CmbTipoBaja.SelectedValue = "S"
                                      Clic(C, "CmdAceptar_Click")
                                  End Sub)
        Clic(B, "BtnModificar_Click")
        Dim T As New FrmSeleccionarCedulaTransferencia
        Elige(T, T.ListViewCedula)
        Actua(Of FrmCrearCedulas)(Sub(C)
                                      ' The transfer opens with receiving dependency 00013 and
                                      ' year 2008, and both are appended after a comma.
                                      Cargado &= "," & C.CmbDepReceptora.SelectedValue & C.CmbEjercicio.Text
                                      C.CmbDepReceptora.SelectedValue = "00014"
                                      Clic(C, "CmdAceptar_Click")
                                  End Sub)
        Clic(T, "BtnModificar_Click")

        ' The whole trace in one string: "R" & "False" & "BAJA", then "," & "00013" & "2008".
        Assert.AreEqual("RFalseBAJA,000132008", Cargado)

        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_CedulaBaja Where Observaciones='BAJA MODIFICADA' And TipoCedula='S'"))
        Assert.AreEqual("00014", Valor("Select CveDepReceptora From Tbl_CedulaTransferencia"))
        ' Each of the two edits ends with its own update message, and the edits replace the rows
        ' rather than adding new ones.
        Assert.AreEqual(2, Mensajes.FindAll(Function(M) M = "Cédula Actualizada y Guardada Correctamente").Count)
    End Sub

    <Test>
    Public Sub VerCedulaLaMandaAlVisor()
        CedulasDePrueba()
        Dim A As New FrmSeleccionarCedulaAlta
        Elige(A, A.ListViewCedula)
        Clic(A, "BtnImprimir_Click")
        ' The alta report is filtered on the selected row's Id through the view field.
        Assert.AreEqual("{vCedulaAlta.Id_Cedula}='" & Dep & "200801'", miReporte.RecordSelectionFormula)
        Dim B As New FrmSeleccionarCedulaBaja
        Elige(B, B.ListViewCedula)
        Clic(B, "BtnImprimir_Click")
        StringAssert.EndsWith("CedulaBaja.rpt", miReporte.FileName)
        Dim T As New FrmSeleccionarCedulaTransferencia
        Elige(T, T.ListViewCedula)
        Clic(T, "BtnImprimir_Click")
        ' With nothing selected, btnEnviar must only warn. Since the warning is the single message
        ' so far, the three prints before it produced no messages either.
        T.ListViewCedula.Items(0).Selected = False
        Clic(T, "btnEnviar_Click")
        Assert.AreEqual({"Debe seleccionar una Cédula de Transferencia"}, Mensajes.ToArray())
        T.ListViewCedula.Items(0).Selected = True
        Clic(T, "btnEnviar_Click")
        StringAssert.EndsWith("CedulaTransferencia.rpt", miReporte.FileName)
        Assert.AreEqual("{vCedulaTransferencia.Id_Cedula}='" & Dep & "200801'", miReporte.RecordSelectionFormula)
    End Sub

    <Test>
    Public Sub EliminarUnaCedulaLiberaSusVehiculos()
        CedulasDePrueba()
        Dim Id As String = Dep & "200801"
        ' Each string becomes the last two values of the insert: the economic number and its
        ' TipMov, so V1 and V2 are 'S' and V3 is 'E'.
        For Each V As String In {"V1,S", "V2,S", "V3,E"}
            Ejecuta("Insert Into Tbl_Vehiculos (Id_Cedula,No_Economico,TipMov) Values ('x','" & V.Replace(",", "','") & "')")
        Next
        ' V1 en esta baja, V2 en otra baja, V3 en la transferencia del mismo numero
        Ejecuta("Insert Into Tbl_VehiculosSolicitud Values ('B','" & Id & "','V1','-')")
        Ejecuta("Insert Into Tbl_VehiculosSolicitud Values ('B','otra','V2','-')")
        Ejecuta("Insert Into Tbl_VehiculosSolicitud Values ('T','" & Id & "','V3','-')")
        Ejecuta(Inserta_TitularesTrans(Id, "A", "B", "C", "D", "E", "F", "G", "H"))

        Dim B As New FrmSeleccionarCedulaBaja
        Elige(B, B.ListViewCedula)
        ' The Delete key on the selected row is what starts the deletion.
        Invoca(B, "ListViewCedula_KeyDown", B.ListViewCedula, New KeyEventArgs(Keys.Delete))
        Assert.AreEqual(0, B.ListViewCedula.Items.Count)
        ' Only V1, which is linked to this baja, goes back to 'A'. V2 belongs to a different baja
        ' and V3 is linked with type 'T', so the shared number alone does not free them.
        Assert.AreEqual("A,S,E", String.Join(",", {Valor("Select TipMov From Tbl_Vehiculos Where No_Economico='V1'"), _
            Valor("Select TipMov From Tbl_Vehiculos Where No_Economico='V2'"), Valor("Select TipMov From Tbl_Vehiculos Where No_Economico='V3'")}))
        ' Only the baja's own link row is removed, and the other two links stay.
        Assert.AreEqual(2, Valor("Select Count(*) From Tbl_VehiculosSolicitud"))

        Dim T As New FrmSeleccionarCedulaTransferencia
        Elige(T, T.ListViewCedula)
        Invoca(T, "ListViewCedula_KeyDown", T.ListViewCedula, New KeyEventArgs(Keys.Delete))
        Assert.AreEqual("A", Valor("Select TipMov From Tbl_Vehiculos Where No_Economico='V3'"))
        ' Deleting the transfer also removes its signers row, so both counts add up to 0.
        Assert.AreEqual(0, Valor("Select Count(*) From Tbl_CedulaTransferencia") + Valor("Select Count(*) From Tbl_TitularesCedTrans"))
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_VehiculosSolicitud"))
        ' Each deletion is logged as removing the cédula with all its contents.
        Assert.AreEqual(2, Valor("Select Count(*) From Tbl_DetalleBitacora Where DescripcionMov Like '%Con todo su contenido'"))
        Assert.AreEqual({"Cédula de Baja Eliminada", "Cédula de Transferencia Eliminada"}, Mensajes.ToArray())
    End Sub

    <Test>
    Public Sub TitularesMuestraYGuardaLosCuatroFirmantes()
        CedulasDePrueba()
        Dim T As New FrmSeleccionarCedulaTransferencia
        Elige(T, T.ListViewCedula)
        ' The first visit writes two of the signer fields and saves them.
        Actua(Of FrmTitularesCedTrans)(Sub(C)
                                           C.TxtT_DepEmisora.Text = "LIC. EMISOR"
                                           C.TxtP_T_UAADepReceptora.Text = "JEFE UAA"
                                           Clic(C, "CmdActualizar_Click")
                                       End Sub)
        Clic(T, "BtnTitulares_Click")
        Dim Cargado As String = ""
        Actua(Of FrmTitularesCedTrans)(Sub(C)
                                           ' On the second visit the box shows what the first
                                           ' visit saved, which proves the form reloads stored
                                           ' signers.
                                           Cargado = C.TxtP_T_UAADepReceptora.Text
                                           C.TxtT_DepEmisora.Text = "ING. EMISOR"
                                           Clic(C, "CmdActualizar_Click")
                                       End Sub)
        Clic(T, "BtnTitulares_Click")

        Assert.AreEqual("JEFE UAA", Cargado)

        ' A single row after two saves means the second save updated the stored signers instead of
        ' adding another row. Each save still writes a log entry.
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_TitularesCedTrans"))
        Assert.AreEqual("ING. EMISOR", Valor("Select T_DepEmisora From Tbl_TitularesCedTrans Where Id_Cedula='" & Dep & "200801'"))
        Assert.AreEqual(2, Valor("Select Count(*) From Tbl_DetalleBitacora"))
    End Sub

End Class
