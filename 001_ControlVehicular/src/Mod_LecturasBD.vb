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

    ' Llena el combo (o la lista) segun su nombre con su catalogo: valor de la primera columna, texto de la ultima
    Public Sub Selecciona_Combo(ByVal Combo As ListControl)
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Adaptador As New OleDbDataAdapter
        Dim Datos As New DataSet
        Dim Sql As String = ""
        Select Case Combo.Name
            Case "CmbEjercicio"
                ' Los años de ejercicio, del actual hacia atras
                Datos.Tables.Add(Combo.Name).Columns.Add("Ejercicio")
                For Anio As Integer = Today.Year To 2000 Step -1
                    Datos.Tables(0).Rows.Add(CStr(Anio))
                Next
            Case "CmbDepReceptora"
                Sql = "Select Cve_Dep,Descripcion_Dep From Cat_Dependencias Order By Descripcion_Dep"
            Case "CmbTipoBaja"
                Sql = "Select Cve_TipoBaja,Descripcion_TipoBaja From Cat_TipoBaja"
        End Select
        Try
            If Sql <> "" Then
                Conexion.Open()
                Adaptador.SelectCommand = New OleDbCommand(Sql, Conexion)
                Adaptador.Fill(Datos, Combo.Name)
            End If
            With Datos.Tables(0)
                Combo.ValueMember = .Columns(0).ColumnName
                Combo.DisplayMember = .Columns(.Columns.Count - 1).ColumnName
            End With
            Combo.DataSource = Datos.Tables(0)
        Catch Er As OleDbException
            MsgBox(Er.ToString)
        Finally
            Conexion.Close()
        End Try
    End Sub

    ' Verdadero si la consulta regresa algun registro
    Public Function Si_ExisteRegistro(ByVal Sql As String) As Boolean
        Si_ExisteRegistro = Obtiene_Valor(Sql) IsNot Nothing
    End Function

End Module
