Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_LecturasBD

    ' Abre la forma de Cambios con el vehiculo, sus catalogos y su resguardo; en modo "C" solo se consulta
    Public Sub Obtiene_DatosVehiculo(ByVal NoEconomico As String, ByVal Modo As Char, ByVal FechaCedula As Date)
        Dim Forma As New FrmCambios
        Dim Conexion As New OleDbConnection(Conectar)
        ' The left join brings the alta cedula's Tipo. A vehicle whose cedula is missing still
        ' loads, with Tipo null.
        Dim Comando As New OleDbCommand("Select v.*, c.Tipo From Tbl_Vehiculos v Left Join Tbl_CedulaAlta c On v.Id_Cedula=c.Id_Cedula Where v.No_Economico=?", Conexion)
        Dim Lector As OleDbDataReader
        ' This single positional parameter also serves the resguardo query below, which likewise
        ' has one ?.
        Comando.Parameters.AddWithValue("?", NoEconomico)
        With Forma
            ' The fixed catalogs are bound before the row is read, so the SelectedValue
            ' assignments below can find their items. CmbLinea and CmbTipo are not in this list
            ' because they depend on the vehicle's marca and linea.
            For Each Combo As ComboBox In New ComboBox() {.CmbMarca, .CmbClase, .CmbCapacidad, .CmbMunicipio, .CmbModelo, .CmbClasificacion, .CmbNoPuertas, .CmbNoCilindros, .CmbProveedor, .CmbEmpleado}
                Selecciona_Combo(Combo)
            Next
            .TxtTitular.Text = Nombre_Titular("Dep")
            .TxtJefe.Text = Nombre_Titular("Uaa")
            ' Defaults to Dep; an active resguardo replaces it with its own CveDep.
            .psCveDep = Dep
            Try
                Conexion.Open()
                Lector = Comando.ExecuteReader()
                If Lector.Read() Then
                    ' The linea and tipo lists are filtered by this vehicle's marca and linea, and
                    ' they are filled before their values are selected below.
                    LlenarCombo(.CmbLinea, "Select Cve_Linea,Descripcion_Lin From Cat_VehLinea Where Marca=? Order By Descripcion_Lin", "Cat_VehLinea", Lector("Cve_Marca"))
                    LlenarCombo(.CmbTipo, "Select Cve_Tipo,Descripcion_Tipo From Cat_VehTipo Where Linea=? Order By Descripcion_Tipo", "Cat_VehTipo", Lector("Cve_Linea"))
                    .CmbMarca.SelectedValue = Lector("Cve_Marca")
                    .CmbLinea.SelectedValue = Lector("Cve_Linea")
                    .CmbTipo.SelectedValue = Lector("Cve_Tipo")
                    .CmbClase.SelectedValue = Lector("Cve_Clase")
                    .CmbCapacidad.SelectedValue = Lector("Cve_Capacidad")
                    .CmbMunicipio.SelectedValue = Lector("Cve_Municipio")
                    .CmbModelo.SelectedValue = Lector("Modelo")
                    .CmbClasificacion.SelectedValue = Lector("Id_Clasificacion")
                    .CmbNoPuertas.SelectedValue = Lector("NoPuertas")
                    .CmbNoCilindros.SelectedValue = Lector("NoCilindros")
                    .CmbProveedor.SelectedValue = Lector("Cve_Proveedor")
                    .TxtEconomico.Text = Lector("No_Economico")
                    .TxtCedula.Text = Lector("Id_Cedula") & ""
                    ' A null Tipo becomes "", so the box stays unchecked; only "P" checks it.
                    .ChkTipoCedula.Checked = (Lector("Tipo") & "" = "P")
                    .TxtSerie.Text = Lector("Serie") & ""
                    .TxtMotor.Text = Lector("NoMotor") & ""
                    .TxtColor.Text = Lector("Color") & ""
                    .TxtPlacas.Text = Lector("Placas") & ""
                    .TxtObservaciones.Text = Lector("Observaciones") & ""
                    .TxtFactura.Text = Lector("Factura") & ""
                    .TxtImporte.Text = Lector("Importe_Adq") & ""
                    ' A null acquisition date leaves the picker at its current value instead of
                    ' failing on the assignment.
                    If Not IsDBNull(Lector("Fecha_Adq")) Then .DtFechaFactura.Value = Lector("Fecha_Adq")
                    .TxtPedido.Text = Lector("Pedido") & ""
                    .TxtRequisicion.Text = Lector("No_Requisicion") & ""
                    .psTipMov = Lector("TipMov") & ""
                End If
                Lector.Close()
                ' Reuses the same command, connection and parameter; only an active resguardo
                ' (Status<>'B') is read.
                Comando.CommandText = "Select * From Tbl_Resguardo Where No_Economico=? And Status<>'B'"
                Lector = Comando.ExecuteReader()
                If Lector.Read() Then
                    .psCveDep = Lector("CveDep") & ""
                    .CmbEmpleado.SelectedValue = Lector("Id_Empleado")
                    ' Fills RFC, puesto and area from Cat_Personal through Datos_Empleado.
                    Obtiene_DatosEmpleado(Forma, Lector("Id_Empleado"))
                    .DtFechaResguardo.Value = Lector("Fecha_Resguardo")
                    .TxtKilometrajeInicial.Text = Lector("Km_Recibe") & ""
                    ' Each stored condition letter checks one of the three buttons; see
                    ' MarcaEstado.
                    MarcaEstado(Lector("Edo_Motor"), .RbMotorB, .RbMotorR, .RbMotorM)
                    MarcaEstado(Lector("Edo_Frenos"), .RbFrenosB, .RbFrenosR, .RbFrenosM)
                    MarcaEstado(Lector("Edo_SuspAmort"), .RbSuspAmortB, .RbSuspAmortR, .RbSuspAmortM)
                    MarcaEstado(Lector("Edo_SistElect"), .RbSistElectB, .RbSistElectR, .RbSistElectM)
                    MarcaEstado(Lector("Edo_Rines"), .RbRinesB, .RbRinesR, .RbRinesM)
                    MarcaEstado(Lector("Edo_Acumula"), .RbAcumuladorB, .RbAcumuladorR, .RbAcumuladorM)
                    MarcaEstado(Lector("Edo_LLantas"), .RbLlantasB, .RbLlantasR, .RbLlantasM)
                    .TxtCarrocerias.Text = Lector("Edo_Carroceria") & ""
                    .TxtManijas.Text = Lector("Edo_Manija") & ""
                    .TxtVestiduras.Text = Lector("Edo_Vestidura") & ""
                    .TxtVidrios.Text = Lector("Edo_Vidrios") & ""
                    .TxtEquipadoCon.Text = Lector("Equipado") & ""
                    .TxtHerramientas.Text = Lector("Herramientas") & ""
                End If
                Lector.Close()
            Catch Er As OleDbException
                ' The exception is shown, but the form still opens below with whatever was filled.
                MsgBox(Er.ToString)
            Finally
                Conexion.Close()
            End Try
            ' Set after the Try so the form always gets the dependency name and cedula date, even
            ' when no vehicle row was found.
            .TxtDependencia.Text = NombreDep
            .DtFechaCedula.Value = FechaCedula
            ' In mode "C" saving is disabled, so the form only shows the data.
            .MnuGuardar.Enabled = (Modo <> "C"c)
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' A null state becomes "" and leaves all three buttons unchecked, as does any letter other
    ''' than B, R or M.
    ''' </summary>
    Private Sub MarcaEstado(ByVal Estado As Object, ByVal B As RadioButton, ByVal R As RadioButton, ByVal M As RadioButton)
        B.Checked = (Estado & "" = "B")
        R.Checked = (Estado & "" = "R")
        M.Checked = (Estado & "" = "M")
    End Sub

    ' RFC, puesto y clave del area del empleado; LblArea deja de decir "Area" cuando existe
    Public Sub Obtiene_DatosEmpleado(ByVal Forma As FrmCambios, ByVal IdEmpleado As Integer)
        ' Same index mapping as FrmAltas: the area key goes in TxtUbicacion and its name in
        ' LblArea.
        Dim Datos() As String = Datos_Empleado(IdEmpleado)
        Forma.TxtRFC.Text = Datos(0)
        Forma.TxtPuesto.Text = Datos(1)
        Forma.TxtUbicacion.Text = Datos(2)
        Forma.LblArea.Text = Datos(3)
    End Sub

    ' Vehiculos de una cedula (consulta sobre vListaVehiculos) en el orden de las columnas de la lista
    Public Sub ListarVehiculo(ByVal Lista As ListView, ByVal Sql As String)
        ' The caller's query is wrapped as a derived table, so it must expose these eight column
        ' names; the outer select sets the order of the list's columns.
        Llenar_Lista(Lista, "Select No_Economico,Descripcion_Mar,Modelo,Serie,Placas,Descripcion_Tipo,Descripcion_Lin,Descripcion_Clase From (" & Sql & ")")
    End Sub

    ' Todos los vehiculos, o los de un TipMov; Id_Empleado es 0 cuando no estan resguardados
    Public Sub LlenarListaVehiculos(ByVal Lista As ListView, ByVal TipMov As Object)
        Dim Sql As String = "Select No_Economico,Descripcion_Mar,Descripcion_Lin,Descripcion_Tipo,Descripcion_Clase,Modelo,Serie,Placas,TipMov,Id_Cedula,Status,Id_Empleado From vListaVehiculos"
        ' Nothing lists every vehicle; any other value, even an empty string, is sent as the
        ' TipMov parameter.
        If TipMov Is Nothing Then
            Llenar_Lista(Lista, Sql)
        Else
            Llenar_Lista(Lista, Sql & " Where TipMov=?", TipMov)
        End If
    End Sub

    Public Sub LlenarlistViewVehiculos(ByVal Lista As ListView, ByVal Sql As String)
        ' Runs the caller's query as given, with no parameters.
        Llenar_Lista(Lista, Sql)
    End Sub

    ' No. Economico anterior (Tbl_RelacionNumeros) del vehiculo, "" si no tiene
    Public Function ObtieneNoAnterior(ByVal NoEconomico As String) As String
        ' Returns "" when the vehicle has no earlier number.
        Return Obtiene_Valor("Select No_Econ From Tbl_RelacionNumeros Where No_Economico=?", NoEconomico) & ""
    End Function

    Public Function BuscarEconomicoAnterior(ByVal NoAnterior As Double) As String
        ' Looks up the current number from an earlier one. The parameter is passed as a Double, so
        ' it is compared numerically with No_Econ.
        Return Obtiene_Valor("Select No_Economico From Tbl_RelacionNumeros Where No_Econ=?", NoAnterior) & ""
    End Function

End Module
