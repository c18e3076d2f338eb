' Envía al Servicio de Vehículos las cédulas listas y los cambios de placas y estado, y recibe los
' vehículos que otras dependencias transfirieron a esta (quedan en Tmp_Vehiculos para "Agregar Trans.")
Module Mod_EnviarCedulas

    ''' <summary>
    ''' Created in EnviarCedulas before any sending, and used afterwards by Envia_Cedulas, which
    ''' needs them set.
    ''' </summary>
    Private Altas As ProxyCedulaAltas.CedulaAltasWse
    Private Bajas As ProxyCedulaBajas.CedulaBajasWse
    Private Transferencias As ProxyCedulaTransferencias.CedulaTransferenciasWse

    Public Sub Main()
        MsgBox(EnviarCedulas(), MsgBoxStyle.Information, "Mensaje del Sistema")
    End Sub

    ''' <summary>
    ''' Checks the database, then sends alta, baja and transferencia cédulas in that order, then
    ''' vehicle changes, then takes in vehicles transferred here, building a summary line for each
    ''' step.
    ''' </summary>
    Public Function EnviarCedulas() As String
        Dim Cambios, Recibidos As DataSet
        Dim Columnas As String = ""
        Dim Columna As DataColumn
        Dim Direcciones As Specialized.NameValueCollection

        ' AndAlso skips the connection test when no saved database file is found.
        If Not (ValidaDirectorio() AndAlso EstablecerConexion(sRuta & sBase, sPassword)) Then
            Return "No se encontró la Base de Datos del Sistema de Control Vehicular"
        End If
        ' Dep must be loaded here because RecuperarVehiculosTransferidos and
        ' ActualizarDepReceptora both send it.
        ObtieneDep()
        ' Cada servicio toma su dirección del archivo de configuración del programa (leído antes de crearlos:
        ' en Mono, fuera del dominio principal, crear un servicio cambia la configuración que se lee)
        Direcciones = ConfigurationManager.AppSettings
        Altas = New ProxyCedulaAltas.CedulaAltasWse
        Altas.Url = Direcciones("CedulaAltas")
        Bajas = New ProxyCedulaBajas.CedulaBajasWse
        Bajas.Url = Direcciones("CedulaBajas")
        Transferencias = New ProxyCedulaTransferencias.CedulaTransferenciasWse
        Transferencias.Url = Direcciones("CedulaTransferencias")
        Try
            EnviarCedulas = "Cédulas de Alta enviadas: " & Envia_Cedulas("Tbl_CedulaAlta", "A") & vbCrLf & _
                            "Cédulas de Baja enviadas: " & Envia_Cedulas("Tbl_CedulaBaja", "B") & vbCrLf & _
                            "Cédulas de Transferencia enviadas: " & Envia_Cedulas("Tbl_CedulaTransferencia", "T") & vbCrLf
            ' Cambios de placas y estado físico hechos en Modificar No. de Placa
            Cambios = Obtiene_Datos(New DataSet("Dst"), "Tbl_VehiculosActualizacion", "Select * From Tbl_VehiculosActualizacion")
            ' The sent rows are deleted only after ActualizarVehiculos returns; if the call
            ' throws, they remain for the next run.
            If Cambios.Tables(0).Rows.Count > 0 Then
                Altas.ActualizarVehiculos(Cambios)
                Graba_Renglones("Delete From Tbl_VehiculosActualizacion Where No_Economico=?", Cambios.Tables(0), "No_Economico")
            End If
            EnviarCedulas &= "Actualizaciones de Vehículos enviadas: " & Cambios.Tables(0).Rows.Count & vbCrLf
            ' Vehículos transferidos a esta dependencia
            Recibidos = Transferencias.RecuperarVehiculosTransferidos(Dep)
            ' Columnas starts with a comma, which Mid(Columnas, 2) drops. With three columns,
            ' Space(3) gives three spaces, these become ",?,?,?", and Mid then leaves "?,?,?", one
            ' marker per column in the same order.
            For Each Columna In Recibidos.Tables(0).Columns
                Columnas &= "," & Columna.ColumnName
            Next
            ' ActualizarDepReceptora is called only when there are rows and their insert into
            ' Tmp_Vehiculos was committed.
            If Recibidos.Tables(0).Rows.Count > 0 AndAlso Graba_Renglones("Insert Into Tmp_Vehiculos (" & Mid(Columnas, 2) & ") Values (" & Mid(Replace(Space(Recibidos.Tables(0).Columns.Count), " ", ",?"), 2) & ")", Recibidos.Tables(0), Mid(Columnas, 2)) Then
                Transferencias.ActualizarDepReceptora(Dep)
            End If
            EnviarCedulas &= "Vehículos recibidos por Transferencia: " & Recibidos.Tables(0).Rows.Count
        Catch Er As System.Net.WebException
            EnviarCedulas = "No se pudo comunicar con el Servicio de Vehículos, intente más tarde." & vbCrLf & Er.Message
        Catch Er As System.Web.Services.Protocols.SoapException
            EnviarCedulas = "El Servicio de Vehículos no aceptó la información." & vbCrLf & Er.Message
        Catch Er As OleDbException
            EnviarCedulas = Er.ToString
        End Try
    End Function

    ' Envía cada cédula lista (Status S) de la clase (A, B o T), con sus vehículos, y graba el Status que responde el Servicio
    Private Function Envia_Cedulas(ByVal Tabla As String, ByVal Clase As String) As Integer
        ' The count returned is of the cédulas found with Status 'S', not of those the service
        ' accepted.
        Dim Cedulas As DataTable = Obtiene_Datos(New DataSet, Tabla, "Select Id_Cedula From " & Tabla & " Where Status='S'").Tables(0)
        Dim Cedula As DataRow
        Dim DstEnvio, Respuesta As DataSet

        For Each Cedula In Cedulas.Rows
            ' Each cédula gets its own data set. It holds its header row first, then its vehicle
            ' tables, each named after the table it was read from.
            DstEnvio = Obtiene_Datos(New DataSet("DstEnvio"), Tabla, "Select * From " & Tabla & " Where Id_Cedula=?", Cedula("Id_Cedula"))
            If Clase = "A" Then
                Obtiene_Datos(DstEnvio, "Tbl_Vehiculos", "Select * From Tbl_Vehiculos Where Id_Cedula=?", Cedula("Id_Cedula"))
                Respuesta = Altas.EnvioCedulaAlta(DstEnvio)
            Else
                ' Los vehículos de una solicitud de baja o transferencia
                Obtiene_Datos(DstEnvio, "Tbl_VehiculosSolicitud", "Select * From Tbl_VehiculosSolicitud Where ClaseCedula=? And Id_Cedula=?", Clase, Cedula("Id_Cedula"))
                ' For baja and transferencia, the full vehicle rows come from Tbl_Vehiculos,
                ' matched by No_Economico against the vehicles of the request.
                Obtiene_Datos(DstEnvio, "Tbl_Vehiculos", "Select * From Tbl_Vehiculos Where No_Economico In (Select No_Economico From Tbl_VehiculosSolicitud Where ClaseCedula=? And Id_Cedula=?)", Clase, Cedula("Id_Cedula"))
                If Clase = "B" Then
                    Respuesta = Bajas.EnvioCedulaBaja(DstEnvio)
                Else
                    Obtiene_Datos(DstEnvio, "Tbl_TitularesCedTrans", "Select * From Tbl_TitularesCedTrans Where Id_Cedula=?", Cedula("Id_Cedula"))
                    Respuesta = Transferencias.EnvioCedulaTransferencia(DstEnvio)
                End If
            End If
            ' The first table of the response must have Status and Id_Cedula columns; each of its
            ' rows sets that Status on the cédula with that Id.
            Graba_Renglones("Update " & Tabla & " Set Status=? Where Id_Cedula=?", Respuesta.Tables(0), "Status,Id_Cedula")
        Next
        Return Cedulas.Rows.Count
    End Function

    ''' <summary>
    ''' Values bind to the ? markers by position. Rows are added to table Tabla of Ds, made when
    ''' missing, and Ds is returned so callers can add more tables to it.
    ''' </summary>
    Private Function Obtiene_Datos(ByVal Ds As DataSet, ByVal Tabla As String, ByVal Sql As String, ByVal ParamArray Valores() As Object) As DataSet
        Dim Cn As New OleDbConnection(Conectar)
        Dim Adaptador As New OleDbDataAdapter
        Dim Valor As Object
        Adaptador.SelectCommand = New OleDbCommand(Sql, Cn)
        For Each Valor In Valores
            Adaptador.SelectCommand.Parameters.AddWithValue("?", Valor)
        Next
        Cn.Open()
        Adaptador.Fill(Ds, Tabla)
        Cn.Close()
        Return Ds
    End Function

    ' Ejecuta la instrucción por cada renglón de la tabla, con los valores de las columnas dadas, en una transacción
    Private Function Graba_Renglones(ByVal Sql As String, ByVal Tabla As DataTable, ByVal Columnas As String) As Boolean
        Dim Cn As New OleDbConnection(Conectar)
        Dim Cmd As OleDbCommand
        Dim Transaccion As OleDbTransaction
        Dim Renglon As DataRow
        Dim Columna As String

        Cn.Open()
        Transaccion = Cn.BeginTransaction
        Try
            For Each Renglon In Tabla.Rows
                Cmd = New OleDbCommand(Sql, Cn)
                Cmd.Transaction = Transaccion
                ' The column names are bound in the order given, so they must follow the order of
                ' the ? markers in Sql.
                For Each Columna In Split(Columnas, ",")
                    Cmd.Parameters.AddWithValue("?", Renglon(Columna))
                Next
                Cmd.ExecuteNonQuery()
            Next
            ' The commit happens only after every row succeeds. Any OleDbException rolls back all
            ' the rows, shows the error and returns False, and Finally closes the connection
            ' either way.
            Transaccion.Commit()
            Graba_Renglones = True
        Catch Er As OleDbException
            Transaccion.Rollback()
            MsgBox(Er.ToString, MsgBoxStyle.Critical, "Mensaje del Sistema")
            Graba_Renglones = False
        Finally
            Cn.Close()
        End Try
    End Function

End Module
