''' <summary>
''' Two database-level behaviours are checked through the application's own forms and helpers.
''' First, a save made of several steps that fails partway leaves every table as it was. Second,
''' Yes/No columns read back as Boolean, and an SQL failure shows up as an OleDbException in the
''' recorded messages. Each test starts from a fresh database built by Inicia.
''' </summary>
<TestFixture>
Public Class PruebasBaseDatos

    <SetUp>
    Public Sub Inicia()
        NuevaBase()
    End Sub

    <Test>
    Public Sub UnaTransaccionQueFallaNoDejaNadaAMedias()
        Ejecuta("Insert Into Tbl_CedulaAlta(Id_Cedula,Cve_Dep,YearGenerado,NoCedula,Fecha_Mov,Status,Observaciones,Tipo) Values('00012200801','00012',2008,1,# 03/15/2008 #,'S','-','P')")
        ' The spaces inside the date literal are accepted, and the value reads back as a real
        ' date.
        Assert.AreEqual(#3/15/2008#, Valor("Select Fecha_Mov From Tbl_CedulaAlta"))
        ' El economico ya existe, asi que el paso de los temporales al sistema falla a la mitad
        Ejecuta("Insert Into Tbl_Vehiculos(Id_Cedula,No_Economico) Values('00012200801','00013081001')")
        Ejecuta("Insert Into Tmp_Vehiculos(Id_Cedula,No_Economico,TipMov) Values('X','00013081001','E')")
        Dim F As New FrmSeleccionarCedulaAlta
        F.Show()
        F.ListViewCedula.Items(0).Selected = True
        Clic(F, "BtnAgregarTrans_Click")
        F.Close()

        Assert.AreEqual("No se pudo grabar los Registros", Mensajes(Mensajes.Count - 1))
        ' Taken together, the untouched temporary row, the status still 'S' and the empty log show
        ' that the whole transfer was undone, not just stopped.
        Assert.AreEqual("X", Valor("Select Id_Cedula From Tmp_Vehiculos"))
        Assert.AreEqual("S", Valor("Select Status From Tbl_CedulaAlta"))
        Assert.AreEqual(0, Valor("Select Count(*) From Tbl_DetalleBitacora"))
    End Sub

    <Test>
    Public Sub LosSiNoSeGuardanComoBooleanosYUnErrorDeSqlLlegaComoOleDbException()
        Ejecuta(Inserta_CatalogoEmpleado(5, "RFC5", "LUIS", "RUIZ", "SOTO", "CHOFER", "000120000000000", True))
        Assert.AreEqual(True, Valor("Select Titular From Cat_Personal Where Id_Empleado=5"))

        ' Dropping the users table makes the user lookup fail, so UsuarioValido has to answer
        ' False and leave the exception text as the first message.
        Ejecuta("Drop Table Cat_Usuarios")
        Assert.IsFalse(UsuarioValido("ADMIN"))
        StringAssert.Contains("OleDbException", Mensajes(0))
    End Sub

End Class
