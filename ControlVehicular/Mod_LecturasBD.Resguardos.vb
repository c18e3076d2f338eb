Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_LecturasBD

    ''' <summary>
    ''' Nombres de los titulares de la dependencia y de la UAA.
    ''' </summary>
    Public Sub Cargar_DatosDep(ByVal Forma As FrmResguardos)
        ' Nombre_Titular builds each name from the Cat_Titulares columns ending in the given
        ' suffix.
        Forma.txtTitularDep.Text = Nombre_Titular("Dep")
        Forma.txtTitularUAA.Text = Nombre_Titular("Uaa")
    End Sub

    ''' <summary>
    ''' RFC, puesto y área del empleado; la clave del área queda en txtUbicacion.Tag.
    ''' </summary>
    Public Sub ObtieneDatosEmpleado(ByVal Forma As FrmResguardos, ByVal IdEmpleado As Integer)
        Dim Datos() As String = Datos_Empleado(IdEmpleado)
        Forma.txtRFC.Text = Datos(0)
        Forma.txtPuesto.Text = Datos(1)
        ' Datos_Empleado returns RFC, puesto, area key and area name in indexes 0 to 3. Here the
        ' name is shown and the key kept in the Tag, the reverse of FrmAltas and FrmCambios.
        Forma.txtUbicacion.Text = Datos(3)
        Forma.txtUbicacion.Tag = Datos(2)
    End Sub

    ''' <summary>
    ''' Muestra el vehículo y, para modificar (2) o quitar (3), su resguardo vigente. Devuelve "" o el
    ''' motivo por el que el vehículo no admite la operación.
    ''' </summary>
    Public Function Cargar_DatosVehiculo(ByVal NoEconomico As String, ByVal Opcion As Byte, ByVal Forma As FrmResguardos) As String
        Dim Conexion As New OleDbConnection(Conectar)
        ' Joins the vehicle to its catalogs, its movement description and its current resguardo
        ' (Status<>'B'), which gives Resguardante. Vehicles with TipMov 'X' are excluded, so they
        ' read as not existing.
        Dim Comando As OleDbCommand = Instruccion("Select v.*, m.Descripcion_Mar, l.Descripcion_Lin, t.Descripcion_Tipo, k.Descripcion_Clase, s.Descripcion_Mov, r.Id_Empleado As Resguardante " & _
            "From (((((Tbl_Vehiculos v Left Join Cat_VehMarca m On m.Cve_Marca=v.Cve_Marca) Left Join Cat_VehLinea l On l.Cve_Linea=v.Cve_Linea) " & _
            "Left Join Cat_VehTipo t On t.Cve_Tipo=v.Cve_Tipo) Left Join Cat_VehClase k On k.Cve_Clase=v.Cve_Clase) " & _
            "Left Join Cat_TipoMovimiento s On s.TipMov=v.TipMov) Left Join (Select * From Tbl_Resguardo Where Status<>'B') r On r.No_Economico=v.No_Economico " & _
            "Where v.No_Economico=? And v.TipMov<>'X'", NoEconomico)
        Dim Lector As OleDbDataReader
        Comando.Connection = Conexion
        ' Starts as success; each failed check below replaces it with the reason.
        Cargar_DatosVehiculo = ""
        Try
            Conexion.Open()
            Lector = Comando.ExecuteReader()
            ' The checks run in order. Not found fails first; adding (1) to a vehicle already 'R'
            ' fails; any TipMov other than A or R fails with its description; modifying or
            ' removing fails on 'A' or with no active resguardo. For example, Opcion 3 with TipMov
            ' "R" and a null Resguardante gives "no tiene Resguardo".
            If Not Lector.Read() Then
                Cargar_DatosVehiculo = "El No. Económico no existe en el Padrón Vehicular, Verifique"
            ElseIf Opcion = 1 And Lector("TipMov") = "R" Then
                Cargar_DatosVehiculo = "El Vehículo ya tiene Resguardo, utilice Modificar o Quitar"
            ElseIf Lector("TipMov") <> "A" And Lector("TipMov") <> "R" Then
                Cargar_DatosVehiculo = "El Vehículo no está disponible: " & Lector("Descripcion_Mov")
            ElseIf Opcion <> 1 And (Lector("TipMov") = "A" Or IsDBNull(Lector("Resguardante"))) Then
                Cargar_DatosVehiculo = "El Vehículo no tiene Resguardo asignado"
            Else
                With Forma
                    .gpobVehiculo.Enabled = True
                    .lblMarca.Text = Lector("Descripcion_Mar") & ""
                    .lblModelo.Text = Lector("Modelo") & ""
                    .lblClase.Text = Lector("Descripcion_Clase") & ""
                    .lblTipo.Text = Lector("Descripcion_Tipo") & ""
                    .lblLinea.Text = Lector("Descripcion_Lin") & ""
                    .lblColor.Text = Lector("Color") & ""
                    .lblCilindros.Text = Lector("NoCilindros") & ""
                    .lblSerie.Text = Lector("Serie") & ""
                    .lblPlacas.Text = Lector("Placas") & ""
                    .lblPuertas.Text = Lector("NoPuertas") & ""
                    ' The physical state is shown with the wording of the condition lists: "R"
                    ' maps to index 1 of CmbMotor's items.
                    .lblEdoFis.Text = .CmbMotor.Items(Condicion(Lector("EstadoFisico")))
                    ' An empty StatusIni marks a new resguardo; for modify or remove it is
                    ' replaced below with the stored status.
                    .StatusIni = ""
                End With
            End If
            Lector.Close()
            ' The second query runs only when the checks passed and the operation is not an add.
            ' The first reader is already closed, so the same open connection can run it.
            If Cargar_DatosVehiculo = "" And Opcion <> 1 Then
                ' El resguardo vigente, que quitar muestra sin dejarlo cambiar
                Comando = Instruccion("Select * From Tbl_Resguardo Where No_Economico=? And Status<>'B'", NoEconomico)
                Comando.Connection = Conexion
                Lector = Comando.ExecuteReader()
                ' The result of Read is not tested; passing the checks above means the join found
                ' an active resguardo, so a row is there.
                Lector.Read()
                With Forma
                    .StatusIni = Lector("Status") & ""
                    ' CmbEmpleado must already be bound to the employee list for this value to
                    ' select an item.
                    .CmbEmpleado.SelectedValue = Lector("Id_Empleado")
                    .dtpFechaRes.Value = Lector("Fecha_Resguardo")
                    .txtkm.Text = Lector("Km_Recibe") & ""
                    .CmbMotor.SelectedIndex = Condicion(Lector("Edo_Motor"))
                    .CmbFrenos.SelectedIndex = Condicion(Lector("Edo_Frenos"))
                    .CmbSuspen.SelectedIndex = Condicion(Lector("Edo_SuspAmort"))
                    .CmbElectrico.SelectedIndex = Condicion(Lector("Edo_SistElect"))
                    .CmbRines.SelectedIndex = Condicion(Lector("Edo_Rines"))
                    .CmbAcumulador.SelectedIndex = Condicion(Lector("Edo_Acumula"))
                    .CmbLlantas.SelectedIndex = Condicion(Lector("Edo_LLantas"))
                    .txtCarrocerias.Text = Lector("Edo_Carroceria") & ""
                    .txtManija.Text = Lector("Edo_Manija") & ""
                    .txtVestiduras.Text = Lector("Edo_Vestidura") & ""
                    .txtVidrios.Text = Lector("Edo_Vidrios") & ""
                    .txtEquipado.Text = Lector("Equipado") & ""
                    .txtHerramientas.Text = Lector("Herramientas") & ""
                    .txtObservaciones.Text = Lector("Observaciones") & ""
                    ' ObtieneDatosEmpleado opens its own connection to fill RFC, puesto and area.
                    ObtieneDatosEmpleado(Forma, Lector("Id_Empleado"))
                End With
                Lector.Close()
            End If
        Catch Er As OleDbException
            ' The error text is returned like the other reasons, so the caller shows it the same
            ' way.
            Cargar_DatosVehiculo = Er.Message
        Finally
            Conexion.Close()
        End Try
    End Function

    ' Renglón de BUENO, REGULAR, MALO o el blanco en las listas de condiciones de FrmResguardos
    Private Function Condicion(ByVal Letra As Object) As Integer
        ' Letra & " " turns a null or empty value into " ", so Left always has a character. "B"
        ' gives 0, "R" 1 and "M" 2; any other letter gives -1, which becomes 3, the blank row.
        ' "Regular" starts with "R" and gives 1.
        Condicion = InStr("BRM", Left(Letra & " ", 1)) - 1
        If Condicion < 0 Then Condicion = 3
    End Function

End Module
