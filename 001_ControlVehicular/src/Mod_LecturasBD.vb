Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_LecturasBD

    ' Primer valor de la consulta (DBNull o Nothing si no hay)
    Public Function Obtiene_Valor(ByVal Sql As String) As Object
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As New OleDbCommand(Sql, Conexion)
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
    Public Sub Llenar_Lista(ByVal Lista As ListView, ByVal Sql As String)
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As New OleDbCommand(Sql, Conexion)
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
