Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_LecturasBD

    ' Primer valor de la consulta (DBNull o Nothing si no hay); los valores van a sus ? en orden
    Public Function Obtiene_Valor(ByVal Sql As String, ByVal ParamArray Valores() As Object) As Object
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As New OleDbCommand(Sql, Conexion)
        For Each Valor As Object In Valores : Comando.Parameters.AddWithValue("?", Valor) : Next
        Try
            Conexion.Open()
            Obtiene_Valor = Comando.ExecuteScalar()
        Catch Er As OleDbException
            MsgBox(Er.ToString)
        Finally
            Conexion.Close()
        End Try
    End Function

    ' Llena la lista con el resultado de la consulta, una columna por subelemento
    Public Sub Llenar_Lista(ByVal Lista As ListView, ByVal Sql As String, ByVal ParamArray Valores() As Object)
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As New OleDbCommand(Sql, Conexion)
        For Each Valor As Object In Valores : Comando.Parameters.AddWithValue("?", Valor) : Next
        Dim Lector As OleDbDataReader
        Dim Elemento As ListViewItem
        Lista.View = View.Details
        Lista.Items.Clear()
        Try
            Conexion.Open()
            Lector = Comando.ExecuteReader()
            While Lector.Read()
                Elemento = Lista.Items.Add(Lector.Item(0) & "")
                For i As Integer = 1 To Lector.FieldCount - 1
                    Elemento.SubItems.Add(Lector.Item(i) & "")
                Next
            End While
            Lector.Close()
        Catch Er As OleDbException
            MsgBox(Er.ToString)
        Finally
            Conexion.Close()
        End Try
    End Sub

End Module
