''' <summary>
''' Tests the vehicle maintenance forms on a fresh database with one in-process cédula holding a
''' resguarded vehicle, plus an earlier number 345 mapped to that vehicle. AgregaVehiculo adds a
''' vehicle and its custody through the Inserta_ builders, the way FrmAltas leaves them.
''' SeleccionCambios opens FrmSeleccionCambios with the cédula chosen and its vehicles listed. The
''' tests then modify, delete, filter, re-plate, consult and search vehicles, checking the tables,
''' the historial, the log and the values each dialog showed.
''' </summary>
<TestFixture>
Public Class PruebasVehiculos

    Private Const Cedula As String = "00012200801"
    Private Const Economico As String = "00012080001"

    ' Una cedula de alta en proceso con un vehiculo resguardado como lo deja FrmAltas, y su numero anterior
    <SetUp>
    Public Sub Inicia()
        NuevaBase()
        ' Status 'S' is what FrmListaVehiculos later shows as "Cédula en Proceso".
        Ejecuta("Insert Into Tbl_CedulaAlta (Id_Cedula,Cve_Dep,YearGenerado,NoCedula,Fecha_Mov,Status,Observaciones,Tipo) Values ('" & Cedula & "','00012',2008,1,#03/05/2008#,'S','PRIMERA','P')")
        AgregaVehiculo(Economico, "SERIE1")
        ' 345 is the earlier number that BtnBuscar resolves back to this vehicle.
        Ejecuta("Insert Into Tbl_RelacionNumeros Values (345,'" & Economico & "')")
    End Sub

    Private Sub AgregaVehiculo(ByVal NoEcon As String, ByVal Serie As String)
        ' Each builder returns SQL text that Ejecuta runs. Every vehicle gets its own custody row,
        ' which is what delete and Suprimir later remove.
        Ejecuta(Inserta_VehiculoNuevo(Cedula, NoEcon, 1, 1, 1, 1, 1, 1, 2008, Serie, "BLANCO", "--", 4, 4, "MOTOR1", "B"c, "ABC-123", "F-1", 150000, 1, #3/1/2008#, #3/5/2008#, Today, "-", "-", 1, 2008, "000120000000000", "-", "R"c, "Alta del Vehículo"))
        Ejecuta(Inserta_ResguardoNuevo(NoEcon, 1, "00012", #3/5/2008#, 10, "B"c, "B"c, "R"c, "B"c, "B"c, "B"c, "M"c, "-", "-", "-", "-", "-", "-", "-", "P"c))
    End Sub

    ' FrmSeleccionCambios con la cedula elegida y sus vehiculos listados
    Private Function SeleccionCambios() As FrmSeleccionCambios
        Dim Forma As New FrmSeleccionCambios
        Forma.Show()
        Forma.ListViewCedula.Items(0).Selected = True
        ' Selecting the row does not fire Click, so the handler is invoked to list the cédula's
        ' vehicles.
        Clic(Forma, "ListViewCedula_Click")
        Return Forma
    End Function

    <Test>
    Public Sub ModificarDatosAbreElVehiculoYGuardaSusCambiosConLaBitacora()
        Dim Forma As FrmSeleccionCambios = SeleccionCambios()
        With Forma.ListViewVehiculo.Items(0)
            ' Columns 1, 5 and 7 hold marca, tipo and clase as names rather than keys.
            Assert.AreEqual({Economico, "NISSAN", "SEDAN", "AUTOMOVIL"}, {.Text, .SubItems(1).Text, .SubItems(5).Text, .SubItems(7).Text})
        End With
        Dim Vistos As Object() = Nothing
        Dialogos("FrmCambios") = Sub(F As Form)
                                     Dim Cambios As FrmCambios = F
                                     ' These values are captured as the dialog opens, before the
                                     ' edits below change it.
                                     Vistos = {Cambios.MnuGuardar.Enabled, Cambios.TxtCedula.Text, Cambios.TxtSerie.Text, Cambios.CmbLinea.SelectedValue, Cambios.CmbEmpleado.SelectedValue, Cambios.TxtUbicacion.Text, Cambios.RbSuspAmortR.Checked, Cambios.psTipMov}
                                     Cambios.TxtPlacas.Text = "XYZ-999"
                                     Cambios.RbMotorM.Checked = True
                                     ' Guarda despues del tick del reloj, que asi cierra el mensaje que sale
                                     F.BeginInvoke(Sub() Clic(Cambios, "MnuGuardar_Click"))
                                 End Sub
        Forma.ListViewVehiculo.Items(0).Selected = True
        Clic(Forma, "CmdModificar_Click")

        ' In modify mode Guardar is enabled, unlike the consult test where it is False. The
        ' custody and area values shown match those set by AgregaVehiculo.
        Assert.AreEqual({True, Cedula, "SERIE1", 1, 1, "000120000000000", True, "R"}, Vistos)
        Assert.AreEqual("XYZ-999", Valor("Select Placas From Tbl_Vehiculos Where No_Economico='" & Economico & "'"))
        ' El resguardo que dejo el alta se actualiza, no se duplica
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_Resguardo Where Edo_Motor='M'"))
        ' Exactly one log row names the updated vehicle.
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_DetalleBitacora Where DescripcionMov='Actualizó el No.Economico: " & Economico & "'"))
    End Sub

    <Test>
    Public Sub EliminarMarcaElVehiculoYSuprimirQuitaLaCedulaConSusVehiculos()
        AgregaVehiculo("00012080002", "SERIE2")
        Dim Forma As FrmSeleccionCambios = SeleccionCambios()
        Respuesta = DialogResult.Yes
        Forma.ListViewVehiculo.Items(0).Selected = True
        Clic(Forma, "CmdEliminar_Click")
        ' Deleting marks the vehicle X, removes its custody, copies it to the historial and drops
        ' it from the list, which leaves the second vehicle.
        Assert.AreEqual("X", Valor("Select TipMov From Tbl_Vehiculos Where No_Economico='" & Economico & "'"))
        Assert.AreEqual(0, Valor("Select Count(*) From Tbl_Resguardo Where No_Economico='" & Economico & "'"))
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_VehiculosHistorial Where No_Economico='" & Economico & "'"))
        Assert.AreEqual(1, Forma.ListViewVehiculo.Items.Count)

        ' Suprimir en una cedula elegida con las flechas, sin clic
        Forma = New FrmSeleccionCambios
        Forma.Show()
        Forma.ListViewCedula.Items(0).Selected = True
        ' Invoca passes the Delete key directly, so it works on a cédula that is only selected.
        Invoca(Forma, "ListViewCedula_KeyDown", Forma.ListViewCedula, New KeyEventArgs(Keys.Delete))
        Assert.AreEqual("B", Valor("Select Status From Tbl_CedulaAlta Where Id_Cedula='" & Cedula & "'"))
        ' Suprimir sets the cédula to B and marks both vehicles X. It also removes all custody
        ' rows, and the cédula leaves the list.
        Assert.AreEqual(2, Valor("Select Count(*) From Tbl_Vehiculos Where TipMov='X'"))
        Assert.AreEqual(0, Valor("Select Count(*) From Tbl_Resguardo"))
        Assert.AreEqual(0, Forma.ListViewCedula.Items.Count)
        CollectionAssert.Contains(Mensajes, "La Cédula se ha Eliminado Correctamente")
    End Sub

    <Test>
    Public Sub ListarVehiculosFiltraMuestraSuEstadoYBuscaPorElNumeroAnterior()
        ' Only the first vehicle is set to A before the second is added, so the filter at 556
        ' leaves one row.
        Ejecuta("Update Tbl_Vehiculos Set TipMov='A'")
        AgregaVehiculo("00012080002", "SERIE2")
        Dim Forma As New FrmListaVehiculos
        Forma.Show()
        Assert.AreEqual(2, Forma.ListviewVehiculos.Items.Count)
        Forma.CmbTipMov.SelectedValue = "A"
        Clic(Forma, "CmbTipMov_SelectionChangeCommitted")
        Assert.AreEqual(1, Forma.ListviewVehiculos.Items.Count)

        Forma.ListviewVehiculos.Items(0).Selected = True
        Clic(Forma, "ListviewVehiculos_Click")
        ' TipMov A shows as "Activo", and the earlier number comes from Tbl_RelacionNumeros.
        Assert.AreEqual({Economico, "Activo", "Cédula en Proceso", "345"}, {Forma.TxtEconomico.Text, Forma.TxtEstado.Text, Forma.LblStatusCedula.Text, Forma.TxtEconomicoAnterior.Text})

        Forma.TxtEconomico.Text = ""
        ' With the economic number empty, Buscar uses the earlier number 345 to find the vehicle.
        ' An unknown earlier number clears the box.
        Clic(Forma, "BtnBuscar_Click")
        Assert.AreEqual(Economico, Forma.TxtEconomico.Text)
        Forma.TxtEconomicoAnterior.Text = "999"
        Clic(Forma, "BtnBuscar_Click")
        Assert.AreEqual("", Forma.TxtEconomico.Text)
    End Sub

    <Test>
    Public Sub ModificarNoDePlacaGuardaPlacasYLoQueVaAPatrimonio()
        Dim Forma As New FrmListaVehiculos
        Forma.Show()
        Dim Estado As String = Nothing
        Dialogos("FrmModificarNoPlaca") = Sub(F As Form)
                                              Dim Placa As FrmModificarNoPlaca = F
                                              ' The dialog opens showing BUENO. REGULAR is then
                                              ' stored as R and empty observations are stored as
                                              ' "-".
                                              Estado = Placa.CmbEdoFisico.Text
                                              Placa.TxtPlacas.Text = "NVA-001"
                                              Placa.TxtObservaciones.Text = ""
                                              Placa.CmbEdoFisico.Text = "REGULAR"
                                              F.BeginInvoke(Sub() Clic(Placa, "CmdAceptar_Click"))
                                          End Sub
        Forma.ListviewVehiculos.Items(0).Selected = True
        Clic(Forma, "BtnModificar_Click")
        Assert.AreEqual("BUENO", Estado)
        Assert.AreEqual("NVA-001", Forma.ListviewVehiculos.Items(0).SubItems(7).Text)
        ' The unfiltered query works because the database holds only this vehicle.
        Assert.AreEqual("NVA-001|-|R", Valor("Select Placas & '|' & Observaciones & '|' & EstadoFisico From Tbl_Vehiculos"))
        Assert.AreEqual("NVA-001|-|R", Valor("Select Placas & '|' & Observaciones & '|' & EstadoFisico From Tbl_VehiculosActualizacion Where No_Economico='" & Economico & "'"))
    End Sub

    <Test>
    Public Sub ConsultarAbreElVehiculoSinPoderGuardar()
        Dim Guardar As New List(Of Object)
        ' One handler serves both openings. It records Guardar's state and the serie shown, then
        ' closes the form so the caller continues.
        Dim Consulta As Action(Of Form) = Sub(F As Form)
                                              Guardar.Add(CType(F, FrmCambios).MnuGuardar.Enabled)
                                              Guardar.Add(CType(F, FrmCambios).TxtSerie.Text)
                                              F.Close()
                                          End Sub
        Dialogos("FrmCambios") = Consulta
        Dim Consultas As New FrmConsultas
        Consultas.Show()
        ' Setting the year fills the cédula list and that cédula's vehicles.
        Consultas.CmbEjercicio.Text = "2008"
        Assert.AreEqual(Cedula, Consultas.LvwCedula.Items(0).Text)
        Assert.AreEqual(Economico, Consultas.LvwVehiculos.Items(0).Text)
        Consultas.LvwVehiculos.Items(0).Selected = True
        Clic(Consultas, "CmdDatos_Click")

        Dim Lista As New FrmListaVehiculos
        Lista.Show()
        Lista.ListviewVehiculos.Items(0).Selected = True
        Dialogos("FrmCambios") = Consulta
        Clic(Lista, "CmdDatos_Click")
        Assert.AreEqual({False, "SERIE1", False, "SERIE1"}, Guardar.ToArray())
    End Sub

    <Test>
    Public Sub ElBuscadorDeVehiculosDevuelveElElegidoConMarcaYTipoEnSusColumnas()
        Dim Buscar As New FrmBuscarVehiculo
        ' The handler works on Buscar directly, so after the selection ShowDialog returns with
        ' pubSeleccionar set.
        Dialogos("FrmBuscarVehiculo") = Sub(F As Form)
                                            Buscar.lvwVehiculos.Items(0).Selected = True
                                            Clic(Buscar, "BtnSeleccionar_Click")
                                        End Sub
        Buscar.ShowDialog()
        Assert.IsTrue(Buscar.pubSeleccionar)
        Assert.AreEqual(Economico, Buscar.lvwVehiculos.SelectedItems(0).Text)
        ' Columns are found by their header's Index, so the check holds whatever position marca
        ' and tipo occupy.
        Assert.AreEqual("NISSAN", Buscar.lvwVehiculos.Items(0).SubItems(Buscar.colMarca.Index).Text)
        Assert.AreEqual("SEDAN", Buscar.lvwVehiculos.Items(0).SubItems(Buscar.colTipo.Index).Text)
    End Sub

End Class
