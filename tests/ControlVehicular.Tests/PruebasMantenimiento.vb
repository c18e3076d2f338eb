''' <summary>
''' Covers the vehicle maintenance form in its add, modify and delete modes, plus its report dialog
''' and its input checks. Forma invokes the form's Load handler and then the mode method by name.
''' Enter types a value and sends a carriage-return keypress to that box's KeyPress handler, which
''' is how a vehicle or folio is loaded. Services are picked by their key in column 1 of the list,
''' and Servicios reads the saved ones back from Tbl_ListaServicios. SetUp leaves one vehicle in the
''' table for every test.
''' </summary>
<TestFixture>
Public Class PruebasMantenimiento

    Private Const Area As String = "000120000000000"

    <SetUp>
    Public Sub Inicia()
        NuevaBase()
        ' Only this one vehicle exists, with TipMov 'R' and its area set to Area, so lookups of
        ' other numbers fail.
        Ejecuta("Insert Into Tbl_Vehiculos (Id_Cedula,No_Economico,Cve_Marca,Cve_Tipo,Cve_Linea,Cve_Clase,Modelo,Serie,Color,NoPuertas,NoCilindros,EstadoFisico,Placas,Cve_Area,TipMov) " &
                "Values('12008101','21000050001',1,1,1,1,2005,'SERIE1','BLANCO',4,4,'B','ABC123','" & Area & "','R')")
    End Sub

    Private Function Forma(ByVal Modo As String) As FrmMantenimiento
        Dim F As New FrmMantenimiento
        Invoca(F, "FrmMantenimiento_Load", F, EventArgs.Empty)
        ' The mode is picked by calling the form's own method by name, so the strings passed in
        ' must match its method names exactly.
        Invoca(F, Modo)
        Return F
    End Function

    Private Sub Enter(ByVal F As FrmMantenimiento, ByVal Caja As TextBox, ByVal Texto As String)
        Caja.Text = Texto
        Invoca(F, Caja.Name & "_KeyPress", Caja, New KeyPressEventArgs(ChrW(13)))
    End Sub

    ' Marca solo los servicios con esas claves
    Private Sub Marca(ByVal F As FrmMantenimiento, ByVal ParamArray Claves() As String)
        For Each Elemento As ListViewItem In F.lvwServicios.Items
            ' Each item is set explicitly, so items not named are unchecked, and an empty list
            ' clears every service.
            Elemento.Checked = Array.IndexOf(Claves, Elemento.SubItems(1).Text) >= 0
        Next
    End Sub

    Private Function Marcados(ByVal F As FrmMantenimiento) As String
        Dim Claves As New List(Of String)
        For Each Elemento As ListViewItem In F.lvwServicios.Items
            If Elemento.Checked Then Claves.Add(Elemento.SubItems(1).Text)
        Next
        Return String.Join(",", Claves)
    End Function

    Private Function Servicios(ByVal Folio As Integer) As String
        Dim Claves As New List(Of String)
        ' Only ids 1 to 5 are probed, so any saved service with another id would not appear in the
        ' result.
        For Each Id As Object In New Object() {1, 2, 3, 4, 5}
            If Valor("Select Count(*) From Tbl_ListaServicios Where Cve_Mantenimiento=" & Folio & " And Id_Servicio=" & Id) > 0 Then Claves.Add(Id)
        Next
        Return String.Join(",", Claves)
    End Function

    Private Sub Graba(ByVal F As FrmMantenimiento, ByVal Km As String, ByVal Importe As String, ByVal ParamArray Claves() As String)
        ' The vehicle is re-entered on every call, so a form that failed an earlier lookup can
        ' still be used for later attempts.
        Enter(F, F.txtNumEcon, "21000050001")
        F.txtDescripServicio.Text = "SERVICIO DE PRUEBA"
        F.txtNumFactura.Text = "F-100"
        F.txtImporte.Text = Importe
        F.txtKm.Text = Km
        ' Correctivo here is what gets saved as Tipo_Mantenimiento '1' in the first test.
        F.CmbTaller.SelectedValue = 1
        F.rbtnCorrectivo.Checked = True
        Marca(F, Claves)
        Invoca(F, "Guardar")
    End Sub

    Private Sub Registro()
        ' Folio 1 saved as type '0', with services 1 and 3. The modify test shows this as
        ' Preventivo with those two boxes checked.
        Ejecuta("Insert Into Tbl_Mantenimiento Values(1,'21000050001','CAMBIO DE ACEITE','" & Area & "',#03/05/2008#,'F-1',1500,1,12000,'0','-')")
        Ejecuta("Insert Into Tbl_ListaServicios Values(1,1)")
        Ejecuta("Insert Into Tbl_ListaServicios Values(1,3)")
    End Sub

    <Test>
    Public Sub AgregarGuardaElMantenimientoConSusServiciosBajoElFolioSiguiente()
        Dim F As FrmMantenimiento = Forma("Agregar")
        Enter(F, F.txtNumEcon, "21000050001")
        ' Entering the number fills the vehicle labels, and the button's Tag takes the vehicle's
        ' area, which is the value the save writes to Cve_Area.
        Assert.AreEqual({"NISSAN", "TSURU", "SEDAN", "AUTOMOVIL", "ABC123", Area},
                        {F.lblMarca.Text, F.lblLinea.Text, F.lblTipo.Text, F.lblClase.Text, F.lblPlacas.Text, F.BtnBuscarMantto.Tag})
        Graba(F, "12000", "1500.50", "1", "3")
        ' A second, fresh form gets folio 2, so numbering comes from the stored data and not from
        ' the form instance.
        Graba(Forma("Agregar"), "13000", "800", "2")

        Assert.AreEqual({"Alta de Mantenimiento Vehicular con exito con Folio:  1", "Alta de Mantenimiento Vehicular con exito con Folio:  2"}, Mensajes.ToArray())
        Assert.AreEqual(1500.5, Valor("Select Importe From Tbl_Mantenimiento Where Cve_Mantenimiento=1 And No_Economico='21000050001' And Cve_Area='" & Area & "' And Tipo_Mantenimiento='1' And Kilometraje=12000"))
        Assert.AreEqual("1,3", Servicios(1))
        Assert.AreEqual("2", Servicios(2))
        ' The trailing '_' matches a single character, so the log entries for folio 1 and folio 2
        ' both match the pattern.
        Assert.AreEqual(2, Valor("Select Count(*) From Tbl_DetalleBitacora Where DescripcionMov Like 'Agrego mantenimiento al vehiculo 21000050001 con Folio_'"))
        ' After a successful save the first form clears the number box, ready for the next record.
        Assert.AreEqual("", F.txtNumEcon.Text)
    End Sub

    <Test>
    Public Sub ModificarMuestraElFolioBuscadoYGuardaLosServiciosMarcados()
        Registro()
        Dim F As FrmMantenimiento = Forma("Actualizar")
        ' The search dialog finds the vehicle's maintenance records and selects the first, which
        ' is folio 1 from Registro.
        Dialogos("FrmBuscarMantto") = Sub(D As Form)
                                          Dim B As FrmBuscarMantto = D
                                          B.txtNumEcon.Text = "21000050001"
                                          Clic(B, "BtnBuscarVeh_Click")
                                          B.lvwMantto.Items(0).Selected = True
                                          Clic(B, "BtnSeleccionar_Click")
                                      End Sub
        Clic(F, "BtnBuscarMantto_Click")
        ' txtNumEcon.Tag carries the same number as the box, and the delete test relies on that
        ' same Tag.
        Assert.AreEqual({"1", "21000050001", "21000050001", "ABC123", "CAMBIO DE ACEITE", "F-1", "12000"},
                        {F.txtMantto.Text, F.txtNumEcon.Text, F.txtNumEcon.Tag, F.lblPlacas.Text, F.txtDescripServicio.Text, F.txtNumFactura.Text, F.txtKm.Text})
        Assert.AreEqual(New Date(2008, 3, 5), F.dtpFechaServicio.Value.Date)
        Assert.AreEqual(1, F.CmbTaller.SelectedValue)
        Assert.IsTrue(F.rbtnPreventivo.Checked)
        Assert.AreEqual("1,3", Marcados(F))
        ' In modify mode the vehicle box is locked after a folio is loaded, so only the
        ' maintenance data can change.
        Assert.IsFalse(F.txtNumEcon.Enabled)

        ' Service 3 is unchecked and 5 is checked, so the saved list must become 1,5 and not
        ' 1,3,5.
        Marca(F, "1", "5")
        F.txtImporte.Text = "2000"
        Invoca(F, "Guardar")
        Assert.AreEqual({"Modificación de Mantenimiento Vehicular con exito"}, Mensajes.ToArray())
        Assert.AreEqual("1,5", Servicios(1))
        Assert.AreEqual(2000, Valor("Select Importe From Tbl_Mantenimiento Where Cve_Mantenimiento=1 And Cve_Area='" & Area & "'"))
    End Sub

    <Test>
    Public Sub EliminarBorraElMantenimientoConSusServicios()
        Registro()
        Dim F As FrmMantenimiento = Forma("Eliminar")
        ' Entering the folio loads the record, and its vehicle number ends up in txtNumEcon.Tag.
        Enter(F, F.txtMantto, "1")
        Assert.AreEqual("21000050001", F.txtNumEcon.Tag)
        Invoca(F, "Guardar")
        Assert.AreEqual({"Eliminación de registro de Mantenimiento con exito"}, Mensajes.ToArray())
        Assert.AreEqual(0, Valor("Select Count(*) From Tbl_Mantenimiento"))
        ' The service rows of the folio go along with the maintenance row.
        Assert.AreEqual(0, Valor("Select Count(*) From Tbl_ListaServicios"))
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_DetalleBitacora Where DescripcionMov Like 'Borro registro de Mantenimiento%'"))
    End Sub

    <Test>
    Public Sub ElReporteDeMantenimientoLlevaLasOpcionesDelDialogo()
        Dim Responsable As String = Nothing
        Dialogos("FrmMiParametroMantto") = Sub(D As Form)
                                               Dim P As FrmMiParametroMantto = D
                                               Responsable = P.TxtNom_Res_AMtto.Text
                                               P.ChkLista.Checked = False
                                               P.chkNoEcon.Checked = True
                                               P.txtNumEcon.Text = "21000050001"
                                               ' The two dates fall on the same day, and the start
                                               ' time is later than the end time.
                                               P.chkFechaInicial.Checked = True
                                               ' El mismo dia en las dos fechas, cada una con su hora
                                               P.dtpFechaInicial.Value = New Date(2008, 1, 31, 10, 0, 0)
                                               P.chkFechaFinal.Checked = True
                                               P.dtpFechaFinal.Value = New Date(2008, 1, 31, 9, 0, 0)
                                               ' Despues del tick del reloj, que asi cierra un aviso
                                               P.BeginInvoke(Sub() Clic(P, "BtnAceptar_Click"))
                                           End Sub
        Dim Texto As String = Visor(Sub() Clic(New FrmMantenimiento, "mnuRptVehiculos_Click"))

        Assert.AreEqual("PEDRO RAMIREZ", Responsable)
        ' Visor returns a text description of the report that was opened, and the asserts search
        ' that text.
        StringAssert.Contains(sRuta & "Mantenimiento.rpt", Texto)
        StringAssert.Contains("Parámetro 3: RESPONSABLE DEL AREA DE MANTTO.: PEDRO RAMIREZ", Texto)
        ' Only the date part reaches the formula, so the later start time does not make the range
        ' empty: both ends are #01/31/2008#.
        StringAssert.Contains("{Tbl_Mantenimiento.No_Economico}='21000050001' And {Tbl_Mantenimiento.Fecha_Servicio}>=#01/31/2008# And {Tbl_Mantenimiento.Fecha_Servicio}<=#01/31/2008#", Texto)
    End Sub

    <Test>
    Public Sub ElVehiculoFaltanteLosDatosNoNumericosYSinServiciosNoSeGuardan()
        Dim F As FrmMantenimiento = Forma("Agregar")
        ' An unknown number produces only the lookup message. Graba then reloads the real vehicle,
        ' so each call after this trips exactly one check.
        Enter(F, F.txtNumEcon, "99")
        Graba(F, "mucho", "800", "1")
        Graba(F, "100", "ochocientos", "1")
        Graba(F, "100", "800")
        ' Bad kilometres, a bad amount and no checked services are each rejected on their own, in
        ' that order, and nothing is saved.
        Assert.AreEqual({"No existe el Vehículo con No. Económico 99", "Teclee el Kilometraje con el que se entrega el Vehículo",
                         "Teclee el Importe de la Factura", "Debe seleccionar al menos un Servicio"}, Mensajes.ToArray())
        Assert.AreEqual(0, Valor("Select Count(*) From Tbl_Mantenimiento"))
    End Sub

End Class
