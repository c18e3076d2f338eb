''' <summary>
''' Opens the general, filtered and header report screens and checks, through the text Visor
''' returns, which .rpt file was chosen, which parameters and selection formula were passed, and
''' which paper settings were used. The header test saves a new title and then confirms that the
''' next report picks it up.
''' </summary>
<TestFixture>
Public Class PruebasReportes

    <SetUp>
    Public Sub Inicia()
        NuevaBase()
    End Sub

    <Test>
    Public Sub LosReportesGeneralesAbrenElReporteDeCadaAgrupacion()
        Dim Forma As New FrmReportesGenerales
        Invoca(Forma, "FrmReporteGeneral_Load", Forma, EventArgs.Empty)
        Forma.RbNoEconomico.Checked = True
        Forma.ChkConobservaciones.Checked = True
        Dim Texto As String = Visor(Sub() Clic(Forma, "BtnAceptar_Click"))
        ' Order by economic number with observations selects the variant file name ending in
        ' ConObserv.
        StringAssert.Contains(sRuta & "GeneralOrderNoEconomicoConObserv.rpt", Texto)
        StringAssert.Contains("Parámetro 0: " & GetTitulo1(), Texto)
        StringAssert.Contains("Papel: PaperLegal, Landscape", Texto)

        Forma.RbAgrupadoporAreas.Checked = True
        Forma.ChkFecha.Checked = True
        Forma.ChkUsuario.Checked = True
        ' With both boxes checked, the areas grouping still produces the file named
        ' SinFechaSinUsuario, and the asserts pin that name.
        StringAssert.Contains("GeneralAreasSinFechaSinUsuario.rpt", Visor(Sub() Clic(Forma, "BtnAceptar_Click")))
        Forma.RbAgrupadoporNoCilindros.Checked = True
        ' The cylinders grouping names one file, whatever the two boxes hold.
        StringAssert.Contains("GeneralNoCilindros.rpt", Visor(Sub() Clic(Forma, "BtnAceptar_Click")))
    End Sub

    <Test>
    Public Sub LosReportesFiltradosLlevanSuFormulaYPeriodo()
        Dim Forma As New FrmReportesFiltrados
        Invoca(Forma, "FrmReporteGeneral_Load", Forma, EventArgs.Empty)
        Assert.Greater(Forma.CmbClasificacionvehicular.Items.Count, 0)
        Dim Texto As String = Visor(Sub() Clic(Forma, "BtnAceptar_Click"))
        StringAssert.Contains("ResumenClasVehicular.rpt", Texto)
        ' The default classification option filters on whichever text the combo shows after
        ' loading, so the assert builds the expected formula from that same text.
        StringAssert.Contains("{vVehiculosGeneral.Descripcion_Clasif}='" & Forma.CmbClasificacionvehicular.Text & "'", Texto)

        Forma.RbFecha.Checked = True
        Forma.DtpFec_Inicial.Value = New Date(2008, 3, 1)
        Forma.DtpFec_Final.Value = New Date(2008, 3, 31)
        Texto = Visor(Sub() Clic(Forma, "BtnAceptar_Click"))
        StringAssert.Contains("ResumenFechaResguardo.rpt", Texto)
        ' The period appears day first in the parameter text and month first in the formula
        ' literal, as traced here with 1 to 31 March 2008.
        StringAssert.Contains("Parámetro 1: DEL 01/03/2008 AL 31/03/2008", Texto)
        StringAssert.Contains("{vVehiculosGeneral.Fecha_Resguardo} In (# 03/01/2008 #) To (# 03/31/2008 #)", Texto)
    End Sub

    <Test>
    Public Sub ElEncabezadoGuardadoSaleEnElSiguienteReporte()
        Dim Forma As New FrmEncabezado
        Invoca(Forma, "FrmEncabezado_Load", Forma, EventArgs.Empty)
        Assert.AreEqual(GetTitulo1(), Forma.TxtTitulo1.Text)
        Forma.TxtTitulo1.Text = "UNIDAD DE PRUEBA"
        Forma.TxtTitulo2.Text = "AREA DE PRUEBA"
        Clic(Forma, "CmdActualizar_Click")
        Assert.AreEqual({"Datos Actualizados Correctamente"}, Mensajes.ToArray())
        Assert.AreEqual("AREA DE PRUEBA", GetTitulo2())
        Assert.AreEqual(1, Valor("Select Count(*) From Tbl_DetalleBitacora Where DescripcionMov='Actualizó los datos del Encabezado'"))
        ' Report 13 is printed with empty extra arguments only to check that parameter 0 now
        ' carries the saved title.
        StringAssert.Contains("Parámetro 0: UNIDAD DE PRUEBA", Visor(Sub() ImprimeReporte(13, "", "")))
    End Sub

End Class
