Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_GuardarDatos

    ' Ejecuta las instrucciones en el orden dado dentro de una transaccion; las vacias se omiten
    Public Function Ejecuta_Transaccion(ByVal ParamArray Instrucciones() As String) As Boolean
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As OleDbCommand
        Dim Transaccion As OleDbTransaction
        Try
            Conexion.Open()
            Transaccion = Conexion.BeginTransaction
            Comando = Conexion.CreateCommand
            Comando.Transaction = Transaccion
            For Each Sql As String In Instrucciones
                If Not String.IsNullOrEmpty(Sql) Then
                    Comando.CommandText = Sql
                    Comando.ExecuteNonQuery()
                End If
            Next
            Transaccion.Commit()
            Ejecuta_Transaccion = True
        Catch Er As OleDbException
            If Transaccion IsNot Nothing Then Transaccion.Rollback()
            MsgBox("No se pudo guardar la información: " & Er.Message, MsgBoxStyle.Critical, "Mensaje del Sistema")
            Ejecuta_Transaccion = False
        Finally
            Conexion.Close()
        End Try
    End Function

    Public Function ActualizarEncabezado(ByVal Sql As String, ByVal Bitacora As String) As Boolean
        ActualizarEncabezado = Ejecuta_Transaccion(Sql, Bitacora)
    End Function

End Module
