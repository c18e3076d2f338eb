''' <summary>
''' Drives the vehicle custody form through assigning, modifying and removing a custody, through
''' rejecting vehicles that don't fit the chosen operation, and through printing. SetUp seeds two
''' altas (patrimony and dependency) and five vehicles with different TipMov values, gives two of
''' them an active custody, and shows a fresh form. Carga picks the operation from the menu and
''' loads a vehicle with Enter. Resguardo reads fields by economic number from the custody table or
''' from a table given as an argument. Cargar_DatosVehiculo is also called directly with an
''' operation code, and an empty string means the vehicle is accepted.
''' </summary>
<TestFixture>
Public Class PruebasResguardos

    ''' <summary>
    ''' Libre has TipMov 'A' and no custody. Resguardado and DeDependencia both have custody, but
    ''' they are linked to the patrimony alta and the dependency alta respectively.
    ''' </summary>
    Const Libre As String = "00012250001", Resguardado As String = "00012250002", DeDependencia As String = "00012251003"
    Private F As FrmResguardos

    <SetUp>
    Public Sub Inicia()
        NuevaBase()
        Ejecuta("Insert Into Tbl_CedulaAlta (Id_Cedula, Cve_Dep, YearGenerado, NoCedula, Fecha_Mov, Status, Tipo) Values " &
                "('000122025000001', '00012', 2025, 1, #01/02/2025#, 'P', 'P'), ('000122025100001', '00012', 2025, 1, #01/02/2025#, 'P', 'D')")
        Vehiculo(Libre, "0", "A")
        Vehiculo(Resguardado, "0", "R")
        Vehiculo(DeDependencia, "1", "R")
        Vehiculo("00012250004", "0", "X")
        Vehiculo("00012250005", "0", "S")
        For Each No As String In {Resguardado, DeDependencia}
            ' Both custody rows have status 'P', employee 1 and 100 km.
            Ejecuta("Insert Into Tbl_Resguardo Values ('" & No & "', 1, '00012', #01/02/2025#, 100, 'R', 'B', 'B', 'B', 'B', 'B', 'B', '-', '-', '-', '-', '-', '-', '-', 'P')")
        Next
        F = New FrmResguardos
        F.Show()
    End Sub

    <TearDown>
    Public Sub Termina()
        F.Close()
    End Sub

    Private Sub Vehiculo(ByVal No As String, ByVal Tipo As String, ByVal TipMov As String)
        Ejecuta("Insert Into Tbl_Vehiculos (Id_Cedula, No_Economico, Cve_Marca, Cve_Tipo, Cve_Linea, Cve_Clase, Modelo, Serie, Color, NoPuertas, NoCilindros, " &
                "EstadoFisico, Placas, Fecha_Mov, Cve_Area, TipMov, Historial) Values ('000122025" & Tipo & "00001', '" & No & "', 1, 1, 1, 1, 2020, 'S" & No &
                "', 'BLANCO', 4, 4, 'B', 'ABC123', #01/02/2025#, '000120100000000', '" & TipMov & "', 'Alta del Vehículo')")
    End Sub

    ' Escoge la operacion del menu y da Enter en el numero economico
    Private Sub Carga(ByVal Menu As String, ByVal No As String)
        Clic(F, Menu)
        F.txtNumEcon.Text = No
        Invoca(F, "txtNumEcon_KeyPress", F.txtNumEcon, New KeyPressEventArgs(ChrW(13)))
    End Sub

    Private Function Resguardo(ByVal Campos As String, ByVal No As String, Optional ByVal Tabla As String = "Tbl_Resguardo") As Object
        ' Campos can be an expression that joins fields with &, so one query returns several
        ' values as a single string.
        Return Valor("Select " & Campos & " From " & Tabla & " Where No_Economico='" & No & "'")
    End Function

    <Test>
    Public Sub AsignarDaElVehiculoAlEmpleadoConSuArea()
        ' El vehiculo elegido con el buscador se carga como con Enter en su numero
        Clic(F, "mnuAsingar_Click")
        ' The search dialog handler must be registered before the button click that opens it.
        Dialogos("FrmBuscarVehiculo") = Sub(B As Form)
                                            Dim Buscar As FrmBuscarVehiculo = B
                                            Buscar.lvwVehiculos.FindItemWithText(Libre).Selected = True
                                            Clic(Buscar, "BtnSeleccionar_Click")
                                        End Sub
        Clic(F, "BtnBuscarAuto_Click")
        Assert.IsTrue(F.tctlResguardo.Enabled)
        Assert.AreEqual({"NISSAN", "TSURU", "SEDAN", "AUTOMOVIL", "2020", "BUENO"}, {F.lblMarca.Text, F.lblLinea.Text, F.lblTipo.Text, F.lblClase.Text, F.lblModelo.Text, F.lblEdoFis.Text})
        Assert.AreEqual("LIC. MARIA GARCIA MORALES", F.txtTitularDep.Text)
        F.CmbEmpleado.SelectedValue = 1
        Clic(F, "CmbEmpleado_SelectionChangeCommitted")
        ' Choosing the employee copies its RFC and location onto the form, and the employee's area
        ' goes into txtUbicacion.Tag.
        Assert.AreEqual({"PELJ800101AB1", "SECRETARIA DE ADMINISTRACION", "000120000000000"}, {F.txtRFC.Text, F.txtUbicacion.Text, F.txtUbicacion.Tag})
        F.CmbMotor.SelectedIndex = 0

        ' Sin kilometraje no se graba
        Clic(F, "mnuGuardar_Click")
        Assert.AreEqual({"Teclee el Kilometraje con el que se entrega el Vehículo"}, Mensajes.ToArray())
        Assert.AreEqual(0, Resguardo("Count(*)", Libre))

        ' Las condiciones sin calificar quedan en blanco
        F.txtkm.Text = "1500"
        Clic(F, "mnuGuardar_Click")
        Assert.AreEqual("Alta de Resguardo Vehicular con Éxito", Mensajes.Last())
        ' Brakes were never rated, so they are stored as a single space, while the motor takes 'B'
        ' from index 0 and the new custody gets status 'N'.
        Assert.AreEqual("1|N|B| |-", Resguardo("Id_Empleado & '|' & Status & '|' & Edo_Motor & '|' & Edo_Frenos & '|' & Observaciones", Libre))
        Assert.AreEqual(1500, Resguardo("Km_Recibe", Libre))
        ' TipMov and EstadoFisico both become 'R', the vehicle's area is replaced by the
        ' employee's area, and Historial is rewritten with the custodian.
        Assert.AreEqual("RR000120000000000|Resguardado por : JUAN PEREZ LOPEZ", Resguardo("TipMov & EstadoFisico & Cve_Area & '|' & Historial", Libre, "Tbl_Vehiculos"))
        ' The vehicle's previous history text is kept in Tbl_VehiculosHistorial before being
        ' overwritten.
        Assert.AreEqual("Alta del Vehículo", Resguardo("Historial", Libre, "Tbl_VehiculosHistorial"))
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_DetalleBitacora Where DescripcionMov Like 'Asignó Resguardo del Economico: " & Libre & "%'"))
        Assert.AreEqual("", F.txtNumEcon.Text)
    End Sub

    <Test>
    Public Sub ModificarCopiaElResguardoAlHistorialYLoCambia()
        Carga("mnuModificar_Click", Resguardado)
        ' The stored custody loads back: employee 1, 100 km, and the motor shown as REGULAR.
        Assert.AreEqual({"1", "100", "REGULAR", "000120000000000"}, {CStr(F.CmbEmpleado.SelectedValue), F.txtkm.Text, F.CmbMotor.Text, F.txtUbicacion.Tag})
        F.txtkm.Text = "250"
        F.CmbFrenos.SelectedIndex = 2
        Clic(F, "mnuGuardar_Click")

        Assert.AreEqual({"Modificación de Resguardo Vehicular con exito"}, Mensajes.ToArray())
        ' The old row is copied first (100 km, status P, brakes B), and then the live row takes
        ' the new values: 250 km, status M, brakes M from index 2.
        Assert.AreEqual({100, "PB"}, {Resguardo("Km_Recibe", Resguardado, "Tbl_ResguardoHistorial"), Resguardo("Status & Edo_Frenos", Resguardado, "Tbl_ResguardoHistorial")})
        Assert.AreEqual({250, "MM"}, {Resguardo("Km_Recibe", Resguardado), Resguardo("Status & Edo_Frenos", Resguardado)})
        ' Modifying leaves the vehicle's TipMov and area unchanged.
        Assert.AreEqual("R000120000000000", Resguardo("TipMov & Cve_Area", Resguardado, "Tbl_Vehiculos"))
    End Sub

    <Test>
    Public Sub QuitarDevuelveElVehiculoALaDependenciaYGuardaElResguardo()
        ' Patrimonio: el resguardo queda marcado B
        Carga("mnuQuitar_Click", Resguardado)
        ' When removing a custody, the km and employee fields are locked, so saving uses the
        ' stored values.
        Assert.IsTrue(F.txtkm.ReadOnly And Not F.CmbEmpleado.Enabled)
        Clic(F, "mnuGuardar_Click")
        Assert.AreEqual("B", Resguardo("Status", Resguardado))
        Assert.AreEqual("P", Resguardo("Status", Resguardado, "Tbl_ResguardoHistorial"))
        ' The vehicle goes back to 'A' and gets the area of its own records back.
        Assert.AreEqual("A000120000000000|Resguardo quitado a: JUAN PEREZ LOPEZ", Resguardo("TipMov & Cve_Area & '|' & Historial", Resguardado, "Tbl_Vehiculos"))

        ' Dependencia: el resguardo se borra, despues de copiarse al historial
        Carga("mnuQuitar_Click", DeDependencia)
        Clic(F, "mnuGuardar_Click")
        Assert.AreEqual(0, Resguardo("Count(*)", DeDependencia))
        Assert.AreEqual(1, Resguardo("Count(*)", DeDependencia, "Tbl_ResguardoHistorial"))
        Assert.AreEqual("A", Resguardo("TipMov", DeDependencia, "Tbl_Vehiculos"))
        Assert.AreEqual(2, Mensajes.Count)

        ' Sin resguardo vigente ya no se puede modificar ni quitar
        StringAssert.Contains("no tiene Resguardo", Cargar_DatosVehiculo(Resguardado, 2, F))
    End Sub

    <Test>
    Public Sub UnVehiculoQueNoAdmiteLaOperacionSeRechaza()
        Carga("mnuAsingar_Click", Resguardado)
        ' Assigning requires a vehicle with no custody, so the form refuses and keeps the tab
        ' disabled.
        Assert.AreEqual({"El Vehículo ya tiene Resguardo, utilice Modificar o Quitar"}, Mensajes.ToArray())
        Assert.IsFalse(F.tctlResguardo.Enabled)

        StringAssert.Contains("no existe", Cargar_DatosVehiculo("00012259999", 1, F))
        ' A vehicle with TipMov 'X' is reported as not existing, and one with 'S' is refused with
        ' the pending baja reason.
        StringAssert.Contains("no existe", Cargar_DatosVehiculo("00012250004", 3, F))
        Assert.AreEqual("El Vehículo no está disponible: Solicitud de Baja", Cargar_DatosVehiculo("00012250005", 1, F))
        StringAssert.Contains("no tiene Resguardo", Cargar_DatosVehiculo(Libre, 2, F))
        StringAssert.Contains("no tiene Resguardo", Cargar_DatosVehiculo(Libre, 3, F))
        Assert.AreEqual("", Cargar_DatosVehiculo(Libre, 1, F))
        ' Loading the custody for removal also stores its starting status in StatusIni, which is
        ' 'P' here.
        Assert.AreEqual("", Cargar_DatosVehiculo(Resguardado, 3, F))
        Assert.AreEqual("P", F.StatusIni)
    End Sub

    <Test>
    Public Sub ImprimirAbreElReporteDeResguardosConElFiltro()
        Dialogos("FrmMiParametroResguardo") = Sub(P As Form)
                                                  Dim Parametro As FrmMiParametroResguardo = P
                                                  Parametro.CmbFiltrar.SelectedIndex = 1
                                                  Parametro.CmbEmpleado.SelectedValue = 1
                                                  Clic(Parametro, "BtnAceptar_Click")
                                              End Sub
        Dim Texto As String = Visor(Sub() Clic(F, "mnuImprimir_Click"))
        StringAssert.Contains(sRuta & "Resguardo.rpt", Texto)
        StringAssert.Contains("Parámetro 1: " & GetTitulo2(), Texto)
        ' Filter option 1 with employee 1 becomes a formula on Id_Empleado only.
        StringAssert.Contains("Fórmula de selección: {RptResguardo.Id_Empleado}=1", Texto)
    End Sub

End Class
