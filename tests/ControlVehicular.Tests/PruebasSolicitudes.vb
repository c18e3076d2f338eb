''' <summary>
''' Checks the transfer and baja request forms against a fresh database that Inicia seeds with a
''' patrimonio cédula, a dependencia cédula and vehicles in each movement state. Acepta drives a
''' cédula selection list and records what the request form it opens shows. Solicitud prepares a
''' request form directly, and Corre calls that form's private handlers by reflection.
''' FrmSolicitudBaja goes through the same helpers typed as FrmSolicitudTransferencia, because the
''' handlers are looked up on that base type. The tests check the listed rows, the TipMov changes,
''' the Tbl_VehiculosSolicitud rows, the log entries and the exact sequence of messages.
''' </summary>
<TestFixture>
Public Class PruebasSolicitudes

    ' Cédula 000122008001 de baja y de transferencia (el mismo Id en ambas clases). Vehículos de patrimonio:
    ' ...001 ya solicitado en la transferencia, ...002 disponible, ...003 resguardado, ...004 en solicitud de
    ' transferencia, ...005 en solicitud de baja; ...101 es de una cédula de dependencia.
    Const Cedula As String = "000122008001"

    <SetUp>
    Public Sub Inicia()
        ' NuevaBase runs before any insert, so each test starts from the same rows and the fixed
        ' economic numbers below cannot collide with earlier runs.
        NuevaBase()
        Ejecuta("Insert Into Tbl_CedulaAlta (Id_Cedula,Tipo) Values ('000122008002','P')")
        Ejecuta("Insert Into Tbl_CedulaAlta (Id_Cedula,Tipo) Values ('000122008101','D')")
        ' Each code is three digits plus a TipMov letter. For "003R", Substring(0, 3) gives 003,
        ' which builds No_Economico 00012080003 and serie SERIE003, and Substring(3) gives TipMov
        ' R.
        For Each V As String In {"001E", "002A", "003R", "004E", "005S"}
            Ejecuta("Insert Into Tbl_Vehiculos (Id_Cedula,No_Economico,Cve_Marca,Modelo,Serie,TipMov) Values ('000122008002','00012080" & V.Substring(0, 3) & "',1,2008,'SERIE" & V.Substring(0, 3) & "','" & V.Substring(3) & "')")
        Next
        ' This vehicle belongs to the 'D' cédula, so it triggers the "No es de Patrimonio"
        ' rejection in the last test.
        Ejecuta("Insert Into Tbl_Vehiculos (Id_Cedula,No_Economico,Cve_Marca,Modelo,Serie,TipMov) Values ('000122008101','00012081101',1,2008,'SERIE101','A')")
        ' This is a class T request row for the shared cédula Id with vehicle 001 and observation
        ' PREVIA. The transfer list shows it, and the baja list must not.
        Ejecuta("Insert Into Tbl_VehiculosSolicitud Values ('T','" & Cedula & "','00012080001','PREVIA')")
    End Sub

    ' Aceptar en la lista de cédulas con el renglón de la cédula elegido abre su solicitud; se anota lo que muestra
    Private Function Acepta(ByVal Seleccion As Form) As String
        ' Vista stays empty if neither form opens, so a broken selection shows up as an empty
        ' string in the caller's assertion.
        Dim Vista As String = ""
        For Each Nombre As String In {"FrmSolicitudTransferencia", "FrmSolicitudBaja"}
            ' The same handler is registered under both names and casts the form to
            ' FrmSolicitudTransferencia. It closes the form at the end so the selection form's
            ' Aceptar can return.
            Dialogos(Nombre) = Sub(F As Form)
                                   Dim S As FrmSolicitudTransferencia = F
                                   ' The result is title|cédula|date as yyyyMMdd, then one
                                   ' |-separated group per row with its subitems joined by commas,
                                   ' for example
                                   ' "...|20080301|00012080001,NISSAN,2008,SERIE001,PREVIA".
                                   Vista = S.Text & "|" & S.TxtCedula.Text & "|" & S.DtFechaCedula.Value.ToString("yyyyMMdd")
                                   For Each Renglon As ListViewItem In S.LvSolicitudTransferencia.Items
                                       Vista &= "|" & String.Join(",", Renglon.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(x) x.Text))
                                   Next
                                   F.Close()
                               End Sub
        Next
        ' With searchAll set to True, the search also covers nested containers. Taking item (0)
        ' requires that the control exists.
        Dim Lista As ListView = Seleccion.Controls.Find("ListViewCedula", True)(0)
        Lista.Handle.ToString() ' Mono da la seleccion solo con el control creado
        ' The row's date is 1 March 2008 in the current culture's short format, and the opened
        ' form must show it as 20080301. Selected = True is set on the added item, which works
        ' because the handle was created just above.
        Lista.Items.Add(New ListViewItem({Cedula, "2008", "1", "-", New Date(2008, 3, 1).ToShortDateString(), "S", "P"})).Selected = True
        Clic(Seleccion, "CmdAceptar_Click")
        Return Vista
    End Function

    ' Manejador privado de FrmSolicitudTransferencia, también en FrmSolicitudBaja que la hereda
    Private Sub Corre(ByVal S As FrmSolicitudTransferencia, ByVal Metodo As String, Optional ByVal Argumento As EventArgs = Nothing)
        Try
            ' Searching with Instance Or NonPublic on the base type also finds the handler when S
            ' is a FrmSolicitudBaja. The handler receives S as sender and EventArgs.Empty when no
            ' argument is passed.
            GetType(FrmSolicitudTransferencia).GetMethod(Metodo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(S, {S, If(Argumento, EventArgs.Empty)})
        Catch Ex As Reflection.TargetInvocationException
            ' Rethrowing the inner exception makes a failing handler show its own error instead of
            ' the reflection wrapper.
            Throw Ex.InnerException
        End Try
    End Sub

    ' La forma de solicitud de la cédula como la deja el que la abre, con su lista cargada
    Private Function Solicitud(ByVal S As FrmSolicitudTransferencia) As FrmSolicitudTransferencia
        ' The cédula is set before Load, so the list that Load fills belongs to it.
        S.TxtCedula.Text = Cedula
        ' Reading Handle creates the ListView's window, which the selection-based handlers need
        ' under Mono, as in Acepta.
        S.LvSolicitudTransferencia.Handle.ToString()
        Corre(S, "FrmSolicitudTransferencia_Load")
        Return S
    End Function

    <Test>
    Public Sub LaSolicitudDeTransferenciaListaAgregaGuardaYQuitaVehiculos()
        ' The single listed row is the PREVIA request from Inicia, with Cve_Marca 1 shown as
        ' NISSAN.
        Assert.AreEqual("Solicitud de Transferencias|" & Cedula & "|20080301|00012080001,NISSAN,2008,SERIE001,PREVIA", Acepta(New FrmSeleccionarCedulaTransferencia))

        Dim S As FrmSolicitudTransferencia = Solicitud(New FrmSolicitudTransferencia)
        S.TxtEconomico.Text = "00012080002"
        ' Enter (character 13) in the economic-number box looks up vehicle 002 and fills marca,
        ' modelo and serie.
        Corre(S, "TxtEconomico_KeyPress", New KeyPressEventArgs(ChrW(13)))
        Assert.AreEqual({"NISSAN", "2008", "SERIE002"}, {S.TxtMarca.Text, S.TxtModelo.Text, S.TxtSerie.Text})
        Corre(S, "BtnAgregar_Click")
        Corre(S, "BtnGuardar_Click")
        ' Saving empties the list, so the saved vehicle is shown again only after the Load at 74.
        Assert.AreEqual(0, S.LvSolicitudTransferencia.Items.Count)
        Assert.AreEqual("E", Valor("Select TipMov From Tbl_Vehiculos Where No_Economico='00012080002'"))
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_DetalleBitacora Where DescripcionMov='Generó lista de Vehiculos en solicitud para la cédula de transferencia: " & Cedula & "'"))

        ' Se guardan una vez los dos; Supr en el previo lo devuelve (A) y lo quita de la solicitud
        Corre(S, "FrmSolicitudTransferencia_Load")
        Corre(S, "BtnGuardar_Click")
        ' After the second save, this Load lists the previous vehicle 001 first, and that row is
        ' the one selected for deletion.
        Corre(S, "FrmSolicitudTransferencia_Load")
        S.LvSolicitudTransferencia.Items(0).Selected = True
        Corre(S, "LvSolicitudTransferencia_KeyDown", New KeyEventArgs(Keys.Delete))

        Assert.AreEqual(1, S.LvSolicitudTransferencia.Items.Count)
        ' The first two messages come from the Guardar clicks at 68 and 75, and the third from the
        ' delete. Saving therefore shows nothing else.
        Assert.AreEqual({"¡ Registros Guardados !", "¡ Registros Guardados !", "No. Economico Eliminado de la Lista"}, Mensajes.ToArray())
        Assert.AreEqual("A", Valor("Select TipMov From Tbl_Vehiculos Where No_Economico='00012080001'"))
        ' Only vehicle 002 remains requested, saved with observation "-", and the PREVIA row is
        ' gone.
        Assert.AreEqual("T|00012080002|-", Valor("Select ClaseCedula & '|' & No_Economico & '|' & Observaciones From Tbl_VehiculosSolicitud"))
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_VehiculosSolicitud"))
    End Sub

    <Test>
    Public Sub LaSolicitudDeBajaGuardaSusVehiculosEnSolicitudDeBaja()
        ' El vehículo de la transferencia con el mismo Id no es de esta cédula
        Assert.AreEqual("Solicitud de Bajas|" & Cedula & "|20080301", Acepta(New FrmSeleccionarCedulaBaja))

        ' The baja form runs through the same helpers because Corre resolves handlers on the base
        ' type.
        Dim S As FrmSolicitudTransferencia = Solicitud(New FrmSolicitudBaja)
        S.TxtEconomico.Text = "00012080002"
        ' Agregar works from the typed economic number alone; the Enter lookup is not needed.
        Corre(S, "BtnAgregar_Click")
        Corre(S, "BtnGuardar_Click")
        Corre(S, "FrmSolicitudTransferencia_Load")

        Assert.AreEqual("00012080002", S.LvSolicitudTransferencia.Items(0).Text)
        ' A baja request sets TipMov to S, while the transfer test at 70 gets E.
        Assert.AreEqual("S", Valor("Select TipMov From Tbl_Vehiculos Where No_Economico='00012080002'"))
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_VehiculosSolicitud Where ClaseCedula='B' And Id_Cedula='" & Cedula & "' And No_Economico='00012080002'"))
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_DetalleBitacora Where DescripcionMov='Generó lista de Vehiculos en solicitud para la cédula de baja: " & Cedula & "'"))
    End Sub

    <Test>
    Public Sub NoSeAgreganVehiculosNoDisponiblesNiDeDependenciaNiInexistentes()
        ' This form is not passed through Solicitud, so no Load runs and the list starts empty.
        Dim S As New FrmSolicitudTransferencia
        S.TxtCedula.Text = Cedula
        ' In order, each number hits one rejection: R (resguardado), E (transfer request), S (baja
        ' request), the dependencia cédula, and a number absent from Tbl_Vehiculos. The expected
        ' messages follow that order.
        For Each Economico As String In {"00012080003", "00012080004", "00012080005", "00012081101", "00012089999"}
            S.TxtEconomico.Text = Economico
            Corre(S, "BtnAgregar_Click")
        Next

        Assert.AreEqual(0, S.LvSolicitudTransferencia.Items.Count)
        Assert.AreEqual({"El vehículo se encuentra Resguardado, Verifique", "El vehículo se encuentra en Solicitud de Transferencia, Verifique",
                         "El vehículo se encuentra en Solicitud de Baja, Verifique", "El vehículo No es de Patrimonio, Verifique",
                         "El No. Economico NO EXISTE en el padrón, Verifique"}, Mensajes.ToArray())
    End Sub

End Class
