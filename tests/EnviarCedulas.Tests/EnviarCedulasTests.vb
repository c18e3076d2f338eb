Imports Transferencia_de_Información_Sistema_de_Vehiculos

' Enviar Cédulas (002) contra el sustituto de VehiculosServices, iniciado en un puerto libre de 127.0.0.1
<Timeout(60000)>
Public Class EnviarCedulasTests

    ''' <summary>
    ''' Process of the substitute service, started only by IniciaServicio; a test that never calls
    ''' it leaves this Nothing, so Termina skips the kill.
    ''' </summary>
    Private Servicio As Process
    Private Puerto As Integer
    Private RutaAnterior, BaseAnterior As String

    <SetUp> Public Sub Inicia()
        ' Binding to port 0 lets the system pick a free loopback port; the listener is stopped
        ' right away so the service can bind that same port.
        Dim Libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Libre.Start()
        Puerto = CType(Libre.LocalEndpoint, Net.IPEndPoint).Port
        Libre.Stop()
        ' Keeps the database settings the program reads, because Envia overwrites them in each
        ' test and Termina must put them back.
        RutaAnterior = GetSetting("ControlVehicular", "BaseDatos", "Ruta", "")
        BaseAnterior = GetSetting("ControlVehicular", "BaseDatos", "Base", "")
    End Sub

    <TearDown> Public Sub Termina()
        If Servicio IsNot Nothing Then Servicio.Kill()
        Servicio = Nothing
        SaveSetting("ControlVehicular", "BaseDatos", "Ruta", RutaAnterior)
        SaveSetting("ControlVehicular", "BaseDatos", "Base", BaseAnterior)
    End Sub

    Private Sub IniciaServicio()
        ' Runs VehiculosServices.exe under mono with the test port as its argument; the path is
        ' quoted because the test directory may contain spaces, and standard output is redirected
        ' so the next line can wait on it.
        Servicio = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "VehiculosServices.exe") & """ " & Puerto) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Blocks until the service writes its first line, taken as the sign that it is listening;
        ' without this the send could reach the port before it is open.
        Servicio.StandardOutput.ReadLine()
    End Sub

    ' Corre el envío como el programa, en su propio dominio, con su configuración apuntando al puerto de la prueba
    ' y la base guardada como la del sistema (desde ese dominio: el registro de Mono se escribe al disco después)
    Private Function EnviarCedulas(ByVal Archivo As String) As String
        Dim Config As String = IO.Path.GetTempFileName
        Dim Dominio As AppDomain
        ' Copies the program's config with every ":8090/" replaced by the test port, so its
        ' endpoints point at the substitute; for example, port 50123 turns ":8090/" into
        ' ":50123/".
        IO.File.WriteAllText(Config, IO.File.ReadAllText(IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "Transferencia de Información Sistema de Vehiculos.exe.config")).Replace(":8090/", ":" & Puerto & "/"))
        ' The new domain uses the test directory as its base and the rewritten config, so code
        ' running inside it reads that config and not the test runner's.
        Dominio = AppDomain.CreateDomain("Envio", Nothing, New AppDomainSetup With {.ApplicationBase = TestContext.CurrentContext.TestDirectory, .ConfigurationFile = Config})
        ' Envia is Shared and runs in the other domain, so it gets the database path through this
        ' data slot.
        Dominio.SetData("Base", Archivo)
        Try
            ' Envia runs inside the new domain, and its summary comes back through the "Resumen"
            ' slot.
            Dominio.DoCallBack(AddressOf Envia)
            Return Dominio.GetData("Resumen")
        Finally
            ' Unloading in Finally releases the domain even when the send throws.
            AppDomain.Unload(Dominio)
        End Try
    End Function

    Private Shared Sub Envia()
        ' Splits the path into the two settings the program reads: "/tmp/x/ControlVehicul.mdb"
        ' gives folder "/tmp/x/" with its trailing separator and file "ControlVehicul.mdb".
        SaveSetting("ControlVehicular", "BaseDatos", "Ruta", IO.Path.GetDirectoryName(AppDomain.CurrentDomain.GetData("Base")) & IO.Path.DirectorySeparatorChar)
        SaveSetting("ControlVehicular", "BaseDatos", "Base", IO.Path.GetFileName(AppDomain.CurrentDomain.GetData("Base")))
        AppDomain.CurrentDomain.SetData("Resumen", Mod_EnviarCedulas.EnviarCedulas())
    End Sub

    ' Una base nueva hecha con el SQL del programa, con las filas dadas
    Private Function Base(ByVal Filas As String) As String
        ' Each base gets its own random temp folder, so two bases in one test never share a file.
        Dim Carpeta As String = IO.Path.Combine(IO.Path.GetTempPath, IO.Path.GetRandomFileName)
        IO.Directory.CreateDirectory(Carpeta)
        Base = IO.Path.Combine(Carpeta, "ControlVehicul.mdb")
        ' Runs the program's schema script and the test rows as one batch.
        Sql(Base, IO.File.ReadAllText(IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "ControlVehicular.sql")) & Filas)
    End Function

    Private Function Sql(ByVal Archivo As String, ByVal Texto As String) As Object
        Using Cn As New SqliteConnection("Data Source=" & Archivo)
            Cn.Open()
            ' Text starting with "Select" (case-sensitive) returns the first column of the first
            ' row; any other text returns the affected row count.
            Return If(Texto.StartsWith("Select"), New SqliteCommand(Texto, Cn).ExecuteScalar, New SqliteCommand(Texto, Cn).ExecuteNonQuery)
        End Using
    End Function

    <Test> Public Sub EnviaLasCedulasListasYGuardaSuStatus()
        Dim B As String = Base("Insert Into Tbl_CedulaAlta (Id_Cedula,Status) Values ('A1','S'),('A2','D');" & _
            "Insert Into Tbl_Vehiculos (Id_Cedula,No_Economico) Values ('A1','E1');" & _
            "Insert Into Tbl_CedulaBaja (Id_Cedula,Status) Values ('B1','S');" & _
            "Insert Into Tbl_VehiculosSolicitud Values ('B','B1','E1','');" & _
            "Insert Into Tbl_CedulaTransferencia (Id_Cedula,Status,CveDepReceptora) Values ('T1','S','00013');" & _
            "Insert Into Tbl_TitularesCedTrans (Id_Cedula) Values ('T1');")
        IniciaServicio()
        ' Only A1, with status S, counts as sent; A2 with status D is skipped.
        StringAssert.StartsWith("Cédulas de Alta enviadas: 1", EnviarCedulas(B))
        Assert.AreEqual("R", Sql(B, "Select Status From Tbl_CedulaAlta Where Id_Cedula='A1'"))
        Assert.AreEqual("D", Sql(B, "Select Status From Tbl_CedulaAlta Where Id_Cedula='A2'"))
        Assert.AreEqual("R", Sql(B, "Select Status From Tbl_CedulaBaja Where Id_Cedula='B1'"))
        Assert.AreEqual("R", Sql(B, "Select Status From Tbl_CedulaTransferencia Where Id_Cedula='T1'"))
    End Sub

    <Test> Public Sub EnviaLosCambiosDeVehiculosYVaciaLaTabla()
        Dim B As String = Base("Insert Into Tbl_VehiculosActualizacion (No_Economico,Placas) Values ('E1','ABC123');")
        IniciaServicio()
        EnviarCedulas(B)
        Assert.AreEqual(0, Sql(B, "Select Count(*) From Tbl_VehiculosActualizacion"))
    End Sub

    <Test> Public Sub RecibeEnTmpVehiculosLosVehiculosTransferidosALaDependencia()
        ' The first base sends transfer T1 with vehicle E1 to dependency '00013'.
        Dim B As String = Base("Insert Into Tbl_CedulaTransferencia (Id_Cedula,Status,CveDepReceptora) Values ('T1','S','00013');" & _
            "Insert Into Tbl_Vehiculos (Id_Cedula,No_Economico,Fecha_Alta) Values ('A1','E1','2008-03-05 00:00:00');" & _
            "Insert Into Tbl_VehiculosSolicitud Values ('T','T1','E1','');")
        IniciaServicio()
        EnviarCedulas(B)
        ' The second base takes '00013' as its own dependency, so its send receives E1.
        Dim B2 As String = Base("Update Cat_Dependencia Set Cve_Dep='00013';")
        StringAssert.EndsWith("Transferencia: 1", EnviarCedulas(B2))
        Assert.AreEqual("E1", Sql(B2, "Select No_Economico From Tmp_Vehiculos"))
        ' Ya entregados, no se reciben otra vez
        EnviarCedulas(B2)
        ' The count stays 1 after the repeated send.
        Assert.AreEqual(1, Sql(B2, "Select Count(*) From Tmp_Vehiculos"))
    End Sub

    <Test> Public Sub SinServicioAvisaYNoCambiaNada()
        Dim B As String = Base("Insert Into Tbl_CedulaAlta (Id_Cedula,Status) Values ('A1','S');" & _
            "Insert Into Tbl_VehiculosActualizacion (No_Economico,Placas) Values ('E1','ABC123');")
        ' No service was started, so nothing listens on the test port; the alta stays at S and the
        ' pending vehicle change is kept.
        StringAssert.StartsWith("No se pudo comunicar con el Servicio de Vehículos", EnviarCedulas(B))
        Assert.AreEqual("S", Sql(B, "Select Status From Tbl_CedulaAlta Where Id_Cedula='A1'"))
        Assert.AreEqual(1, Sql(B, "Select Count(*) From Tbl_VehiculosActualizacion"))
    End Sub

End Class
