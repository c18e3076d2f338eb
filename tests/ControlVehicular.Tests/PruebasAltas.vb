''' <summary>
''' Tests vehicle registration on FrmAltas against one seeded alta cédula whose economic-number
''' counter starts at 1. Altas opens the form without a modal wait, and Captura fills the required
''' fields, fires the combo handlers a user's choice would fire, and saves. The tests check the
''' numbers handed out, the vehicle, resguardo and log rows, the messages of refused saves, and
''' moving temporary transfer vehicles into the cédula.
''' </summary>
<TestFixture>
Public Class PruebasAltas

    ' Cedula de alta de dependencia 00012, año 2008, tipo 1, numero 1, con su contador de economicos
    Private Const Cedula As String = "00012200811"

    <SetUp>
    Public Sub Inicia()
        NuevaBase()
        Ejecuta("Insert Into Tbl_CedulaAlta(Id_Cedula,Cve_Dep,YearGenerado,NoCedula,Fecha_Mov,Status,Observaciones,Tipo) Values('" & Cedula & "','00012',2008,1,#03/15/2008#,'D','-','D')")
        ' The counter key is the first ten characters of Cedula. The counter ends one past the
        ' last number given: two saves give 001 and 002 and leave 3, and one save leaves 2.
        Ejecuta(Mod_InstruccionSQL.IniciaContadorAnual("0001220081", 1, "Cedula"))
    End Sub

    ' La forma como la abre Inicializa_Alta, mostrada sin esperar para que la prueba la use
    Private Function Altas() As FrmAltas
        Dim F As New FrmAltas
        F.TxtDependencia.Text = NombreDep
        F.TxtCedula.Text = Cedula
        F.DtFechaCedula.Value = #3/15/2008#
        ' Show, not ShowDialog, keeps the form non-modal, so the timer leaves it alone and handles
        ' only its message boxes.
        F.Show()
        Return F
    End Function

    ' Captura un vehiculo con los datos obligatorios, eligiendo marca, linea y empleado como el usuario
    Private Sub Captura(ByVal F As FrmAltas, ByVal Serie As String, Optional ByVal Empleado As Boolean = True, Optional ByVal OtraMarca As Integer = 0)
        F.TxtSerie.Text = Serie
        F.TxtMotor.Text = "M-" & Serie
        F.TxtColor.Text = "BLANCO"
        F.TxtPlacas.Text = "ABC123"
        F.TxtFactura.Text = "F-1"
        F.TxtImporte.Text = "150000"
        F.TxtKilometrajeInicial.Text = "10"
        F.CmbMarca.SelectedValue = 1
        ' Setting SelectedValue in code does not raise SelectionChangeCommitted, so each handler
        ' is called as a user's choice would fire it.
        Clic(F, "CmbMarca_SelectionChangeCommitted")
        F.CmbLinea.SelectedValue = 1
        Clic(F, "CmbLinea_SelectionChangeCommitted")
        ' Picking a second brand after the line makes the form reload line and type for that
        ' brand. The save test expects 2 for all three on the second vehicle.
        If OtraMarca > 0 Then
            F.CmbMarca.SelectedValue = OtraMarca
            Clic(F, "CmbMarca_SelectionChangeCommitted")
        End If
        F.CmbEmpleado.SelectedValue = 1
        ' With Empleado False the combo holds a value, but its handler never runs, so the form has
        ' no employee for the save.
        If Empleado Then Clic(F, "CmbEmpleado_SelectionChangeCommitted")
        Clic(F, "MnuGuardar_Click")
    End Sub

    <Test>
    Public Sub AceptarEnCapturarDatosAbreLaCapturaConLaCedulaYSusCatalogos()
        Dim Vistos As New List(Of String)
        ' FrmAltas opens modally from CmdAceptar, and the timer removes this entry before running
        ' it. This action does not close the form, so the next tick finds no entry and closes it.
        Dialogos("FrmAltas") = Sub(Forma As Form)
                                   Dim F As FrmAltas = Forma
                                   F.CmbMarca.SelectedValue = 1
                                   Clic(F, "CmbMarca_SelectionChangeCommitted")
                                   F.CmbLinea.SelectedValue = 1
                                   Clic(F, "CmbLinea_SelectionChangeCommitted")
                                   F.CmbEmpleado.SelectedValue = 1
                                   Clic(F, "CmbEmpleado_SelectionChangeCommitted")
                                   Vistos.AddRange({F.TxtDependencia.Text, F.TxtCedula.Text, F.DtFechaCedula.Value.ToString("yyyy-MM-dd"), F.ChkTipoCedula.Checked.ToString(), _
                                                    F.TxtTitular.Text, F.CmbLinea.Text, F.CmbTipo.Text, F.TxtPuesto.Text, F.TxtRFC.Text, F.TxtUbicacion.Text, F.LblArea.Text})
                               End Sub
        Dim Lista As New FrmSeleccionarCedulaAlta
        Lista.Show()
        Lista.BtnDependencia.Checked = True
        Lista.ListViewCedula.Items(0).Selected = True
        Clic(Lista, "CmdAceptar_Click")
        Lista.Close()

        Assert.AreEqual({"SECRETARIA DE ADMINISTRACION", Cedula, "2008-03-15", "False", "LIC. MARIA GARCIA MORALES", "TSURU", "SEDAN", _
                         "JEFE DE RECURSOS MATERIALES", "PELJ800101AB1", "000120000000000", "SECRETARIA DE ADMINISTRACION"}, Vistos.ToArray())
    End Sub

    <Test>
    Public Sub GuardarDaElSiguienteEconomicoConResguardoYBitacoraYLimpiaLaForma()
        ' A second brand, with its own line and type, for the OtraMarca capture.
        Ejecuta("Insert Into Cat_VehMarca Values (2, 'FORD')")
        Ejecuta("Insert Into Cat_VehLinea Values (2, 'RANGER', 2)")
        Ejecuta("Insert Into Cat_VehTipo Values (2, 'PICKUP', 2)")
        Dim F As FrmAltas = Altas()
        Captura(F, "SERIE1")
        ' A successful save clears the capture fields.
        Assert.AreEqual("", F.TxtSerie.Text)
        ' Captura sets no radio buttons, so the first vehicle keeps the default, stored as B.
        ' These make the second vehicle M in Tbl_Vehiculos and Tbl_Resguardo.
        F.RbMotorM.Checked = True
        F.RbFrenosM.Checked = True
        F.RbSuspAmortM.Checked = True
        F.RbSistElectR.Checked = True
        ' Otra marca despues de la linea: la linea y el tipo son los de esa marca
        Captura(F, "SERIE2", OtraMarca:=2)
        F.Close()

        Assert.AreEqual({"Alta del Vehículo con No. Economico : 00012081001", "Alta del Vehículo con No. Economico : 00012081002"}, Mensajes.ToArray())
        Assert.AreEqual(3, Valor("Select UltimoNumero From Tbl_NoEconomicos Where Clave='0001220081'"))
        Assert.AreEqual("SERIE1|1|1|1|B|R|000120000000000", Valor("Select Serie || '|' || Cve_Marca || '|' || Cve_Linea || '|' || Cve_Tipo || '|' || EstadoFisico || '|' || TipMov || '|' || Cve_Area From Tbl_Vehiculos Where No_Economico='00012081001'"))
        Assert.AreEqual("M|2|2|2", Valor("Select EstadoFisico || '|' || Cve_Marca || '|' || Cve_Linea || '|' || Cve_Tipo From Tbl_Vehiculos Where No_Economico='00012081002'"))
        Assert.AreEqual("1|00012|P|M", Valor("Select Id_Empleado || '|' || CveDep || '|' || Status || '|' || Edo_Motor From Tbl_Resguardo Where No_Economico='00012081002'"))
        Assert.AreEqual(2, Valor("Select Count(*) From Tbl_DetalleBitacora Where DescripcionMov Like 'Alta Economico: 0001208100%'"))
    End Sub

    <Test>
    Public Sub UnaSerieRepetidaOUnCampoVacioNoSeGuardan()
        Dim F As FrmAltas = Altas()
        Captura(F, "SERIE1")
        ' A lower-case repeat of the serial is still refused as existing. Refused saves take no
        ' number, so the counter stays at 2.
        Captura(F, "serie1")
        F.TxtSerie.Text = "SERIE3"
        F.TxtMotor.Text = ""
        Clic(F, "MnuGuardar_Click")
        F.Close()

        Assert.AreEqual({"Alta del Vehículo con No. Economico : 00012081001", "El No. de Serie ya existe", "Escriba los Datos del Motor"}, Mensajes.ToArray())
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_Vehiculos"))
        Assert.AreEqual(2, Valor("Select UltimoNumero From Tbl_NoEconomicos"))
    End Sub

    <Test>
    Public Sub ElSiguienteVehiculoPideOtraVezElEmpleado()
        Dim F As FrmAltas = Altas()
        Captura(F, "SERIE1")
        ' The first save leaves no employee chosen, so this capture, which skips the employee
        ' handler, is refused.
        Captura(F, "SERIE2", False)
        F.Close()

        Assert.AreEqual({"Alta del Vehículo con No. Economico : 00012081001", "Seleccione el Empleado que Resguarda el Vehículo"}, Mensajes.ToArray())
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_Vehiculos"))
    End Sub

    <Test>
    Public Sub AgregarTransPasaLosVehiculosTemporalesALaCedula()
        ' The cédula is put in status S before the add, and the test expects P afterwards.
        Ejecuta("Update Tbl_CedulaAlta Set Status='S', Tipo='P'")
        ' The temporary rows carry another Id_Cedula, yet both move into the selected cédula. The
        ' second click finds the table empty and only reports it.
        Ejecuta("Insert Into Tmp_Vehiculos(Id_Cedula,No_Economico,Serie,TipMov) Values('X','00013081001','T1','E'), ('X','00013081002','T2','E')")
        Dim F As New FrmSeleccionarCedulaAlta
        F.Show()
        F.ListViewCedula.Items(0).Selected = True
        Clic(F, "BtnAgregarTrans_Click")
        Clic(F, "BtnAgregarTrans_Click")
        F.Close()

        Assert.AreEqual({"Alta de Vehículos por Transferencia", "No existen registros para agregar"}, Mensajes.ToArray())
        Assert.AreEqual(2, Valor("Select Count(*) From Tbl_Vehiculos Where Id_Cedula='" & Cedula & "' And Cve_Area='000120000000000' And TipMov='A' And Historial='Alta por Transferencia'"))
        Assert.AreEqual("P", Valor("Select Status From Tbl_CedulaAlta"))
        Assert.AreEqual(0, Valor("Select Count(*) From Tmp_Vehiculos"))
        ' One log row lists both economic numbers, each followed by a comma.
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_DetalleBitacora Where DescripcionMov Like '%00013081001,00013081002,'"))
    End Sub

End Class
