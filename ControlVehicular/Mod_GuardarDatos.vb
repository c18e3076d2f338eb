Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_GuardarDatos

    ' Instruccion SQL con sus valores como parametros ?
    Public Function Instruccion(ByVal Sql As String, ByVal ParamArray Valores() As Object) As OleDbCommand
        Instruccion = New OleDbCommand(Sql)
        For Each Valor As Object In Valores
            ' OleDb ignores the "?" name and binds by position, so Valores must follow the order
            ' of the ? marks in Sql.
            Instruccion.Parameters.Add(New OleDbParameter("?", Valor))
        Next
    End Function

    ' Ejecuta las instrucciones (texto SQL u OleDbCommand) en el orden dado dentro de una transaccion;
    ' las vacias se omiten
    Public Function Ejecuta_Transaccion(ByVal ParamArray Instrucciones() As Object) As Boolean
        ' Each call opens its own connection, so its transaction covers only the instructions
        ' passed in this call.
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As OleDbCommand
        Dim Transaccion As OleDbTransaction
        Try
            Conexion.Open()
            Transaccion = Conexion.BeginTransaction
            Comando = Conexion.CreateCommand
            Comando.Transaction = Transaccion
            For Each Sql As Object In Instrucciones
                ' A prebuilt command is attached to this connection and transaction before it
                ' runs, since OleDb needs a command inside a transaction to carry that
                ' transaction.
                If TypeOf Sql Is OleDbCommand Then
                    Sql.Connection = Conexion
                    Sql.Transaction = Transaccion
                    Sql.ExecuteNonQuery()
                ElseIf Not String.IsNullOrEmpty(Sql) Then
                    Comando.CommandText = Sql
                    Comando.ExecuteNonQuery()
                End If
            Next
            Transaccion.Commit()
            Ejecuta_Transaccion = True
        Catch Er As OleDbException
            ' Transaccion is still Nothing when Open or BeginTransaction fails. Only
            ' OleDbException is caught here, and other errors still close the connection in
            ' Finally.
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
