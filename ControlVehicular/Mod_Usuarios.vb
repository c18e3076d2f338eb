Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Module Mod_Usuarios

    ''' <summary>
    ''' Encodes the text as UTF-16 bytes, hashes them with SHA-1 (20 bytes) and returns the hash as
    ''' Base64, so every result is 28 characters ending in one "=".
    ''' </summary>
    Public Function CreateHash(ByVal strSource As String) As String
        Dim HashBytes As Byte()
        Dim UnicodeByteArray As Byte()
        '--- get the bytes of the string using Unicode---
        Dim uEncoder As New System.Text.UnicodeEncoding
        UnicodeByteArray = uEncoder.GetBytes(strSource)

        '--- Create the hash----
        Dim sha1 As New System.Security.Cryptography.SHA1CryptoServiceProvider
        HashBytes = sha1.ComputeHash(UnicodeByteArray)

        '---convert the Byte to String so you can compare it---
        CreateHash = Convert.ToBase64String(HashBytes)
    End Function

    ''' <summary>
    ''' Reads the stored ClaveHash for the user and returns True only when it equals StrHash
    ''' exactly, so StrHash must already be in the Base64 form that CreateHash produces. When the
    ''' query fails, the error is shown and the function returns False.
    ''' </summary>
    Public Function CompareHash(ByVal Usuario As String, ByVal StrHash As String) As Boolean
        Dim Sql As String
        Dim StrHash2 As String
        Dim Cmd As New OleDbCommand
        Try
            Sql = "Select ClaveHash From Cat_Usuarios Where Usuario=?"
            Cmd.CommandText = Sql
            Cmd.CommandType = CommandType.Text
            ' OleDb binds "?" placeholders by position, not by name. Appending "" turns a Nothing
            ' argument into an empty string.
            Cmd.Parameters.Add(New OleDbParameter("@Usuario", Usuario & ""))
            Cmd.Connection = New OleDbConnection(Conectar)
            Cmd.Connection.Open()
            ' ExecuteScalar yields the first column of the first row, or Nothing when no user
            ' matches.
            StrHash2 = Cmd.ExecuteScalar()
            If StrHash2 = StrHash Then
                CompareHash = True
            Else
                CompareHash = False
            End If
        Catch er As OleDbException
            MsgBox(er.ToString)
        Finally
            ' Closes the connection whether the query succeeded or threw.
            If Cmd.Connection IsNot Nothing Then Cmd.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when a row comes back whose Usuario equals the given name. An unknown user
    ''' or a failed query gives False.
    ''' </summary>
    Public Function UsuarioValido(ByVal Usuario As String) As Boolean
        Dim Sql As String
        Dim Usr As String
        Dim Cmd As New OleDbCommand
        Try
            Sql = "Select Usuario From Cat_Usuarios Where Usuario=?"
            Cmd.CommandText = Sql
            Cmd.CommandType = CommandType.Text
            Cmd.Parameters.Add(New OleDbParameter("@Usuario", Usuario & ""))
            Cmd.Connection = New OleDbConnection(Conectar)
            Cmd.Connection.Open()
            Usr = Cmd.ExecuteScalar()
            If Usuario = Usr Then
                UsuarioValido = True
            Else
                UsuarioValido = False
            End If
        Catch er As OleDbException
            MsgBox(er.ToString)
        Finally
            If Cmd.Connection IsNot Nothing Then Cmd.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Computes the next session number as the user's highest logged IdSesion plus one. For
    ''' example, a maximum of 7 gives 8.
    ''' </summary>
    Public Function ObtenerSesion(ByVal Usuario As String) As Integer
        Dim Num As Integer
        Dim Cmd As New OleDbCommand
        Try
            Cmd.CommandText = "Select Max(IdSesion) As Numero From Tbl_BitacoraMovimiento Where Usuario=?"
            Cmd.CommandType = CommandType.Text
            Cmd.Parameters.Add(New OleDbParameter("@Usuario", Usuario & ""))
            Cmd.Connection = New OleDbConnection(Conectar)
            Cmd.Connection.Open()
            ' MAX over no rows is NULL, which arrives as DBNull and is mapped to 0, so a user's
            ' first session is 1.
            Num = IIf(IsDBNull(Cmd.ExecuteScalar), 0, Cmd.ExecuteScalar)
            Cmd.Connection.Close()
            ObtenerSesion = Num + 1
        Catch er As OleDbException
            MsgBox(er.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Fills the main form's status panels from the user's vUsuarios row and keeps the Permisos
    ''' text in the form's Tag. Returns False when the user has no row.
    ''' </summary>
    Public Function VisualizaDatosUsuario(ByVal Forma As FrmMdiPrincipal, ByVal Usuario As String) As Boolean
        Dim Resultado As Boolean
        Dim Cn As New OleDbConnection(Conectar)
        Dim Cmd As New OleDbCommand("Select * From vUsuarios Where Usuario=?", Cn)
        Cmd.Parameters.Add(New OleDbParameter("@Usuario", Usuario & ""))
        Dim Resultados As OleDbDataReader = Nothing
        Try
            Cn.Open()
            Resultados = Cmd.ExecuteReader()
            If Resultados.HasRows Then
                ' Only the first matching row is read.
                Resultados.Read()
                Forma.PanelVersion.Text = "Control Vehicular, Versión 2.0"
                Forma.PanelFecha.Text = Now().ToLongDateString
                Forma.PanelGrupo.Text = Resultados.Item("Grupo")
                Forma.PanelUsuario.Text = Resultados.Item("NombreUsuario")
                Forma.PanelArea.Text = Resultados.Item("Descripcion_Area")
                Forma.Tag = Resultados.Item("Permisos") & ""
                Resultado = True
            End If
            VisualizaDatosUsuario = Resultado
        Catch Er As OleDbException
            MsgBox(Er.ToString)
        Finally
            ' The reader is closed before its connection.
            If Resultados IsNot Nothing Then Resultados.Close()
            Cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' With no As clause the result is Object: the user's NombreUsuario, or Nothing when no row
    ''' matches or the query fails.
    ''' </summary>
    Public Function TraeNombreUsuario(ByVal Usuario As String)
        Dim Cm As OleDbCommand
        Dim Cnn As New OleDbConnection(Conectar)
        Cm = New OleDbCommand("Select NombreUsuario From vUsuarios Where Usuario=?", Cnn)
        Cm.Parameters.Add(New OleDbParameter("@Usuario", Usuario & ""))
        Try
            Cnn.Open()
            Dim Nombre As String = Cm.ExecuteScalar
            Cnn.Close()
            TraeNombreUsuario = Nombre
        Catch Ex As OleDbException
            MsgBox(Ex.ToString)
        End Try
    End Function

    ' Habilita cada opcion del menu cuya clave (los indices del menu unidos) esta en Permisos
    Public Sub HabilitaOpciones(ByVal Forma As FrmMdiPrincipal, ByVal Permisos As String)
        ' Each option's key is its index path joined without separators. For Permisos
        ' ",0,01,012,", top menu 0, its item 1 and that item's item 2 are enabled. The string
        ' needs a comma at both ends so the first and last keys match.
        For Each Mi As MenuItem In Forma.MenuP.MenuItems
            Mi.Enabled = InStr(Permisos & "", "," & Mi.Index & ",") > 0
            For Each Mi2 As MenuItem In Mi.MenuItems
                ' Separator items ("-") are left as they are at the second and third levels.
                If Mi2.Text <> "-" Then Mi2.Enabled = InStr(Permisos & "", "," & Mi.Index & Mi2.Index & ",") > 0
                For Each Mi3 As MenuItem In Mi2.MenuItems
                    If Mi3.Text <> "-" Then Mi3.Enabled = InStr(Permisos & "", "," & Mi.Index & Mi2.Index & Mi3.Index & ",") > 0
                Next
            Next
        Next
    End Sub
End Module
