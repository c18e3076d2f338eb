Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_GuardarDatos

    ''' <summary>
    ''' The caller builds the whole SQL text, which runs alone in its own transaction; the result is
    ''' True only after a commit.
    ''' </summary>
    Public Function Graba_CuentasUsuarios(ByVal Sql As String) As Boolean
        Graba_CuentasUsuarios = Ejecuta_Transaccion(Sql)
    End Function

    Public Function Grabar_Permisos(ByVal Sql As String) As Boolean
        Grabar_Permisos = Ejecuta_Transaccion(Sql)
    End Function

    Public Function ActualizaPassword(ByVal Usuario As String, ByVal ClaveHash As String, ByVal Bitacora As String) As Boolean
        ' OleDb binds parameters by position, so ClaveHash comes before Usuario to match the two ?
        ' marks, and the password change and its log entry commit or roll back together.
        ActualizaPassword = Ejecuta_Transaccion(Instruccion("Update Cat_Usuarios Set ClaveHash=? Where Usuario=?", ClaveHash, Usuario), Bitacora)
    End Function

    ' SqlVehiculos mueve el area de los vehiculos del empleado; llega vacio o Nothing si no cambio
    Public Function GuardarCatalogo(ByVal Sql As String, ByVal Bitacora As String, ByVal SqlVehiculos As String) As Boolean
        ' When SqlVehiculos is Nothing or empty, Ejecuta_Transaccion skips it and only the catalog
        ' change and the log entry run.
        GuardarCatalogo = Ejecuta_Transaccion(Sql, SqlVehiculos, Bitacora)
    End Function

    ' El empleado queda inactivo: sus resguardos lo siguen nombrando
    Public Function EliminarEmpleado(ByVal IdEmpleado As String, ByVal Bitacora As String) As Boolean
        ' Val reads the leading number of the text, so "12abc" gives 12 and text with no leading
        ' digits gives 0.
        EliminarEmpleado = Ejecuta_Transaccion(Instruccion("Update Cat_Personal Set Activo=0 Where Id_Empleado=?", Val(IdEmpleado)), Bitacora)
    End Function

    Public Function EliminarTaller(ByVal CveTaller As String, ByVal Bitacora As String) As Boolean
        EliminarTaller = Ejecuta_Transaccion(Instruccion("Delete From Cat_Taller Where Cve_Taller=?", Val(CveTaller)), Bitacora)
    End Function

    ' Reemplaza los catalogos locales con las tablas del archivo de catalogos, en una transaccion
    Public Function Actualiza_Catalogos(ByVal Marca As DataTable, ByVal Linea As DataTable, ByVal Tipo As DataTable, ByVal Clase As DataTable, ByVal Puertas As DataTable, ByVal TipoBaja As DataTable, ByVal Capacidades As DataTable, ByVal Dependencias As DataTable, ByVal Cilindros As DataTable, ByVal Proveedores As DataTable, ByVal StatusCedula As DataTable) As Boolean
        ' Tablas and Catalogos pair by index, so the n-th table name receives the rows of the n-th
        ' DataTable, and both lists must keep the same order and length.
        Dim Tablas() As String = {"Cat_VehMarca", "Cat_VehLinea", "Cat_VehTipo", "Cat_VehClase", "Cat_VehPuertas", "Cat_TipoBaja", "Cat_VehCapacidad", "Cat_Dependencias", "Cat_VehCilindros", "Cat_Proveedores", "Cat_StatusCedula"}
        Dim Catalogos() As DataTable = {Marca, Linea, Tipo, Clase, Puertas, TipoBaja, Capacidades, Dependencias, Cilindros, Proveedores, StatusCedula}
        Dim Instrucciones As New ArrayList
        Dim Columnas, Marcas As String
        For i As Integer = 0 To Tablas.Length - 1
            ' Each table is emptied before its inserts, and because all of them run in one
            ' transaction, a failed insert also rolls back the deletes.
            Instrucciones.Add("Delete From " & Tablas(i))
            Columnas = ""
            Marcas = ""
            For Each Columna As DataColumn In Catalogos(i).Columns
                ' Column names come from the DataTable, so for columns Id and Nombre this builds
                ' "Id,Nombre" and "?,?".
                Columnas = Columnas & IIf(Columnas = "", "", ",") & Columna.ColumnName
                Marcas = Marcas & IIf(Marcas = "", "?", ",?")
            Next
            For Each Renglon As DataRow In Catalogos(i).Rows
                ' ItemArray gives the values in column order, which matches the order of the ?
                ' marks.
                Instrucciones.Add(Instruccion("Insert Into " & Tablas(i) & "(" & Columnas & ") Values(" & Marcas & ")", Renglon.ItemArray))
            Next
        Next
        Actualiza_Catalogos = Ejecuta_Transaccion(Instrucciones.ToArray())
    End Function

End Module
