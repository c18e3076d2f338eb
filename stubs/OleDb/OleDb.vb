' Stand-in for the Jet OLE DB provider (System.Data.OleDb with Microsoft.Jet.OLEDB.4.0), which can't be had here:
' the classes and members the program calls, handing the work to SQLite through Mono.Data.Sqlite. The database
' file named in the connection string (*.mdb) is a SQLite file. JetSql.vb turns the Access SQL into SQLite SQL;
' values come back with the .NET types Jet gives (Integer, Boolean, DateTime, Decimal, DBNull).
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private ReadOnly Cadena As String
        Friend Sqlite As SqliteConnection
        Friend ReadOnly Lectores As New Collections.Generic.List(Of OleDbDataReader)

        ' As in Jet, making the connection neither opens nor checks anything.
        Public Sub New(ByVal connectionString As String)
            Cadena = connectionString
        End Sub

        ' Opens the file given as Data Source (Provider and the database password are not checked). Jet makes no
        ' new database: a missing file is an error.
        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed.")
            Dim archivo As String = ""
            For Each parte As String In Cadena.Split(";"c)
                Dim i As Integer = parte.IndexOf("="c)
                If i > 0 AndAlso parte.Substring(0, i).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    archivo = parte.Substring(i + 1).Trim()
                End If
            Next
            If IO.Path.DirectorySeparatorChar = "/"c Then archivo = archivo.Replace("\"c, "/"c)
            If Not IO.File.Exists(archivo) Then Throw New OleDbException("Could not find file '" & archivo & "'.", Nothing)
            ' Jet lets one connection write while another still has a reader open; SQLite does it in WAL mode.
            Dim conexion As New SqliteConnection("Data Source=" & archivo & ";Journal Mode=WAL")
            Try
                conexion.Open()
            Catch ex As SqliteException
                conexion.Dispose()
                Throw New OleDbException(ex.Message, ex)
            End Try
            Sqlite = conexion
        End Sub

        ' Closes the readers still open on it too, as Jet does.
        Public Sub Close()
            For Each lector As OleDbDataReader In Lectores.ToArray()
                lector.Close()
            Next
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Public Function BeginTransaction() As OleDbTransaction
            Try
                Return New OleDbTransaction(Me, Abierta().BeginTransaction())
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Friend Function Abierta() As SqliteConnection
            If Sqlite Is Nothing Then Throw New InvalidOperationException("The connection is closed.")
            Return Sqlite
        End Function
    End Class

    Public Class OleDbTransaction
        Private Conexion As OleDbConnection
        Private ReadOnly Sqlite As SqliteTransaction

        Friend Sub New(ByVal conexion As OleDbConnection, ByVal transaccion As SqliteTransaction)
            Me.Conexion = conexion
            Sqlite = transaccion
        End Sub

        ' Nothing once the transaction is committed or rolled back.
        Public ReadOnly Property Connection() As OleDbConnection
            Get
                Return Conexion
            End Get
        End Property

        Public Sub Commit()
            Try
                Sqlite.Commit()
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
            Conexion = Nothing
        End Sub

        Public Sub Rollback()
            If Conexion Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            Try
                Sqlite.Rollback()
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
            Conexion = Nothing
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property CommandType As CommandType = Data.CommandType.Text
        Public Property Connection As OleDbConnection
        ' SQLite runs every command of a connection inside its open transaction, so this is only kept.
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using comando As SqliteCommand = Prepara()
                Try
                    Return comando.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Dim comando As SqliteCommand = Prepara()
            Try
                Return New OleDbDataReader(Connection, comando, comando.ExecuteReader())
            Catch ex As SqliteException
                comando.Dispose()
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        ' The first column of the first row, typed as a reader gives it; Nothing when there is no row.
        Public Function ExecuteScalar() As Object
            Dim lector As OleDbDataReader = ExecuteReader()
            Try
                Return If(lector.Read(), lector.Valor(0), Nothing)
            Finally
                lector.Close()
            End Try
        End Function

        ' The SQLite command: the SQL translated, each ? bound by position (the parameter names are not used).
        Private Function Prepara() As SqliteCommand
            Dim comando As SqliteCommand = Connection.Abierta().CreateCommand()
            comando.CommandText = JetSql.Traduce(CommandText)
            For Each parametro As OleDbParameter In Parameters.Lista
                comando.Parameters.Add(New SqliteParameter() With {.Value = JetSql.Valor(parametro.Value)})
            Next
            Return comando
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Lista As New Collections.Generic.List(Of OleDbParameter)

        Public Function Add(ByVal value As OleDbParameter) As OleDbParameter
            Lista.Add(value)
            Return value
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Conexion As OleDbConnection
        Private ReadOnly Comando As SqliteCommand
        Private ReadOnly Lector As SqliteDataReader

        Friend Sub New(ByVal conexion As OleDbConnection, ByVal comando As SqliteCommand, ByVal lector As SqliteDataReader)
            Me.Conexion = conexion
            Me.Comando = comando
            Me.Lector = lector
            conexion.Lectores.Add(Me)
        End Sub

        ' Tells whether there is a row without moving to it.
        Public ReadOnly Property HasRows() As Boolean
            Get
                Return Lector.HasRows
            End Get
        End Property

        Public Function Read() As Boolean
            Try
                Return Lector.Read()
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        ' The column of that name (the first one, if two have it), compared without case.
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Dim i As Integer = Lector.GetOrdinal(name)
                If i < 0 Then Throw New IndexOutOfRangeException(name)
                Return Valor(i)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                Return Valor(i)
            End Get
        End Property

        Public ReadOnly Property FieldCount() As Integer
            Get
                Return Lector.FieldCount
            End Get
        End Property

        Public Sub Close()
            Lector.Close()
            Comando.Dispose()
            Conexion.Lectores.Remove(Me)
        End Sub

        ' The value as Jet gives it. Mono.Data.Sqlite already follows the declared type of the column (DATETIME
        ' -> DateTime, BIT -> Boolean, CURRENCY -> Decimal, DOUBLE -> Double, TEXT -> String); whole numbers
        ' become Integer as Jet's Long Integer, and Null is DBNull.
        Friend Function Valor(ByVal i As Integer) As Object
            If Lector.IsDBNull(i) Then Return DBNull.Value
            Dim v As Object = Lector.GetValue(i)
            If TypeOf v Is Long AndAlso CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue Then Return CInt(v)
            Return v
        End Function

        ' Adds the rows to the table (and the columns it lacks, with their types); gives the number of rows.
        Friend Function Llena(ByVal tabla As DataTable) As Integer
            For i As Integer = 0 To Lector.FieldCount - 1
                Dim tipo As Type = Lector.GetFieldType(i)
                If tipo Is GetType(Long) Then tipo = GetType(Integer)
                If Not tabla.Columns.Contains(Lector.GetName(i)) Then tabla.Columns.Add(Lector.GetName(i), tipo)
            Next
            Dim filas As Integer = 0
            Do While Read()
                Dim fila As DataRow = tabla.NewRow()
                For i As Integer = 0 To Lector.FieldCount - 1
                    fila(Lector.GetName(i)) = Valor(i)
                Next
                tabla.Rows.Add(fila)
                filas += 1
            Loop
            Return filas
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        ' Fills the table named srcTable of the data set (made when missing) with the rows of SelectCommand.
        ' A closed connection is opened for the fill and closed again; an open one is left open.
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim conexion As OleDbConnection = SelectCommand.Connection
            Dim abrir As Boolean = conexion.Sqlite Is Nothing
            If abrir Then conexion.Open()
            Try
                Dim tabla As DataTable = If(dataSet.Tables.Contains(srcTable), dataSet.Tables(srcTable), dataSet.Tables.Add(srcTable))
                Dim lector As OleDbDataReader = SelectCommand.ExecuteReader()
                Try
                    Return lector.Llena(tabla)
                Finally
                    lector.Close()
                End Try
            Finally
                If abrir Then conexion.Close()
            End Try
        End Function
    End Class

    ' The error Jet reports. Callers catch it and show its text.
    Public Class OleDbException
        Inherits Common.DbException

        Friend Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

End Namespace
