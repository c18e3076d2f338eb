Option Strict Off
Option Explicit On
Imports System.Data.OleDb

''' <summary>
''' Shared state for the whole program: the database folder, file and password, the connection
''' string that EstablecerConexion keeps in Conectar, and the dependency read by ObtieneDep. Later
''' database calls build their connections from Conectar, so EstablecerConexion must succeed first.
''' </summary>
Module Mod_VariablesPublicas

    Public Login As String
    Public Sesion As Integer
    ' Carpeta de la Base de Datos y de los Reportes, con su separador final
    Public sRuta As String
    Public sBase As String
    Public sPassword As String = ""
    Public Dep As String
    Public NombreDep As String
    Public Conectar As String

    ''' <summary>
    ''' Opens and closes a trial connection, and only if that works keeps the same string in
    ''' Conectar and returns True, so a failed attempt leaves any earlier Conectar as it was.
    ''' </summary>
    Public Function EstablecerConexion(ByVal Ruta As String, ByVal Password As String) As Boolean
        Dim Cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Ruta & ";Jet OLEDB:Database Password=" & Password)
        Try
            Cn.Open()
            Cn.Close()
            Conectar = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Ruta & ";Jet OLEDB:Database Password=" & Password
            EstablecerConexion = True
        Catch Er As OleDbException
            EstablecerConexion = False
        End Try
    End Function

    Public Function ValidaDirectorio() As Boolean
        ' An empty default means no location has been saved yet.
        sRuta = GetSetting("ControlVehicular", "BaseDatos", "Ruta", "")
        sBase = GetSetting("ControlVehicular", "BaseDatos", "Base", "")
        ' True only when a file name is saved and sRuta & sBase exists; the two are joined with no
        ' separator, so sRuta must end in one.
        ValidaDirectorio = sBase <> "" And System.IO.File.Exists(sRuta & sBase)
    End Function

    Public Function GuardarRuta(ByVal Ruta As String, ByVal Base As String) As Boolean
        Try
            ' Both settings are saved before the variables change, so a failed save leaves sRuta
            ' and sBase with their old values.
            SaveSetting("ControlVehicular", "BaseDatos", "Ruta", Ruta)
            SaveSetting("ControlVehicular", "BaseDatos", "Base", Base)
            sRuta = Ruta
            sBase = Base
            GuardarRuta = True
        Catch Er As Exception
            MsgBox(Er.Message, MsgBoxStyle.Critical, "Aviso del Sistema")
            GuardarRuta = False
        End Try
    End Function

    ' La dependencia de esta instalacion es el primer registro de Cat_Dependencia
    Public Sub ObtieneDep()
        Dim Cn As New OleDbConnection(Conectar)
        Dim Cmd As New OleDbCommand("Select * From Cat_Dependencia", Cn)
        Dim Resultados As OleDbDataReader
        Try
            Cn.Open()
            Resultados = Cmd.ExecuteReader()
            ' Only the first row is used; with no rows, Dep and NombreDep keep their previous
            ' values.
            If Resultados.Read() Then
                ' Appending "" turns a DBNull value into an empty string.
                Dep = Resultados.Item("Cve_Dep") & ""
                NombreDep = Resultados.Item("Descripcion_Dep") & ""
            End If
            Resultados.Close()
            Cn.Close()
        Catch Er As OleDbException
            MsgBox(Er.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs one statement with no parameters; a database error is reported only through the False
    ''' result.
    ''' </summary>
    Public Function Graba_Bitacora(ByVal Sql As String) As Boolean
        Dim Cn As New OleDbConnection(Conectar)
        Dim Cmd As New OleDbCommand(Sql, Cn)
        Try
            Cn.Open()
            Cmd.ExecuteNonQuery()
            Cn.Close()
            Graba_Bitacora = True
        Catch Er As OleDbException
            Cn.Close()
            Graba_Bitacora = False
        End Try
    End Function

End Module
