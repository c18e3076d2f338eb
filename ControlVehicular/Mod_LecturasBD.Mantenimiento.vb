Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_LecturasBD

    ' Muestra los datos del vehiculo en la forma de mantenimiento; regresa "" o el mensaje de error
    Public Function Cargar_DatosAuto(ByVal NoEcon As String, ByVal Forma As FrmMantenimiento) As String
        Dim Conexion As New OleDbConnection(Conectar)
        ' Left joins keep a vehicle whose marca, linea, tipo or clase has no catalog row; those
        ' descriptions then read as empty text.
        Dim Comando As New OleDbCommand("Select v.*, ma.Descripcion_Mar, li.Descripcion_Lin, ti.Descripcion_Tipo, cl.Descripcion_Clase " & _
            "From (((Tbl_Vehiculos v Left Join Cat_VehMarca ma On v.Cve_Marca=ma.Cve_Marca) Left Join Cat_VehLinea li On v.Cve_Linea=li.Cve_Linea) " & _
            "Left Join Cat_VehTipo ti On v.Cve_Tipo=ti.Cve_Tipo) Left Join Cat_VehClase cl On v.Cve_Clase=cl.Cve_Clase Where v.No_Economico=?", Conexion)
        Dim Lector As OleDbDataReader
        ' OleDb binds parameters by position to each ?, so the name is only a label; order must
        ' match the placeholders.
        Comando.Parameters.AddWithValue("@No_Economico", NoEcon)
        Try
            Conexion.Open()
            Lector = Comando.ExecuteReader()
            If Not Lector.Read() Then
                Cargar_DatosAuto = "No existe el Vehículo con No. Económico " & NoEcon
            Else
                With Forma
                    .lblMarca.Text = Lector("Descripcion_Mar") & ""
                    .lblLinea.Text = Lector("Descripcion_Lin") & ""
                    .lblTipo.Text = Lector("Descripcion_Tipo") & ""
                    .lblClase.Text = Lector("Descripcion_Clase") & ""
                    .lblModelo.Text = Lector("Modelo") & ""
                    .lblColor.Text = Lector("Color") & ""
                    .lblCilindros.Text = Lector("NoCilindros") & ""
                    .lblPuertas.Text = Lector("NoPuertas") & ""
                    .lblSerie.Text = Lector("Serie") & ""
                    .lblPlacas.Text = Lector("Placas") & ""
                    .lblEdoFis.Text = Lector("EstadoFisico") & ""
                    ' El area del vehiculo se graba con el mantenimiento
                    .BtnBuscarMantto.Tag = Lector("Cve_Area") & ""
                End With
                ' An empty string means success; callers test for "" and show any other text as
                ' the error.
                Cargar_DatosAuto = ""
            End If
            Lector.Close()
        Catch Er As OleDbException
            ' The error text is returned instead of shown, leaving the message to the caller.
            Cargar_DatosAuto = Er.Message
        Finally
            Conexion.Close()
        End Try
    End Function

    ' Muestra el mantenimiento del folio con su vehiculo y sus servicios marcados; regresa "" o el mensaje de error
    Public Function Cargar_DatosMantenimiento(ByVal Folio As String, ByVal Opcion As Byte, ByVal Forma As FrmMantenimiento) As String
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As New OleDbCommand("Select * From Tbl_Mantenimiento Where Cve_Mantenimiento=?", Conexion)
        Dim Lector As OleDbDataReader
        Dim Servicios As New Collections.Generic.List(Of String)
        Dim i As Integer
        ' Val turns the folio into a number; a non-numeric folio becomes 0, finds no row and
        ' returns the message below.
        Comando.Parameters.AddWithValue("@Cve_Mantenimiento", Val(Folio))
        Try
            Conexion.Open()
            Lector = Comando.ExecuteReader()
            If Not Lector.Read() Then
                ' The reader is closed before the early return; Finally still closes the
                ' connection.
                Lector.Close()
                Return "No existe el Folio de Mantenimiento " & Folio
            End If
            With Forma
                ' Cargar_DatosAuto opens its own connection and its return text is ignored here.
                ' It sets BtnBuscarMantto.Tag, which is then replaced by the area stored on the
                ' maintenance record.
                Cargar_DatosAuto(Lector("No_Economico"), Forma)
                .txtNumEcon.Text = Lector("No_Economico")
                ' The Tag keeps a copy of the number as loaded, next to the editable text.
                .txtNumEcon.Tag = .txtNumEcon.Text
                .BtnBuscarMantto.Tag = Lector("Cve_Area") & ""
                .txtDescripServicio.Text = Lector("Descripcion_Serv") & ""
                .dtpFechaServicio.Value = Lector("Fecha_Servicio")
                .txtNumFactura.Text = Lector("Factura") & ""
                .txtImporte.Text = Lector("Importe") & ""
                ' CmbTaller must already be bound to Cat_Taller for this value to select an item.
                .CmbTaller.SelectedValue = Lector("Cve_Taller")
                .txtKm.Text = Lector("Kilometraje") & ""
                ' Tipo_Mantenimiento "0" is preventive; any other value checks corrective.
                .rbtnPreventivo.Checked = (Lector("Tipo_Mantenimiento") = "0")
                .rbtnCorrectivo.Checked = Not .rbtnPreventivo.Checked
                .txtObservaciones.Text = Lector("Observaciones") & ""
                Lector.Close()
                ' The same command and its single folio parameter are reused; only the text
                ' changes, so the new query must also have exactly one ?.
                Comando.CommandText = "Select Id_Servicio From Tbl_ListaServicios Where Cve_Mantenimiento=?"
                Lector = Comando.ExecuteReader()
                While Lector.Read()
                    Servicios.Add(Lector("Id_Servicio") & "")
                End While
                Lector.Close()
                ' Every item is set, so earlier checks are cleared. The key is read from
                ' SubItems(1), where LlenarlistViewServicios moved it. If the folio has services
                ' "3" and "7", only the items with those keys stay checked.
                For i = 0 To .lvwServicios.Items.Count - 1
                    .lvwServicios.Items(i).Checked = Servicios.Contains(.lvwServicios.Items(i).SubItems(1).Text)
                Next
            End With
            Cargar_DatosMantenimiento = ""
        Catch Er As OleDbException
            Cargar_DatosMantenimiento = Er.Message
        Finally
            Conexion.Close()
        End Try
    End Function

    ' Siguiente folio de mantenimiento
    Public Function ObtieneFolioMantto() As Integer
        ' The next folio is the highest stored plus one; an empty table gives Null, Val("") is 0,
        ' and the first folio is 1.
        ObtieneFolioMantto = Val(Obtiene_Valor("Select Max(Cve_Mantenimiento) From Tbl_Mantenimiento") & "") + 1
    End Function

    ' Lista de servicios con casilla: la descripcion se ve y la clave queda en la segunda columna
    Public Sub LlenarlistViewServicios(ByVal Lista As ListView, ByVal Sql As String)
        Dim Clave As String
        Llenar_Lista(Lista, Sql)
        ' The query returns the key first and the description second; swapping them shows the
        ' description while keeping the key in the second column. Row ("5", description) becomes
        ' item text = description, SubItems(1) = "5". The query needs at least two columns.
        For Each Elemento As ListViewItem In Lista.Items
            Clave = Elemento.Text
            Elemento.Text = Elemento.SubItems(1).Text
            Elemento.SubItems(1).Text = Clave
        Next
    End Sub

    ' Mantenimientos encontrados: folio, no. economico, factura y placas
    Public Sub LlenarlistViewMantenimientos(ByVal Lista As ListView, ByVal Sql As String)
        Llenar_Lista(Lista, Sql)
    End Sub

    ' Nombre del responsable del area de mantenimiento
    Public Function GetTitulo3() As String
        ' Reads the first row returned from Cat_Titulares; "" when it is empty or the field is
        ' null.
        GetTitulo3 = Obtiene_Valor("Select Nom_Res_AMtto From Cat_Titulares") & ""
    End Function

End Module
