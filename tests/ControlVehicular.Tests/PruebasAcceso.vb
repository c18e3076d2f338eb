''' <summary>
''' Tests of signing in through FrmAcceso on a fresh base. A good login is opened from the main
''' form's Load and checked for its session rows, logout and enabled menus. Rejected logins are
''' checked for their messages and for writing no session row.
''' </summary>
<TestFixture>
Public Class PruebasAcceso

    <SetUp>
    Public Sub Inicia()
        NuevaBase()
        GuardarRuta(sRuta, sBase)
        ' NuevaBase leaves ADMIN signed in with session 1, so both are cleared to make the asserts
        ' see only what the login code sets.
        Login = Nothing
        Sesion = 0
    End Sub

    <Test>
    Public Sub ElAdministradorEntraYLaVentanaPrincipalMuestraSusDatosYPermisos()
        Dialogos("FrmAcceso") = Sub(F As Form)
                                    Dim Acceso As FrmAcceso = F
                                    Acceso.TxtUsuario.Text = "ADMIN"
                                    Acceso.TxtPassword.Text = "ADMIN"
                                    Clic(Acceso, "BtnAceptar_Click")
                                End Sub
        Dim Principal As New FrmMdiPrincipal
        ' The private Load handler runs by reflection on a form that is never shown. It opens
        ' FrmAcceso modally, and the timer in Prueba runs the entry above once, removing it first.
        Invoca(Principal, "FrmMdiPrincipal_Load", Principal, EventArgs.Empty)

        Assert.AreEqual("ADMIN", Login)
        Assert.AreEqual(1, Sesion)
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_BitacoraMovimiento Where Usuario='ADMIN' And IdSesion=1"))
        Assert.AreEqual(Valor("Select NombreUsuario From Cat_Usuarios Where Usuario='ADMIN'"), Principal.PanelUsuario.Text)
        Assert.IsTrue(Principal.MnuCrearCedulas.Enabled)
        Assert.IsTrue(Principal.MnuConfiguarEncabezado.Enabled)

        ' Cerrar Sesion escribe el fin de la sesion antes de pedir otro acceso
        Clic(Principal, "MnuCerrarSesion_Click")
        ' The access dialog opened after logout has no Dialogos entry left, so the timer just
        ' closes it.
        Assert.IsInstanceOf(Of Date)(Valor("Select HoraFinal From Tbl_BitacoraMovimiento Where Usuario='ADMIN' And IdSesion=1"))
        ' Las horas de la bitacora van con reloj de 24 horas: las de la tarde no se confunden con las de la manana
        StringAssert.Contains("# 15:30:00 #", Bitacora_Movimiento("ADMIN", 2, #12/17/2026#, #3:30:00 PM#))
        StringAssert.Contains("# 15:30:00 #", Bitacora_Detalle("ADMIN", 2, #3:30:00 PM#, "Entro"))
        StringAssert.Contains("# 15:30:00 #", Actualiza_Bitacora("ADMIN", 2, #3:30:00 PM#))

        ' Con permisos parciales solo sus opciones quedan habilitadas
        HabilitaOpciones(Principal, ",0,00,000,")
        Assert.IsTrue(Principal.MnuCrearCedulas.Enabled)
        Assert.IsFalse(Principal.MnuCaptura.Enabled)
        Assert.IsFalse(Principal.MnuUtilerias.Enabled)
    End Sub

    <Test>
    Public Sub UnaContrasenaEquivocadaOUnUsuarioVacioNoEntran()
        Dim Acceso As New FrmAcceso
        Acceso.TxtUsuario.Text = "ADMIN"
        Acceso.TxtPassword.Text = "otra"
        ' The form is not shown, so its message boxes are the only modal forms, and the timer
        ' records their text in order. The second click still has the wrong password, but the
        ' empty user is reported instead.
        Clic(Acceso, "BtnAceptar_Click")
        Acceso.TxtUsuario.Text = ""
        Clic(Acceso, "BtnAceptar_Click")

        Assert.IsNull(Login)
        Assert.AreEqual({"Usted no es un Usuario Permitido", "Escriba el Nombre de Usuario"}, Mensajes.ToArray())
        Assert.AreEqual(0, Valor("Select Count(*) From Tbl_BitacoraMovimiento"))
    End Sub

End Class
