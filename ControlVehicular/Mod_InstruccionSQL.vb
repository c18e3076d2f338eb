' Builds the text of SQL statements for the vehicle-control tables and returns each one as a
' String for the caller to run; none of these functions opens a connection or executes anything.
' Every text value passes through the private Texto_SQL, which doubles single quotes so the value
' stays inside its '...' literal. Numbers and Booleans are concatenated bare, and dates are
' written month-first between # signs. Several statements act on the same rows in sets. The
' history copies read the current row, so they must run before the update or delete that changes
' it, and the session log's start, detail and end rows share Usuario and IdSesion.
Option Strict Off
Option Explicit On 
Module Mod_InstruccionSQL


    ''' <summary>
    ''' Returns an INSERT for one alta cedula row with the twelve values in the listed column order.
    ''' YearEjer and NoCed go in unquoted as numbers, Status and Tipo are single characters quoted
    ''' as text, and FechaMov keeps only its date part, so a time of day never reaches Fecha_Mov. If
    ''' an ApplicationException is caught, a message box shows it and the return value stays
    ''' unassigned, so the caller gets Nothing; other exception types pass up to the caller. Every
    ''' function below that has a Try follows the same pattern.
    ''' </summary>
    Public Function Inserta_CedulaAlta(ByVal Cedula As String, ByVal Dep As String, ByVal YearEjer As Integer, ByVal NoCed As Integer, ByVal FechaMov As Date, ByVal Status As Char, ByVal Descrip As String, ByVal Tipo As Char, ByVal NombreR As String, ByVal PuestoR As String, ByVal NombreE As String, ByVal PuestoE As String) As String
        Dim Instruccion_SQL As String
        Try
            ' The MM/dd/yyyy format puts the month before the day, zero-padded, so day 5 of month
            ' 3 gives 03/05 followed by the four-digit year, and the # delimiters mark it as a
            ' date literal. A text such as it's becomes it''s through Texto_SQL.
            Instruccion_SQL = "Insert Into Tbl_CedulaAlta (Id_Cedula,Cve_Dep,YearGenerado,NoCedula,Fecha_Mov,Status,Observaciones,Tipo,NombreResponsable,CargoResponsable,NombreElaboro,CargoElaboro) Values('" & Texto_SQL(Cedula) & "', '" & Texto_SQL(Dep) & "' ," & YearEjer & ", " & NoCed & ",# " & Format(FechaMov.Date, "MM/dd/yyyy") & " #,'" & Texto_SQL(Status) & "','" & Texto_SQL(Descrip) & "','" & Texto_SQL(Tipo) & "','" & Texto_SQL(NombreR) & "','" & Texto_SQL(PuestoR) & "','" & Texto_SQL(NombreE) & "','" & Texto_SQL(PuestoE) & "')"
            Inserta_CedulaAlta = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Rewrites only the date, the observations and the responsible and elaborating names and
    ''' posts. Cve_Dep, YearGenerado, NoCedula, Status and Tipo are left as stored. Id_Cedula picks
    ''' the row, so an unknown id gives a statement that updates nothing.
    ''' </summary>
    Public Function Modifica_CedulaAlta(ByVal Cedula As String, ByVal FechaMov As Date, ByVal Descrip As String, ByVal NombreR As String, ByVal PuestoR As String, ByVal NombreE As String, ByVal PuestoE As String) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Update Tbl_CedulaAlta Set Fecha_Mov=# " & Format(FechaMov.Date, "MM/dd/yyyy") & " #, Observaciones='" & Texto_SQL(Descrip) & "', NombreResponsable='" & Texto_SQL(NombreR) & "',CargoResponsable='" & Texto_SQL(PuestoR) & "', NombreElaboro='" & Texto_SQL(NombreE) & "', CargoElaboro='" & Texto_SQL(PuestoE) & "' Where Id_Cedula='" & Texto_SQL(Cedula) & "'"
            Modifica_CedulaAlta = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function
    'Instrucciones por grupo
    Public Function Inserta_CedulaBaja(ByVal Cedula As String, ByVal Dep As String, ByVal YearEjer As Integer, ByVal NoCed As Integer, ByVal FechaMov As Date, ByVal Status As Char, ByVal Descrip As String, ByVal Tipo As Char, ByVal NombreR As String, ByVal PuestoR As String, ByVal NombreE As String, ByVal PuestoE As String, ByVal TipoBaja As Char, ByVal Ingresar As Boolean) As String
        Dim Instruccion_SQL As String
        Try
            ' Has the same shape as the alta insert plus two columns. TipoBaja goes into
            ' TipoCedula as quoted text. Ingresar is a Boolean concatenated bare, so the statement
            ' carries the word True or False for IngresoAlmacenes.
            Instruccion_SQL = "Insert Into Tbl_CedulaBaja (Id_Cedula,Cve_Dep,YearGenerado,NoCedula,Fecha_Mov,Status,Observaciones,Tipo,NombreResponsable,CargoResponsable,NombreElaboro,CargoElaboro,TipoCedula,IngresoAlmacenes) Values('" & Texto_SQL(Cedula) & "', '" & Texto_SQL(Dep) & "' ," & YearEjer & ", " & NoCed & ",# " & Format(FechaMov.Date, "MM/dd/yyyy") & " #,'" & Texto_SQL(Status) & "','" & Texto_SQL(Descrip) & "', '" & Texto_SQL(Tipo) & "','" & Texto_SQL(NombreR) & "','" & Texto_SQL(PuestoR) & "','" & Texto_SQL(NombreE) & "','" & Texto_SQL(PuestoE) & "','" & Texto_SQL(TipoBaja) & "'," & Ingresar & ")"
            Inserta_CedulaBaja = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Besides the fields the alta update touches, this one also rewrites TipoCedula and
    ''' IngresoAlmacenes, the latter again written as a bare True or False.
    ''' </summary>
    Public Function Modifica_CedulaBaja(ByVal Cedula As String, ByVal FechaMov As Date, ByVal Descrip As String, ByVal NombreR As String, ByVal PuestoR As String, ByVal NombreE As String, ByVal PuestoE As String, ByVal TipoBaja As Char, ByVal Ingresar As Boolean) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Update Tbl_CedulaBaja Set Fecha_Mov=# " & Format(FechaMov.Date, "MM/dd/yyyy") & " #, Observaciones='" & Texto_SQL(Descrip) & "', NombreResponsable='" & Texto_SQL(NombreR) & "',CargoResponsable='" & Texto_SQL(PuestoR) & "', NombreElaboro='" & Texto_SQL(NombreE) & "', CargoElaboro='" & Texto_SQL(PuestoE) & "', TipoCedula='" & Texto_SQL(TipoBaja) & "', IngresoAlmacenes=" & Ingresar & "  Where Id_Cedula='" & Texto_SQL(Cedula) & "'"
            Modifica_CedulaBaja = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' The transfer insert adds CveDepReceptora between Tipo and the responsible names. Values are
    ''' placed by position, so DepRec must stay in that slot for the value to land in the
    ''' receiving-department column.
    ''' </summary>
    Public Function Inserta_CedulaTransferencia(ByVal Cedula As String, ByVal Dep As String, ByVal YearEjer As Integer, ByVal NoCed As Integer, ByVal FechaMov As Date, ByVal Status As Char, ByVal Descrip As String, ByVal Tipo As Char, ByVal DepRec As String, ByVal NombreR As String, ByVal PuestoR As String, ByVal NombreE As String, ByVal PuestoE As String) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Insert Into Tbl_CedulaTransferencia (Id_Cedula,Cve_Dep,YearGenerado,NoCedula,Fecha_Mov,Status,Observaciones,Tipo,CveDepReceptora,NombreResponsable,CargoResponsable,NombreElaboro,CargoElaboro) Values('" & Texto_SQL(Cedula) & "', '" & Texto_SQL(Dep) & "' ," & YearEjer & ", " & NoCed & ",# " & Format(FechaMov.Date, "MM/dd/yyyy") & " #,'" & Texto_SQL(Status) & "','" & Texto_SQL(Descrip) & "','" & Texto_SQL(Tipo) & "', '" & Texto_SQL(DepRec) & "','" & Texto_SQL(NombreR) & "','" & Texto_SQL(PuestoR) & "','" & Texto_SQL(NombreE) & "','" & Texto_SQL(PuestoE) & "')"
            Inserta_CedulaTransferencia = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Rewrites the receiving department along with the date, observations and signers, matched by
    ''' Id_Cedula. The trailing space after the closing quote does not change the statement.
    ''' </summary>
    Public Function Modifica_CedulaTransferencia(ByVal Cedula As String, ByVal FechaMov As Date, ByVal Descrip As String, ByVal DepRec As String, ByVal NombreR As String, ByVal PuestoR As String, ByVal NombreE As String, ByVal PuestoE As String) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Update Tbl_CedulaTransferencia Set Fecha_Mov=# " & Format(FechaMov.Date, "MM/dd/yyyy") & " #, Observaciones='" & Texto_SQL(Descrip) & "', CveDepReceptora='" & Texto_SQL(DepRec) & "', NombreResponsable='" & Texto_SQL(NombreR) & "', CargoResponsable='" & Texto_SQL(PuestoR) & "', NombreElaboro='" & Texto_SQL(NombreE) & "', CargoElaboro='" & Texto_SQL(PuestoE) & "' Where Id_Cedula='" & Texto_SQL(Cedula) & "' "
            Modifica_CedulaTransferencia = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function
    'Instruciones por grupo
    Public Function Inserta_VehiculoNuevo(ByVal Cedula As String, ByVal NoEcon As String, ByVal Mar As Integer, ByVal Tip As Integer, ByVal Lin As Integer, ByVal Clas As Integer, ByVal Cap As Integer, ByVal Mun As Integer, ByVal Modelo As Integer, ByVal Serie As String, ByVal Color As String, ByVal Rfveh As String, ByVal NoP As Integer, ByVal NoC As Integer, ByVal Mot As String, ByVal Edo As Char, ByVal Placas As String, ByVal Factura As String, ByVal Adq As Double, ByVal Prov As Integer, _
                                           ByVal Fec_Adq As Date, ByVal Fec_Alta As Date, ByVal Fec_Mov As Date, ByVal Ped As String, ByVal Req As String, ByVal Clasif As Integer, ByVal Ejer As Integer, ByVal Area As String, ByVal Observa As String, ByVal TipMov As Char, ByVal Historial As String) As String
        Dim Instruccion_SQL As String

        Try
            ' Builds a 31-column insert for Tbl_Vehiculos in which each value is placed by
            ' position, so the Values list must stay in step with the column list if either
            ' changes. Mar, Tip, Lin, Clas, Cap, Mun, Prov, Clasif, Modelo, NoP, NoC and Ejer are
            ' integers written unquoted, and Adq is a Double written bare. The three dates are
            ' month-first # literals and everything else is quoted text. Historial is stored on
            ' the row here, and it is the column Inserta_VehiculoHistorial later copies out.
            Instruccion_SQL = "Insert Into Tbl_Vehiculos(Id_Cedula,No_Economico,Cve_Marca,Cve_Tipo, " & _
                              "Cve_Linea,Cve_Clase,Cve_Capacidad,Cve_Municipio,Modelo,Serie,Color,RF_Vehicular, " & _
                              "NoPuertas, NoCilindros,NoMotor, EstadoFisico, Placas, Factura, Importe_Adq, Cve_Proveedor, " & _
                               "Fecha_Adq, Fecha_Alta,Fecha_Mov, Pedido, No_Requisicion, Id_Clasificacion, YearEjercicio," & _
                               "Cve_Area,Observaciones,TipMov,Historial) Values('" & _
                               Texto_SQL(Cedula) & "', '" & Texto_SQL(NoEcon) & "' , " & Mar & "," & Tip & "," & Lin & "," & _
                               Clas & ", " & Cap & ", " & Mun & ", " & Modelo & ",'" & Texto_SQL(Serie) & "', '" & Texto_SQL(Color) & "','" & Texto_SQL(Rfveh) & "', " & NoP & ", " & NoC & ", '" & Texto_SQL(Mot) & "', '" & Texto_SQL(Edo) & "', '" & Texto_SQL(Placas) & "','" & Texto_SQL(Factura) & "', " & Adq & ", " & Prov & ", " & _
                               " # " & Format(Fec_Adq.Date, "MM/dd/yyyy") & " #,# " & Format(Fec_Alta.Date, "MM/dd/yyyy") & _
                               " #,  # " & Format(Fec_Mov.Date, "MM/dd/yyyy") & " #, '" & Texto_SQL(Ped) & "', '" & Texto_SQL(Req) & "'," & Clasif & ", " & Ejer & ", '" & Texto_SQL(Area) & "','" & Texto_SQL(Observa) & "', '" & Texto_SQL(TipMov) & "','" & Texto_SQL(Historial) & "')"

            Inserta_VehiculoNuevo = Instruccion_SQL

        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Writes a separate row in Tbl_VehiculosActualizacion that holds only plates, observations and
    ''' physical state for an economic number. Tbl_Vehiculos is not touched; the four-argument
    ''' Update_Vehiculo makes that change with the same arguments.
    ''' </summary>
    Public Function Inserta_VehiculoActualizado(ByVal NoEcon As String, ByVal Placas As String, ByVal Observa As String, ByVal EdoFisico As Char) As String
        Dim Instruccion_SQL As String

        Try
            Instruccion_SQL = "Insert Into Tbl_VehiculosActualizacion(No_Economico, Placas, Observaciones, EstadoFisico) " & _
                               "Values('" & Texto_SQL(NoEcon) & "' , '" & Texto_SQL(Placas) & "', '" & Texto_SQL(Observa) & "', '" & Texto_SQL(EdoFisico) & "')"
            Inserta_VehiculoActualizado = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' The four-argument call resolves to this overload, and the 31-argument call resolves to the
    ''' full update further down. Every row with the given No_Economico gets the new plates,
    ''' observations and state.
    ''' </summary>
    Public Function Update_Vehiculo(ByVal NoEcon As String, ByVal Placas As String, ByVal Observa As String, ByVal EdoFisico As Char) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Update Tbl_Vehiculos Set Placas='" & Texto_SQL(Placas) & "', Observaciones='" & Texto_SQL(Observa) & _
                              "', EstadoFisico='" & Texto_SQL(EdoFisico) & "' Where No_Economico='" & Texto_SQL(NoEcon) & "'"
            Update_Vehiculo = Instruccion_SQL

        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Updates the rows made by Inserta_VehiculoActualizado. If no row matches No_Economico,
    ''' nothing changes, so the row has to be inserted first.
    ''' </summary>
    Public Function Update_VehiculoActualizado(ByVal NoEcon As String, ByVal Placas As String, ByVal Observa As String, ByVal EdoFisico As Char) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Update Tbl_VehiculosActualizacion Set Placas='" & Texto_SQL(Placas) & "', Observaciones='" & Texto_SQL(Observa) & _
                              "', EstadoFisico='" & Texto_SQL(EdoFisico) & "' Where No_Economico='" & Texto_SQL(NoEcon) & "'"
            Update_VehiculoActualizado = Instruccion_SQL

        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' The insert has no column list, so the nine values land in Tbl_TitularesCedTrans in the
    ''' table's own column order. That order is the cedula id, then the T_ and P_T_ pair for the
    ''' issuing department, for the issuing UAA, for the receiving department and for the receiving
    ''' UAA. Adding or reordering table columns changes where each value lands.
    ''' </summary>
    Public Function Inserta_TitularesTrans(ByVal Cedula As String, ByVal T_DepEmisora As String, ByVal P_T_DepEmisora As String,
                                           ByVal T_UAADepEmisora As String, ByVal P_T_UAADepEmisora As String, _
                                           ByVal T_DepReceptora As String, ByVal P_T_DepReceptora As String,
                                           ByVal T_UAADepReceptora As String, ByVal p_T_UAADepReceptora As String) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Insert Into Tbl_TitularesCedTrans Values('" & Texto_SQL(Cedula) & "' , '" & Texto_SQL(T_DepEmisora) & "', '" & Texto_SQL(P_T_DepEmisora) & "', '" & Texto_SQL(T_UAADepEmisora) & "', '" & Texto_SQL(P_T_UAADepEmisora) & _
                               "', '" & Texto_SQL(T_DepReceptora) & "', '" & Texto_SQL(P_T_DepReceptora) & "', '" & Texto_SQL(T_UAADepReceptora) & "', '" & Texto_SQL(p_T_UAADepReceptora) & "')"

            Inserta_TitularesTrans = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Id_Cedula is set to the same value the Where clause matches, so the key never changes, while
    ''' the other eight columns are replaced in full.
    ''' </summary>
    Public Function Update_TitularesTrans(ByVal Cedula As String, ByVal T_DepEmisora As String, ByVal P_T_DepEmisora As String,
                                          ByVal T_UAADepEmisora As String, ByVal P_T_UAADepEmisora As String, _
                                         ByVal T_DepReceptora As String, ByVal P_T_DepReceptora As String,
                                         ByVal T_UAADepReceptora As String, ByVal p_T_UAADepReceptora As String) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Update Tbl_TitularesCedTrans Set Id_Cedula='" & Texto_SQL(Cedula) & "', T_DepEmisora='" & Texto_SQL(T_DepEmisora) & "', P_T_DepEmisora='" & Texto_SQL(P_T_DepEmisora) & "', T_UAADepEmisora='" & Texto_SQL(T_UAADepEmisora) & "', P_T_UAADepEmisora='" & Texto_SQL(P_T_UAADepEmisora) &
                          "',T_DepReceptora='" & Texto_SQL(T_DepReceptora) & "', P_T_DepReceptora='" & Texto_SQL(P_T_DepReceptora) & "', T_UAADepReceptora='" & Texto_SQL(T_UAADepReceptora) & "', P_T_UAADepReceptora='" & Texto_SQL(p_T_UAADepReceptora) & "' Where Id_Cedula='" & Texto_SQL(Cedula) & "'"
            Update_TitularesTrans = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Creates the custody row for a vehicle. Emp is the numeric employee key and KmR is the
    ''' reading written bare as a Double. The seven Char parameters are stored quoted in the Edo_
    ''' columns up to Edo_LLantas, and Carroceria through Vidrios take strings. Tipo goes into the
    ''' Status column, the same column Elimina_Resguardo later sets to 'B'.
    ''' </summary>
    Public Function Inserta_ResguardoNuevo(ByVal Economico As String, ByVal Emp As Integer, ByVal Dep As String, ByVal Fecha As Date, ByVal KmR As Double, _
                                             ByVal Motor As Char, ByVal Frenos As Char, ByVal SuspAmort As Char, _
                                             ByVal SistElect As Char, ByVal Rines As Char, ByVal Acumula As Char, _
                                             ByVal Llantas As Char, ByVal Carroceria As String, ByVal Manija As String, _
                                             ByVal Vestidura As String, ByVal Vidrios As String, ByVal Equipado As String, _
                                             ByVal Herramienta As String, ByVal Observa As String, ByVal Tipo As Char) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Insert Into Tbl_Resguardo(No_Economico,Id_Empleado,CveDep,Fecha_Resguardo,Km_Recibe,Edo_Motor,Edo_Frenos,Edo_SuspAmort,Edo_SistElect,Edo_Rines,Edo_Acumula,Edo_LLantas,Edo_Carroceria,Edo_Manija,Edo_Vestidura,Edo_Vidrios,Equipado,Herramientas,Observaciones,Status) Values('" & _
                            Texto_SQL(Economico) & "'," & Emp & ",'" & Texto_SQL(Dep) & "' ,# " & Format(Fecha.Date, "MM/dd/yyyy") & " #, " & KmR & ",'" & Texto_SQL(Motor) & "', '" & Texto_SQL(Frenos) & "','" & Texto_SQL(SuspAmort) & "','" & Texto_SQL(SistElect) & "','" & Texto_SQL(Rines) & "','" & Texto_SQL(Acumula) & "', '" & Texto_SQL(Llantas) & "','" & Texto_SQL(Carroceria) & "','" & Texto_SQL(Manija) & "','" & Texto_SQL(Vestidura) & "','" & Texto_SQL(Vidrios) & "', '" & Texto_SQL(Equipado) & "','" & Texto_SQL(Herramienta) & "','" & Texto_SQL(Observa) & "','" & Texto_SQL(Tipo) & "')"
            Inserta_ResguardoNuevo = Instruccion_SQL

        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Opens a session log row. FechaMov holds the date, and HoraInicial holds the time of Hora
    ''' formatted HH:mm:ss on a 24-hour clock, so quarter past two in the afternoon is written as #
    ''' 14:15:00 #. Actualiza_Bitacora later finds this row by Usuario and IdSesion to set
    ''' HoraFinal.
    ''' </summary>
    Public Function Bitacora_Movimiento(ByVal Usuario As String, ByVal Sesion As Integer, ByVal Fecha As Date, ByVal Hora As Date) As String
        Dim Instruccion_SQL As String

        Try
            Instruccion_SQL = "Insert Into Tbl_BitacoraMovimiento(Usuario,IdSesion,FechaMov,HoraInicial) " & _
                               " Values('" & Texto_SQL(Usuario) & "'," & Sesion & ",# " & Format(Fecha.Date, "MM/dd/yyyy") & " #,# " & Format(Hora, "HH:mm:ss") & " #)"

            Bitacora_Movimiento = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Adds one action line under a session, carrying the same Usuario and IdSesion as the
    ''' Tbl_BitacoraMovimiento row. Only the time of Hora is written; the detail row itself carries
    ''' no date.
    ''' </summary>
    Public Function Bitacora_Detalle(ByVal Usuario As String, ByVal Sesion As Integer, ByVal Hora As Date, ByVal Descripcion As String) As String
        Dim Instruccion_SQL As String

        Try
            Instruccion_SQL = "Insert Into Tbl_DetalleBitacora(Usuario,IdSesion,HoraMov,DescripcionMov) " & _
                               " Values('" & Texto_SQL(Usuario) & "'," & Sesion & ", # " & Format(Hora, "HH:mm:ss") & " #,'" & Texto_SQL(Descripcion) & "')"

            Bitacora_Detalle = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Seeds a counter row in Tbl_NoEconomicos with Clave and its starting UltimoNumero. This
    ''' function does not check for an existing row with the same Clave.
    ''' </summary>
    Public Function IniciaContadorAnual(ByVal ClaveCedula As String, ByVal Numero As Integer, ByVal Descripcion As String) As String
        Dim Instruccion_SQL As String

        Try
            Instruccion_SQL = "Insert Into Tbl_NoEconomicos(Clave,UltimoNumero,Descripcion) Values('" & Texto_SQL(ClaveCedula) & "'," & Numero & ", '" & Texto_SQL(Descripcion) & "')"

            IniciaContadorAnual = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Closes a session by setting HoraFinal on every row that has both this Usuario and this
    ''' IdSesion; Sesion is compared as a bare number. The trailing empty string adds nothing to the
    ''' statement.
    ''' </summary>
    Public Function Actualiza_Bitacora(ByVal Usuario As String, ByVal Sesion As Integer, ByVal Hora As Date) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Update Tbl_BitacoraMovimiento Set HoraFinal=# " & Format(Hora, "HH:mm:ss") & " # Where Usuario='" & Texto_SQL(Usuario) & _
                              "' And IdSesion=" & Sesion & ""
            Actualiza_Bitacora = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Copies every Tbl_Resguardo row for the vehicle into Tbl_ResguardoHistorial with Select *, so
    ''' the history table must have the same columns in the same order. The copy reads the rows as
    ''' they are when the statement runs. To keep the prior custody, it has to run before
    ''' Actualiza_Resguardo, Elimina_Resguardo or EliminaReg_Resguardo for the same vehicle.
    ''' </summary>
    Public Function Inserta_Bitacora_Resguardo(ByVal Economico As String) As String
        Dim Instruccion_SQL As String

        Try
            Instruccion_SQL = "Insert Into Tbl_ResguardoHistorial" & _
                               " Select * From Tbl_Resguardo Where No_Economico='" & Texto_SQL(Economico) & "'"

            Inserta_Bitacora_Resguardo = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Marks the custody rows with 'B' in Status instead of removing them, so they can still be
    ''' queried. EliminaReg_Resguardo below is the statement that physically deletes them.
    ''' </summary>
    Public Function Elimina_Resguardo(ByVal Economico As String) As String
        Dim Instruccion_SQL As String

        Try
            Instruccion_SQL = "Update Tbl_Resguardo Set Status='B' Where No_Economico='" & Texto_SQL(Economico) & "'"

            Elimina_Resguardo = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Removes every custody row for the economic number. Once the statement runs the rows are
    ''' gone, so any history copy must already have been taken.
    ''' </summary>
    Public Function EliminaReg_Resguardo(ByVal Economico As String) As String
        Dim Instruccion_SQL As String

        Try
            Instruccion_SQL = "Delete * From Tbl_Resguardo Where No_Economico='" & Texto_SQL(Economico) & "'"

            EliminaReg_Resguardo = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Rewrites every column of the custody row except No_Economico, which selects it. The
    ''' parameter list matches Inserta_ResguardoNuevo one for one, so the same form values can feed
    ''' either call. Tipo again lands in Status, so passing 'B' here also sets the status
    ''' Elimina_Resguardo sets, along with the other field changes.
    ''' </summary>
    Public Function Actualiza_Resguardo(ByVal Economico As String, ByVal Emp As Integer, ByVal Dep As String, ByVal Fecha As Date, ByVal KmR As Double, _
                                                ByVal Motor As Char, ByVal Frenos As Char, ByVal SuspAmort As Char, _
                                                ByVal SistElect As Char, ByVal Rines As Char, ByVal Acumula As Char, _
                                                ByVal Llantas As Char, ByVal Carroceria As String, ByVal Manija As String, _
                                             ByVal Vestidura As String, ByVal Vidrios As String, ByVal Equipado As String, _
                                             ByVal Herramienta As String, ByVal Observa As String, ByVal Tipo As Char) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Update Tbl_Resguardo Set Id_Empleado=" & Emp & ",CveDep='" & Texto_SQL(Dep) & _
                            "',Fecha_Resguardo=#" & Format(Fecha.Date, "MM/dd/yyyy") & "#,Km_Recibe=" & KmR & _
                             ",Edo_Motor='" & Texto_SQL(Motor) & "',Edo_Frenos='" & Texto_SQL(Frenos) & "',Edo_SuspAmort='" & Texto_SQL(SuspAmort) & _
                             "',Edo_SistElect='" & Texto_SQL(SistElect) & "',Edo_Rines='" & Texto_SQL(Rines) & "',Edo_Acumula='" & Texto_SQL(Acumula) & _
                             "',Edo_LLantas='" & Texto_SQL(Llantas) & "',Edo_Carroceria='" & Texto_SQL(Carroceria) & _
                             "',Edo_Manija='" & Texto_SQL(Manija) & "',Edo_Vestidura='" & Texto_SQL(Vestidura) & "',Edo_Vidrios='" & Texto_SQL(Vidrios) & _
                             "',Equipado='" & Texto_SQL(Equipado) & "',Herramientas='" & Texto_SQL(Herramienta) & _
                             "',Observaciones='" & Texto_SQL(Observa) & "',Status='" & Texto_SQL(Tipo) & "' Where No_Economico='" & Texto_SQL(Economico) & "'"
            Actualiza_Resguardo = Instruccion_SQL

        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Appends three values from the current vehicle row (No_Economico, Fecha_Mov and Historial)
    ''' into Tbl_VehiculosHistorial, which receives them by position. The full Update_Vehiculo and
    ''' Delete_Vehiculo both overwrite Historial, so this copy must run first if the previous text
    ''' is to be kept.
    ''' </summary>
    Public Function Inserta_VehiculoHistorial(ByVal Economico As String) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Insert Into Tbl_VehiculosHistorial" & _
                              " Select No_Economico, Fecha_Mov, Historial From Tbl_Vehiculos Where No_Economico='" & Texto_SQL(Economico) & "'"
            Inserta_VehiculoHistorial = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Picks the cedula table by class letter: A reads Tbl_CedulaAlta, B reads Tbl_CedulaBaja and T
    ''' reads Tbl_CedulaTransferencia, each filtered on Status. For example, ('B','P') gives a
    ''' select from Tbl_CedulaBaja Where Status='P'. Any other letter matches no Case, so the
    ''' variable is never assigned and the function returns Nothing. There is no Try here, so no
    ''' message is shown.
    ''' </summary>
    Public Function Selecciona_Cedula(ByVal ClaseCedula As Char, ByVal EstadoCedula As Char) As String
        Dim Instruccion_SQL As String
        Select Case ClaseCedula
            Case "A"
                Instruccion_SQL = "Select Id_Cedula,YearGenerado,NoCedula,Observaciones,Fecha_Mov,Status,Tipo From Tbl_CedulaAlta Where Status='" & Texto_SQL(EstadoCedula) & "'"
            Case "B"
                Instruccion_SQL = "Select Id_Cedula,YearGenerado,NoCedula,Observaciones,Fecha_Mov,Status,Tipo From Tbl_CedulaBaja Where Status='" & Texto_SQL(EstadoCedula) & "'"
            Case "T"
                Instruccion_SQL = "Select Id_Cedula,YearGenerado,NoCedula,Observaciones,Fecha_Mov,Status,Tipo From Tbl_CedulaTransferencia Where Status='" & Texto_SQL(EstadoCedula) & "'"
        End Select
        Selecciona_Cedula = Instruccion_SQL
    End Function

    ''' <summary>
    ''' This overload is chosen when a year is passed. It makes the same table choice by letter, but
    ''' the filter is YearGenerado alone, compared with Ejercicio as a bare number. An unmatched
    ''' letter again returns Nothing.
    ''' </summary>
    Public Function Selecciona_Cedula(ByVal ClaseCedula As Char, ByVal EstadoCedula As Char, ByVal Ejercicio As Integer) As String
        Dim Instruccion_SQL As String
        Select Case ClaseCedula
            Case "A"
                Instruccion_SQL = "Select Id_Cedula,YearGenerado,NoCedula,Observaciones,Fecha_Mov,Status,Tipo From Tbl_CedulaAlta Where YearGenerado=" & Ejercicio & ""
            Case "B"
                Instruccion_SQL = "Select Id_Cedula,YearGenerado,NoCedula,Observaciones,Fecha_Mov,Status,Tipo From Tbl_CedulaBaja Where YearGenerado=" & Ejercicio & ""
            Case "T"
                Instruccion_SQL = "Select Id_Cedula,YearGenerado,NoCedula,Observaciones,Fecha_Mov,Status,Tipo From Tbl_CedulaTransferencia Where YearGenerado=" & Ejercicio & ""
        End Select
        Selecciona_Cedula = Instruccion_SQL
    End Function

    ''' <summary>
    ''' The full overload sets every column Inserta_VehiculoNuevo wrote except Id_Cedula and
    ''' No_Economico, and No_Economico is the Where clause. It follows the insert's typing: keys and
    ''' counts bare, Adq bare as a Double, three month-first dates and all text quoted.
    ''' </summary>
    Public Function Update_Vehiculo(ByVal Cedula As String, ByVal NoEcon As String, ByVal Mar As Integer, ByVal Tip As Integer, ByVal Lin As Integer, ByVal Clas As Integer, ByVal Cap As Integer, ByVal Mun As Integer, ByVal Modelo As Integer, ByVal Serie As String, ByVal Color As String, ByVal Rfveh As String, ByVal NoP As Integer, ByVal NoC As Integer, ByVal Mot As String, ByVal Edo As Char, ByVal Placas As String, ByVal Factura As String, ByVal Adq As Double, ByVal Prov As Integer, ByVal Fec_Adq As Date, ByVal Fec_Alta As Date, ByVal Fec_Mov As Date, ByVal Ped As String, ByVal Req As String, ByVal Clasif As Integer, ByVal Ejer As Integer, ByVal Area As String, ByVal Observa As String, ByVal TipMov As Char, ByVal Historial As String) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Update Tbl_Vehiculos Set Cve_Marca=" & Mar & ",Cve_Tipo=" & Tip & _
                               ", Cve_Linea=" & Lin & ",Cve_Clase=" & Clas & ",Cve_Capacidad=" & Cap & _
                               ", Cve_Municipio=" & Mun & ",Modelo=" & Modelo & ",Serie='" & Texto_SQL(Serie) & _
                               "', Color='" & Texto_SQL(Color) & "',RF_Vehicular='" & Texto_SQL(Rfveh) & "',NoPuertas=" & NoP & _
                               ", NoCilindros=" & NoC & ",NoMotor='" & Texto_SQL(Mot) & "', EstadoFisico='" & Texto_SQL(Edo) & _
                              "', Placas='" & Texto_SQL(Placas) & "', Factura='" & Texto_SQL(Factura) & "', Importe_Adq=" & Adq & _
                              ", Cve_Proveedor= " & Prov & ",Fecha_Adq=# " & Format(Fec_Adq.Date, "MM/dd/yyyy") & " #, Fecha_Alta=# " & Format(Fec_Alta.Date, "MM/dd/yyyy") & _
                              " #, Fecha_Mov=# " & Format(Fec_Mov.Date, "MM/dd/yyyy") & " #, Pedido='" & Texto_SQL(Ped) & _
                              "',No_Requisicion='" & Texto_SQL(Req) & "', Id_Clasificacion=" & Clasif & ", YearEjercicio=" & Ejer & ",Cve_Area='" & Texto_SQL(Area) & _
                              "',Observaciones='" & Texto_SQL(Observa) & "', TipMov='" & Texto_SQL(TipMov) & "',Historial='" & Texto_SQL(Historial) & "' Where No_Economico='" & Texto_SQL(NoEcon) & "'"
            Update_Vehiculo = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Removes the vehicle logically, so the row stays. TipMov becomes 'X', and Historial is
    ''' replaced by the given text. Fecha_Mov takes today's date from Date.Now at the moment the
    ''' string is built, not when it is executed.
    ''' </summary>
    Public Function Delete_Vehiculo(ByVal NoEcon As String, ByVal Historial As String) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Update Tbl_Vehiculos Set TipMov='X',Fecha_Mov=# " & Format(Date.Now, "MM/dd/yyyy") & " #" & _
                              ", Historial='" & Texto_SQL(Historial) & "' Where No_Economico='" & Texto_SQL(NoEcon) & "'"

            Delete_Vehiculo = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' The statement has no Where clause, so TituloUnidad and TituloArea are set on every row of
    ''' Cat_Encabezado.
    ''' </summary>
    Public Function Update_Encabezado(ByVal Tit1 As String, ByVal Tit2 As String) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Update Cat_Encabezado Set TituloUnidad='" & Texto_SQL(Tit1) & "', TituloArea='" & Texto_SQL(Tit2) & "'"

            Update_Encabezado = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' The caller supplies Cve_Mantenimiento, and the same key later ties the lines from
    ''' Inserta_Servicios to this record. Importe and Kilometraje are Doubles written bare, and
    ''' Fecha_Servicio is a month-first date literal.
    ''' </summary>
    Public Function Inserta_Mantenimiento(ByVal Cve_Mantenimiento As Integer, ByVal No_Economico As String, ByVal Descripcion_Serv As String, ByVal Cve_Area As String, ByVal Fecha_Servicio As Date, ByVal Factura As String, ByVal Importe As Double, ByVal Cve_Taller As Integer, ByVal Kilometraje As Double, ByVal Tipo_Mantenimiento As String, ByVal Observaciones As String) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Insert Into Tbl_Mantenimiento ( Cve_Mantenimiento, No_Economico, Descripcion_Serv, Cve_Area, Fecha_Servicio, Factura, Importe, Cve_Taller, Kilometraje, Tipo_Mantenimiento, Observaciones )  Values(" & Cve_Mantenimiento & ",'" & Texto_SQL(No_Economico) & "','" & Texto_SQL(Descripcion_Serv) & "','" & Texto_SQL(Cve_Area) & "',#" & Format(Fecha_Servicio.Date, "MM/dd/yyyy") & "#,'" & Texto_SQL(Factura) & "'," & Importe & "," & Cve_Taller & "," & Kilometraje & ",'" & Texto_SQL(Tipo_Mantenimiento) & "','" & Texto_SQL(Observaciones) & "')"

            Inserta_Mantenimiento = Instruccion_SQL

        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Rewrites every field but the key, with Cve_Mantenimiento matched as a bare integer. The
    ''' service lines in Tbl_ListaServicios are not touched. Changing that list takes
    ''' Elimina_Servicios and then one Inserta_Servicios per line.
    ''' </summary>
    Public Function Actualiza_Mantenimiento(ByVal Cve_Mantenimiento As Integer, ByVal No_Economico As String, ByVal Descripcion_Serv As String, ByVal Cve_Area As String, ByVal Fecha_Servicio As Date, ByVal Factura As String, ByVal Importe As Double, ByVal Cve_Taller As Integer, ByVal Kilometraje As Double, ByVal Tipo_Mantenimiento As String, ByVal Observaciones As String) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Update Tbl_Mantenimiento Set No_Economico='" & Texto_SQL(No_Economico) & "',Descripcion_Serv='" & Texto_SQL(Descripcion_Serv) & "', Cve_Area='" & Texto_SQL(Cve_Area) & "', " & _
                              "Fecha_Servicio=#" & Format(Fecha_Servicio.Date, "MM/dd/yyyy") & "#,Factura='" & Texto_SQL(Factura) & "', Importe=" & Importe & ", Cve_Taller=" & Cve_Taller & ", Kilometraje=" & Kilometraje & _
                               ",Tipo_Mantenimiento='" & Texto_SQL(Tipo_Mantenimiento) & "', Observaciones='" & Texto_SQL(Observaciones) & "' " & _
                              "Where Cve_Mantenimiento=" & Cve_Mantenimiento

            Actualiza_Mantenimiento = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Deletes only the maintenance row. Lines in Tbl_ListaServicios with the same key are removed
    ''' by Elimina_Servicios, which is a separate statement.
    ''' </summary>
    Public Function Elimina_Mantenimiento(ByVal Cve_Mantenimiento As Integer) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Delete From Tbl_Mantenimiento Where Cve_Mantenimiento=" & Cve_Mantenimiento

            Elimina_Mantenimiento = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Adds one service line. No_Servicio is a Byte, so service ids run from 0 to 255, and a
    ''' maintenance record with several services needs one statement per id.
    ''' </summary>
    Public Function Inserta_Servicios(ByVal Cve_Mantenimiento As Integer, ByVal No_Servicio As Byte) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Insert Into Tbl_ListaServicios ( Cve_Mantenimiento, Id_Servicio)  Values(" & Cve_Mantenimiento & "," & No_Servicio & ")"
            Inserta_Servicios = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Removes every service line for the key at once, so a caller can clear the list before
    ''' inserting the current selection again.
    ''' </summary>
    Public Function Elimina_Servicios(ByVal Cve_Mantenimiento As Integer) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Delete From Tbl_ListaServicios Where Cve_Mantenimiento=" & Cve_Mantenimiento

            Elimina_Servicios = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    'Eliminar Cedula con cambios
    Public Function Elimina_Cedula(ByVal Cedula As String) As String
        Dim Instruccion_SQL As String
        Try
            ' Only Tbl_CedulaAlta is affected. The cedula row is kept, but its Status becomes 'B'
            ' and Fecha_Mov takes the date on which the string was built.
            Instruccion_SQL = "Update Tbl_CedulaAlta SET Fecha_Mov=# " & Format(Date.Now, "MM/dd/yyyy") & " #,Status='B' Where Id_Cedula='" & Texto_SQL(Cedula) & "'"
            Elimina_Cedula = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Activo is written as 1 for every new employee. Titular is a Boolean concatenated bare as
    ''' True or False, and ID is a Long written unquoted. Values follow the column list rather than
    ''' the parameter order: RFC is the second parameter but the sixth value.
    ''' </summary>
    Public Function Inserta_CatalogoEmpleado(ByVal ID As Long, ByVal RFC As String, ByVal Nombre As String, ByVal ApePat As String, ByVal ApeMat As String, ByVal Puesto As String, ByVal Area As String, ByVal Titular As Boolean) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Insert Into Cat_Personal ( Id_Empleado,CveDep,Nombre,Apellido_Paterno,Apellido_Materno,RFC,Cve_Area,Puesto,Titular,Activo)  Values(" & ID & "," & Dep & ",'" & Texto_SQL(Nombre) & "','" & Texto_SQL(ApePat) & "','" & Texto_SQL(ApeMat) & "','" & Texto_SQL(RFC) & "','" & Texto_SQL(Area) & "','" & Texto_SQL(Puesto) & "'," & Titular & ",1)"
            Inserta_CatalogoEmpleado = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Cve is the workshop key, given by the caller and written bare. The other five fields, Tel
    ''' included, are quoted text.
    ''' </summary>
    Public Function Inserta_CatalogoTaller(ByVal Cve As Integer, ByVal Direc As String, ByVal Tel As String, ByVal Tit As String, ByVal Nom As String, ByVal Rfc As String) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Insert Into Cat_Taller ( Cve_Taller,Direccion,Telefono,Titular,Nombre,RFC) " & _
                                " Values(" & Cve & ",'" & Texto_SQL(Direc) & "','" & Texto_SQL(Tel) & "','" & Texto_SQL(Tit) & "','" & Texto_SQL(Nom) & "','" & Texto_SQL(Rfc) & "')"
            Inserta_CatalogoTaller = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Matches on Id_Empleado and rewrites the name fields, RFC, Cve_Area, Puesto and Titular;
    ''' CveDep and Activo are left unchanged. Here Titular arrives as a String and is written
    ''' quoted.
    ''' </summary>
    Public Function Update_CatalogoEmpleado(ByVal ID As Long, ByVal RFC As String, ByVal Nombre As String, ByVal ApePat As String, ByVal ApeMat As String, ByVal Puesto As String, ByVal Area As String, ByVal Titular As String) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Update Cat_Personal SET Nombre='" & Texto_SQL(Nombre) & "', Apellido_Paterno='" & Texto_SQL(ApePat) & _
                              "',Apellido_Materno='" & Texto_SQL(ApeMat) & "',RFC='" & Texto_SQL(RFC) & "',Cve_Area='" & Texto_SQL(Area) & _
                               "', Puesto='" & Texto_SQL(Puesto) & "',Titular='" & Texto_SQL(Titular) & "' Where Id_Empleado=" & ID & ""
            Update_CatalogoEmpleado = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Joins Cat_Personal through Tbl_Resguardo to Tbl_Vehiculos, so every vehicle with a custody
    ''' row for that employee gets the new Cve_Area, whatever that row's Status. Vehicles without a
    ''' custody row for the employee are left untouched.
    ''' </summary>
    Public Function Update_Vehiculos(ByVal lnId_Empleado As Long, ByVal lsArea As String) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "UPDATE (Cat_Personal INNER JOIN Tbl_Resguardo ON Cat_Personal.Id_Empleado = Tbl_Resguardo.Id_Empleado) INNER JOIN Tbl_Vehiculos ON Tbl_Resguardo.No_Economico = Tbl_Vehiculos.No_Economico SET Tbl_Vehiculos.Cve_Area = '" & Texto_SQL(lsArea) & "' Where Cat_Personal.Id_Empleado=" & lnId_Empleado & ""
            Update_Vehiculos = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Covers the same field set as Inserta_CatalogoTaller, with Cve_Taller matched as a bare
    ''' integer in the Where clause.
    ''' </summary>
    Public Function Update_CatalogoTaller(ByVal Cve As Integer, ByVal Direc As String, ByVal Tel As String, ByVal Tit As String, ByVal Nom As String, ByVal Rfc As String) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Update Cat_Taller SET Direccion='" & Texto_SQL(Direc) & "',Telefono='" & Texto_SQL(Tel) & _
                               "', Titular='" & Texto_SQL(Tit) & "',Nombre='" & Texto_SQL(Nom) & "',RFC='" & Texto_SQL(Rfc) & "' Where Cve_Taller=" & Cve & ""
            Update_CatalogoTaller = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Rewrites the eight Dep and Uaa text fields of the Cat_Titulares row chosen by Id_Titular,
    ''' each value quoted. An id with no row changes nothing.
    ''' </summary>
    Public Function Update_CatalogoTitular(ByVal IdTit As Integer, ByVal ProfTit As String, ByVal AppTit As String, ByVal ApmTit As String, ByVal NomTit As String,
                                            ByVal ProfUaa As String, ByVal AppUaa As String, ByVal ApmUaa As String, ByVal NomUaa As String) As String
        Dim Instruccion_SQL As String
        Try
            Instruccion_SQL = "Update Cat_Titulares SET Profesion_TitularDep='" & Texto_SQL(ProfTit) & "',App_TitularDep='" & Texto_SQL(AppTit) & _
                               "', Apm_TitularDep='" & Texto_SQL(ApmTit) & "',Nom_TitularDep='" & Texto_SQL(NomTit) & "',Profesion_TitularUaa='" & Texto_SQL(ProfUaa) & _
                                "', App_TitularUaa='" & Texto_SQL(AppUaa) & "',Apm_TitularUaa='" & Texto_SQL(ApmUaa) & "',Nom_TitularUaa='" & Texto_SQL(NomUaa) & "' Where Id_Titular=" & IdTit & ""
            Update_CatalogoTitular = Instruccion_SQL
        Catch Error_al_Insertar As ApplicationException
            MsgBox(Error_al_Insertar.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Doubles each single quote so that it's becomes it''s and the quotes the caller wraps around
    ''' the value still close the literal. Nothing is returned unchanged, and when the caller
    ''' concatenates it with &amp;, it becomes an empty string, giving ''. Char arguments reach this
    ''' String parameter through the implicit conversion that Option Strict Off allows.
    ''' </summary>
    Private Function Texto_SQL(ByVal Valor As String) As String
        If Valor Is Nothing Then
            Return Valor
        End If
        Return Valor.Replace("'", "''")
    End Function

End Module
