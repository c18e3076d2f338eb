Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_GuardarDatos

    ' Estado fisico general del vehiculo (B, R o M) del promedio de las calificaciones 3, 2 y 1
    Public Function DeterminaEstadoVehiculo(ByVal Motor As Integer, ByVal Frenos As Integer, ByVal SuspAmort As Integer, ByVal SistElect As Integer) As Char
        Dim Promedio As Double = (Motor + Frenos + SuspAmort + SistElect) / 4
        If Promedio >= 2.5 Then
            DeterminaEstadoVehiculo = "B"c
        ElseIf Promedio >= 1.5 Then
            DeterminaEstadoVehiculo = "R"c
        Else
            DeterminaEstadoVehiculo = "M"c
        End If
    End Function

    ' Graba el vehiculo, su resguardo y la bitacora, y avanza el contador de economicos de la clave
    Public Function Graba_Vehiculo(ByVal InsertVehiculo As String, ByVal InsertResguardo As String, ByVal InstruccionBitacora As String, ByVal ClaveNoEconomico As String) As Boolean
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As OleDbCommand
        Dim Transaccion As OleDbTransaction
        Try
            Conexion.Open()
            Transaccion = Conexion.BeginTransaction
            Comando = Conexion.CreateCommand
            Comando.Transaction = Transaccion
            For Each Sql As String In New String() {InsertVehiculo, InsertResguardo, InstruccionBitacora}
                Comando.CommandText = Sql
                Comando.ExecuteNonQuery()
            Next
            Comando.CommandText = "Update Tbl_NoEconomicos Set UltimoNumero=UltimoNumero+1 Where Clave=?"
            Comando.Parameters.AddWithValue("?", ClaveNoEconomico)
            Comando.ExecuteNonQuery()
            Transaccion.Commit()
            Graba_Vehiculo = True
        Catch Er As OleDbException
            If Transaccion IsNot Nothing Then Transaccion.Rollback()
            MsgBox("No se pudo guardar la información: " & Er.Message, MsgBoxStyle.Critical, "Mensaje del Sistema")
            Graba_Vehiculo = False
        Finally
            Conexion.Close()
        End Try
    End Function

End Module
