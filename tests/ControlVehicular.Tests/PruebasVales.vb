''' <summary>
''' Tests the gasoline voucher form on a database with employee 7, his active custody of ECO-1, and
''' invoice 5 with 1000 total and 1000 available. Inicia creates and loads the form, and Termina
''' disposes it after each test. Agrega starts a receipt for a vehicle on invoice 5, Captura enters
''' and adds one folio range, and Graba fills use and receiver, saves, and returns what the report
''' viewer received. Recibo inserts receipts directly to create folio conflicts, and Abre runs a
''' menu, fills its parameter dialog and returns the viewer text. The checks cover invoice balances,
''' overlap rejection, log rows and report selection formulas.
''' </summary>
<TestFixture>
Public Class PruebasVales

    ''' <summary>
    ''' One form per test: created in Inicia and disposed in Termina.
    ''' </summary>
    Private Forma As FrmValesGasolina

    <SetUp>
    Public Sub Inicia()
        NuevaBase()
        Ejecuta("Insert Into Cat_Personal (Id_Empleado, Nombre, Apellido_Paterno, Apellido_Materno, Activo) Values (7, 'JUAN', 'PEREZ', 'LOPEZ', True)")
        Ejecuta("Insert Into Tbl_Resguardo (No_Economico, Id_Empleado, Status) Values ('ECO-1', 7, 'A')")
        ' Invoice 5 starts with MontoTotal and MontoDisponible both 1000, which is the base for
        ' every balance figure below.
        Ejecuta("Insert Into Tbl_FacturaValesGasolina Values (5, 'F-100', 'GASOLINERA', 1000, 1000, #01/10/2008#, #01/20/2008#)")
        Forma = New FrmValesGasolina
        ' La rejilla necesita su ventana para mover el renglon actual (Mono)
        Assert.AreNotEqual(IntPtr.Zero, Forma.GrdRecibos.Handle)
        ' Load runs only after the grid's handle exists, so the rows it loads can move the current
        ' row.
        Invoca(Forma, "FrmValesGasolina_Load", Forma, EventArgs.Empty)
    End Sub

    <TearDown>
    Public Sub Termina()
        Forma.Dispose()
    End Sub

    Private Sub Agrega(ByVal Economico As String)
        Clic(Forma, "Agregar_Click")
        Forma.TxtNo_Economico.Text = Economico
        ' Validating is invoked explicitly because no focus change happens here. This is the check
        ' that rejects a vehicle without custody.
        Invoca(Forma, "TxtNo_Economico_Validating", Forma.TxtNo_Economico, New ComponentModel.CancelEventArgs)
        ' The invoice is chosen after validation, so the balance shown is invoice 5's.
        Forma.CmbNoFactura.SelectedValue = 5
    End Sub

    ' Un rango de folios con su valor, como lo captura el usuario
    Private Sub Captura(ByVal Inicial As String, ByVal Final As String, ByVal ValorVale As String)
        Forma.TxtFolio_Inicial.Text = Inicial
        Forma.TxtFolio_Final.Text = Final
        ' The final-folio Validating runs before the value is entered, and the overlap messages
        ' checked in later tests come from these steps.
        Invoca(Forma, "TxtFolio_Final_Validating", Forma.TxtFolio_Final, New ComponentModel.CancelEventArgs)
        Forma.TxtValor_Vale.Text = ValorVale
        ' Adding a range takes (final − initial + 1) × value from the shown balance. For example,
        ' 101–110 at 50.00 is 10 vouchers, or 500.
        Clic(Forma, "BtnAgregarVales_Click")
    End Sub

    Private Function Graba() As String
        Forma.TxtUso.Text = "COMISION"
        Forma.TxtRecibio.Text = "PEDRO"
        ' Visor returns the text the report viewer received while saving, which holds the report
        ' path and selection formula.
        Return Visor(Sub() Clic(Forma, "Grabar_Click"))
    End Function

    Private Sub Recibo(ByVal Folio As Integer, ByVal Factura As Integer, ByVal Economico As String, ByVal Inicial As Integer, ByVal Final As Integer)
        ' The voucher count is derived as Final − Inicial + 1 at value 10. For example, 111–112
        ' gives 2 vouchers, or 20.00, the total checked at 423.
        Ejecuta("Insert Into Tbl_ValesGasolina Values (" & Folio & ", 0, " & Factura & ", '" & Economico & "', #03/05/2008#, " & Inicial & ", " & Final & ", " & (Final - Inicial + 1) & ", 10, 'X', 'Y', '', 0, 0)")
    End Sub

    Private Function Disponible() As Double
        Return Valor("Select MontoDisponible From Tbl_FacturaValesGasolina Where Id_Factura=5")
    End Function

    <Test>
    Public Sub AgregarFacturaLaGuardaYQuedaSeleccionada()
        Agrega("ECO-1")
        ' The handler fills and saves the invoice dialog. Id 40000 passes through its own
        ' Validating before the number, company and "2,500.00" amount are set.
        Dialogos("FrmFacturas") = Sub(F As Form)
                                      Dim Factura As FrmFacturas = F
                                      Factura.TxtId_Factura.Text = "40000"
                                      Invoca(Factura, "TxtId_Factura_Validating", Factura.TxtId_Factura, New ComponentModel.CancelEventArgs)
                                      Factura.TxtNoFactura.Text = "F-200"
                                      Factura.TxtCompañia.Text = "PEMEX"
                                      Factura.TxtMontoTotal.Text = "2,500.00"
                                      Clic(Factura, "BtnGuardar_Click")
                                  End Sub
        Clic(Forma, "BtnAgregarFactura_Click")
        ' A new invoice starts with MontoDisponible equal to its total of 2500.
        Assert.AreEqual(2500, Valor("Select MontoDisponible From Tbl_FacturaValesGasolina Where Id_Factura=40000 And MontoTotal=2500"))
        ' After the dialog closes, the voucher form selects the new invoice and shows its balance.
        Assert.AreEqual(40000, Forma.CmbNoFactura.SelectedValue)
        Assert.AreEqual("2,500.00", Forma.TxtMontoDisponible.Text)
    End Sub

    <Test>
    Public Sub GrabarUnReciboDescuentaLaFacturaEscribeLaBitacoraYMuestraElVale()
        Agrega("ECO-1")
        Captura("101", "110", "50.00")
        ' 10 × 50 + 2 × 100 = 700 spent, which leaves the 300 checked at 321.
        Captura("201", "202", "100.00")
        Dim Texto As String = Graba()
        Assert.AreEqual({"¡ Los vales se guardaron correctamente !"}, Mensajes.ToArray())
        StringAssert.Contains(sRuta & "ReciboValesGasolina.rpt", Texto)
        ' The formula selects receipt 1, the first receipt number assigned on this database.
        StringAssert.Contains("{Tbl_ValesGasolina.FolioRecibo}=1" & vbCrLf, Texto)
        Assert.AreEqual(2, Valor("Select Count(*) From Tbl_ValesGasolina Where FolioRecibo=1 And No_Economico='ECO-1' And Uso='COMISION'"))
        Assert.AreEqual(300, Disponible())
        ' One log row is written per saved range, so two ranges give two rows for receipt 1.
        Assert.AreEqual(2, Valor("Select Count(*) From Tbl_DetalleBitacora Where DescripcionMov Like 'Alta a Vale de Gasolina: No. Económico: ECO-1  Folio: 1%'"))
        Assert.AreEqual("1", Forma.TxtFolioRecibo.Text)

        ' El recibo 2 ya lo tiene otro vehiculo: no se guarda nada y los vales siguen en la forma
        Recibo(2, 5, "ECO-2", 900, 901)
        Mensajes.Clear()
        Agrega("ECO-1")
        Captura("301", "302", "10.00")
        ' Saving fails on the taken receipt number, so the captured range stays in LvwVales and
        ' the invoice balance stays 300.
        Graba()
        StringAssert.StartsWith("No se pudo guardar la información", Mensajes(0))
        Assert.AreEqual(1, Forma.LvwVales.Items.Count)
        Assert.AreEqual(300, Disponible())
    End Sub

    <Test>
    Public Sub UnVehiculoSinResguardoOUnCostoMayorAlSaldoSeRechazan()
        Clic(Forma, "Agregar_Click")
        Forma.TxtNo_Economico.Text = "ECO-9"
        Dim Cancela As New ComponentModel.CancelEventArgs
        ' A vehicle without custody sets Cancel, which keeps focus in the box, and the message
        ' goes first into Mensajes.
        Invoca(Forma, "TxtNo_Economico_Validating", Forma.TxtNo_Economico, Cancela)
        Assert.IsTrue(Cancela.Cancel)
        StringAssert.StartsWith("¡ El vehículo no se encuentra resguardado !", Mensajes(0))

        ' El saldo no alcanza para 2 vales de 1,000; alcanza justo para 20 vales de 50; despues ni un vale de 1
        Clic(Forma, "Cancelar_Click")
        Agrega("ECO-1")
        ' 2 × 1000 = 2000 exceeds 1000 and is rejected. Folio 1 can be used again because rejected
        ' ranges are not added.
        Captura("1", "2", "1,000.00")
        ' 21 × 50 = 1050 is also over 1000, and this gives the message checked as Mensajes(1).
        Captura("1", "21", "50.00")
        ' 20 × 50 = 1000 fits exactly and leaves 0.00, so the single voucher of 1.00 at 351 is
        ' refused. That makes four messages in all, counting the custody one.
        Captura("1", "20", "50.00")
        Captura("21", "21", "1.00")
        Assert.AreEqual(1, Forma.LvwVales.Items.Count)
        Assert.AreEqual("0.00", Forma.TxtMontoDisponible.Text)
        Assert.AreEqual("El monto Total de todos los Vales es mayor que lo disponible en la Factura", Mensajes(1))
        Assert.AreEqual(4, Mensajes.Count)
    End Sub

    <Test>
    Public Sub LosFoliosEncimadosEnLaFacturaOEnLaListaSeRechazan()
        Recibo(1, 5, "ECO-1", 101, 110)
        ' Receipt 2 is on invoice 6 while the form uses invoice 5. Its folios 300–310 are still
        ' rejected at 364.
        Recibo(2, 6, "ECO-1", 300, 310)
        Agrega("ECO-1")
        ' 95–101 ends on folio 101 of receipt 1, and 366's 90–111 spans it. 365's 111–120 touches
        ' no registered folio.
        Captura("95", "101", "10.00")
        Captura("300", "305", "10.00")
        Captura("111", "120", "10.00")
        Captura("90", "111", "10.00")
        Assert.AreEqual({"¡ El folio final ya se encuentra registrado", "¡ El folio final ya se encuentra registrado",
                         "¡ El folio no. 101 ya se encuentra registrado", "¡ El folio no. 101 ya se encuentra registrado"}, Mensajes.ToArray())
        Mensajes.Clear()
        ' 115 is in no saved receipt, so this initial-folio rejection comes from the 111–120 range
        ' already in the form's list.
        Captura("115", "130", "10.00")
        Assert.AreEqual({"¡ El folio inicial ya se encuentra registrado"}, Mensajes.ToArray())
        Assert.AreEqual(2, Forma.LvwVales.Items.Count)
    End Sub

    <Test>
    Public Sub ModificarYEliminarDevuelvenElMontoALaFactura()
        Agrega("ECO-1")
        Captura("101", "110", "50.25")
        ' 10 × 50.25 = 502.50, so the shown balance is 1000 − 502.50 = 497.50.
        Assert.AreEqual("497.50", Forma.TxtMontoDisponible.Text)
        Graba()
        Clic(Forma, "Modificar_Click")
        ' Modificar gives the receipt's amount back to the shown balance before the range is
        ' entered again.
        Assert.AreEqual("1,000.00", Forma.TxtMontoDisponible.Text)
        Captura("101", "104", "50.25")
        Graba()
        ' 4 × 50.25 = 201, so 1000 − 201 = 799 after saving the modified receipt.
        Assert.AreEqual(799, Disponible())
        ' 104 − 101 + 1 gives No_Vales 4 on the existing row, folio 1 subfolio 0, which is updated
        ' rather than duplicated.
        Assert.AreEqual(4, Valor("Select No_Vales From Tbl_ValesGasolina Where FolioRecibo=1 And Subfolio=0"))

        Respuesta = DialogResult.Yes
        Clic(Forma, "Eliminar_Click")
        ' Deleting restores the whole 1000 and removes every voucher row.
        Assert.AreEqual(1000, Disponible())
        Assert.AreEqual(0, Valor("Select Count(*) From Tbl_ValesGasolina"))
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_DetalleBitacora Where DescripcionMov Like 'Se Elimino Vale de Gasolina:%Folio: 1  Subfolio: 0'"))
    End Sub

    <Test>
    Public Sub ModificarUnReciboRechazaLosFoliosDeOtroRecibo()
        Recibo(1, 5, "ECO-1", 1001, 1010)
        Recibo(2, 5, "ECO-1", 1011, 1015)
        Clic(Forma, "Actualizar_Click")
        ' Actualizar loads both receipts, and the grid's GotFocus handler runs before Modificar so
        ' Modificar acts on the current receipt.
        Clic(Forma, "GrdRecibos_GotFocus")
        Clic(Forma, "Modificar_Click")
        ' 1001–1012 reaches folio 1011, which belongs to receipt 2. It is reported twice and
        ' nothing is added to the list.
        Captura("1001", "1012", "10.00")
        Assert.AreEqual({"¡ El folio no. 1011 ya se encuentra registrado", "¡ El folio no. 1011 ya se encuentra registrado"}, Mensajes.ToArray())
        Assert.AreEqual(0, Forma.LvwVales.Items.Count)
    End Sub

    <Test>
    Public Sub BuscarFiltraLosRecibosPorVehiculo()
        Recibo(1, 5, "ECO-1", 101, 110)
        Recibo(2, 5, "ECO-2", 111, 112)
        Clic(Forma, "Actualizar_Click")
        Assert.AreEqual(2, CType(Forma.GrdRecibos.DataSource, DataSet).Tables(0).Rows.Count)
        ' El icono del dialogo se lee de ..\Iconos, junto a la carpeta del programa
        Dim Carpeta As String = Environment.CurrentDirectory
        ' The path goes five levels up from the test directory into ControlVehicular/bin. It is
        ' restored in Finally so later tests keep the original directory.
        Environment.CurrentDirectory = IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "..", "..", "ControlVehicular", "bin")
        Try
            Abre("Buscar_Click", "FrmMiParametro", "TxtMiParametro", "ECO-2")
        Finally
            Environment.CurrentDirectory = Carpeta
        End Try
        Assert.AreEqual(1, CType(Forma.GrdRecibos.DataSource, DataSet).Tables(0).Rows.Count)
        Assert.AreEqual("ECO-2", Forma.GrdRecibos(0, 1))
        ' ECO-2's receipt has 2 vouchers at 10, which gives 20.00.
        Assert.AreEqual("20.00", Forma.TxtTotalenVales.Text)
    End Sub

    ' Corre un menu; en su dialogo, si lo hay, pone los valores (control, valor, ...) y acepta. Da lo que mostro el visor
    Private Function Abre(ByVal Menu As String, ByVal Dialogo As String, ParamArray Valores() As Object) As String
        ' Valores holds (control name, value) pairs read with step 2, so it must have an even
        ' length. An empty Dialogo means the menu opens no parameter dialog.
        If Dialogo <> "" Then Dialogos(Dialogo) = Sub(F As Form)
                                                      For i As Integer = 0 To Valores.Length - 1 Step 2
                                                          ' Controls(name) searches only direct children of
                                                          ' the dialog.
                                                          Dim C As Control = F.Controls(Valores(i))
                                                          ' Each type check is independent. A control matching
                                                          ' none of them is left unchanged, but BtnAceptar is
                                                          ' still clicked.
                                                          If TypeOf C Is DateTimePicker Then CType(C, DateTimePicker).Value = Valores(i + 1)
                                                          If TypeOf C Is ListControl Then CType(C, ListControl).SelectedValue = Valores(i + 1)
                                                          If TypeOf C Is TextBox Then C.Text = Valores(i + 1)
                                                      Next
                                                      Clic(F, "BtnAceptar_Click")
                                                  End Sub
        Return Visor(Sub() Clic(Forma, Menu))
    End Function

    <Test>
    Public Sub CadaReporteLlegaAlVisorConSuFormulaYPeriodo()
        ' Marzo holds 1–31 March 2008 and is reused, with Concat appending each dialog's extra
        ' pair.
        Dim Marzo() As Object = {"DtpFec_Inicial", #3/1/2008#, "DtpFec_Final", #3/31/2008#}
        ' Parameter 1 shows the period as dd/MM/yyyy, while the formula in Rango writes the same
        ' dates as MM/dd/yyyy between # marks.
        Dim Periodo As String = "Parámetro 1: DEL 01/03/2008 AL 31/03/2008" & vbCrLf & "Fórmula de selección: "
        Dim Rango As String = "{Tbl_ValesGasolina.Fec_Entrega} In (# 03/01/2008 #) To (# 03/31/2008 #)"
        ' General reports take the plain title from GetTitulo1() as parameter 0 and need no
        ' dialog.
        StringAssert.Contains(sRuta & "ValesGasolina.rpt" & vbCrLf & "Parámetro 0: " & GetTitulo1(), Abre("ReporteValesGasGeneral_Click", ""))
        StringAssert.Contains(Periodo & "{Tbl_ValesGasolina.No_Economico}='ECO-1' And " & Rango,
            Abre("ReporteValesGasNoEconomico_Click", "FrmMiParametroEconPeriodo", Marzo.Concat({"TxtMiParametro", "ECO-1"}).ToArray()))
        StringAssert.Contains(Periodo & "{Tbl_Vehiculos.Cve_Area}='000120100000000' And " & Rango,
            Abre("ReporteValesGasUbicacion_Click", "FrmMiParametroUbica", Marzo.Concat({"CmbId_Area", "000120100000000"}).ToArray()))
        StringAssert.Contains(sRuta & "ConsecutivoFolios.rpt", Abre("ReporteValesGasNoFolio_Click", ""))
        Dim Texto As String = Abre("ReporteValesGasDotacionSem_Click", "FrmMiParametroComboBox", "CmbNoFactura", 5)
        StringAssert.Contains("DotacionSemanal.rpt", Texto)
        StringAssert.Contains("Fórmula de selección: {Tbl_ValesGasolina.Id_Factura}=5", Texto)
        Texto = Abre("ReporteValesGasDotacionMen_Click", "FrmMiParametroPeriodo", Marzo)
        StringAssert.Contains("DotacionMensual.rpt", Texto)
        StringAssert.Contains(Periodo & Rango, Texto)
        Texto = Abre("BitacoraFactura_Click", "FrmMiParametroComboBox", "CmbNoFactura", 5)
        StringAssert.Contains("BitacoraValesGasolina.rpt", Texto)
        StringAssert.Contains("Fórmula de selección: {Tbl_ValesGasolina.Id_Factura}=5", Texto)
        StringAssert.Contains(Periodo & Rango, Abre("BitacoraFecha_Click", "FrmMiParametroPeriodo", Marzo))
        StringAssert.Contains(sRuta & "ListadoFacturas.rpt", Abre("ReporteListadoFacturas_Click", ""))
        For Each Menu As String In {"ReporteValesGasolina_Click", "Imprimir_Click"}
            Texto = Abre(Menu, "FrmMiParametroFecEntrega", "TxtMiParametro", "12", "DtpFec_Parametro", #3/25/2008#)
            StringAssert.Contains("ReciboValesGasolina.rpt", Texto)
            ' The expected date is built with CStr, so the formula is compared in the current
            ' culture's format.
            StringAssert.Contains("{Tbl_ValesGasolina.FolioRecibo}=12 And {Tbl_ValesGasolina.Fec_Entrega}=# " & CStr(#3/25/2008#) & " #", Texto)
        Next
    End Sub

End Class
