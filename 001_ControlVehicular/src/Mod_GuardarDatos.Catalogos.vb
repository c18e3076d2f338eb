Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_GuardarDatos

    Public Function Graba_CuentasUsuarios(ByVal Sql As String) As Boolean
        Graba_CuentasUsuarios = Ejecuta_Transaccion(Sql)
    End Function

    Public Function Grabar_Permisos(ByVal Sql As String) As Boolean
        Grabar_Permisos = Ejecuta_Transaccion(Sql)
    End Function

    Public Function ActualizaPassword(ByVal Usuario As String, ByVal ClaveHash As String, ByVal Bitacora As String) As Boolean
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As OleDbCommand
        Dim Transaccion As OleDbTransaction
        Try
            Conexion.Open()
            Transaccion = Conexion.BeginTransaction
            Comando = New OleDbCommand("Update Cat_Usuarios Set ClaveHash=? Where Usuario=?", Conexion)
            Comando.Transaction = Transaccion
            Comando.Parameters.Add(New OleDbParameter("@ClaveHash", ClaveHash))
            Comando.Parameters.Add(New OleDbParameter("@Usuario", Usuario))
            Comando.ExecuteNonQuery()
            Comando = New OleDbCommand(Bitacora, Conexion)
            Comando.Transaction = Transaccion
            Comando.ExecuteNonQuery()
            Transaccion.Commit()
            ActualizaPassword = True
        Catch Er As OleDbException
            If Transaccion IsNot Nothing Then Transaccion.Rollback()
            MsgBox(Er.Message, MsgBoxStyle.Critical, "Mensaje del Sistema")
        Finally
            Conexion.Close()
        End Try
    End Function

    ' SqlVehiculos mueve el area de los vehiculos del empleado; llega vacio o Nothing si no cambio
    Public Function GuardarCatalogo(ByVal Sql As String, ByVal Bitacora As String, ByVal SqlVehiculos As String) As Boolean
        GuardarCatalogo = Ejecuta_Transaccion(Sql, SqlVehiculos, Bitacora)
    End Function

    ' El empleado queda inactivo: sus resguardos lo siguen nombrando
    Public Function EliminarEmpleado(ByVal IdEmpleado As String, ByVal Bitacora As String) As Boolean
        EliminarEmpleado = Ejecuta_Transaccion("Update Cat_Personal Set Activo=0 Where Id_Empleado=" & Val(IdEmpleado), Bitacora)
    End Function

    Public Function EliminarTaller(ByVal CveTaller As String, ByVal Bitacora As String) As Boolean
        EliminarTaller = Ejecuta_Transaccion("Delete From Cat_Taller Where Cve_Taller=" & Val(CveTaller), Bitacora)
    End Function

End Module
