''' <summary>
''' Login form that checks a user name and password against the database and also lets the user
''' reconfigure where that database lives. On load it checks the directory and, if that check fails,
''' offers a file picker through Examinar, which saves the chosen folder and file name with
''' GuardarRuta. Accepting runs these steps in order: both fields non-empty, directory check,
''' connection with sRuta &amp; sBase and sPassword, user lookup, then password hash comparison.
''' Only after every step passes does it set Login and Sesion, call ObtieneDep, record a log entry
''' and close the form.
''' </summary>
Public Class FrmAcceso

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' End stops the whole application rather than just closing this form, so cancelling at login
    ''' never reaches any other window.
    ''' </summary>
    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        End
    End Sub

    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click

        ' The empty-field checks run before any directory or database call, so nothing is touched
        ' until both boxes have text; focus is moved to whichever field is missing.
        If TxtUsuario.Text = "" Then
            MsgBox("Escriba el Nombre de Usuario", MsgBoxStyle.Information, "Mensaje del Sistema")
            TxtUsuario.Focus()
            Exit Sub
        End If

        If TxtPassword.Text = "" Then
            MsgBox("Teclee su Contraseña", MsgBoxStyle.Information, "Mensaje del Sistema")
            TxtPassword.Focus()
            Exit Sub
        End If


        ' The nesting sets the order: the directory is checked first, then the connection is
        ' opened, and only then are UsuarioValido and CompareHash called.
        If ValidaDirectorio() Then
            If EstablecerConexion(sRuta & sBase, sPassword) Then
                If (Not UsuarioValido(TxtUsuario.Text)) Then
                    MsgBox("Usted no es un Usuario Permitido", MsgBoxStyle.Information, "Mensaje del Sistema")
                    TxtUsuario.Focus()
                    Exit Sub
                Else
                    ' The typed password is passed through CreateHash and compared against the
                    ' user with CompareHash; the message is word for word the same as for an
                    ' unknown user, so the two failures can't be told apart on screen.
                    If (Not CompareHash(TxtUsuario.Text, CreateHash(TxtPassword.Text))) Then
                        MsgBox("Usted no es un Usuario Permitido", MsgBoxStyle.Information, "Mensaje del Sistema")
                        TxtUsuario.Focus()
                        Exit Sub
                    Else
                        ' Login is set before ObtenerSesion because Sesion is obtained from it;
                        ' both then go to Bitacora_Movimiento, with Now given for both time
                        ' arguments.
                        Login = TxtUsuario.Text
                        Sesion = ObtenerSesion(Login)
                        ObtieneDep()
                        ' A failed log write only shows a warning; the login still succeeds and
                        ' the form closes.
                        If (Not Graba_Bitacora(Bitacora_Movimiento(Login, Sesion, Now, Now))) Then
                            MsgBox("No se pudo guardar el Inicio de Sesión del Usuario, Si el error continua, Contacte al Administrador del Sistema", MsgBoxStyle.Information, "Mensaje del Sistema")
                        End If
                        ' Close is reached only on the full success path, so every failure leaves
                        ' the form open for another try.
                        Close()
                    End If
                End If
            Else
                MsgBox("Existió un error grave en la Conexión, Notifique al Administrador del Sistema", MsgBoxStyle.Critical, "Mensaje del Sistema")
            End If
        Else
            MsgBox("Existió un error grave en la Validación del Directorio de la B.D., Notifique al Administrador del Sistema", MsgBoxStyle.Critical, "Mensaje del Sistema")
        End If

    End Sub

    Private Sub TxtUsuario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtUsuario.KeyPress
        ' Pressing Enter in the user box moves to the password box instead of submitting.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            TxtPassword.Focus()
        End If
    End Sub

    Private Sub TxtPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPassword.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            ' Enter in the password box calls the accept handler directly, so it takes exactly the
            ' same checks as clicking the button.
            BtnAceptar_Click(sender, e)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        EstablecerConexion(sRuta & sBase, sPassword)

        Dim Claves, Descripcion As String
        Dim MP As New FrmMdiPrincipal
        For Each Mi As System.Windows.Forms.MenuItem In MP.MenuP.MenuItems

            Claves = Mi.Index
            Descripcion = Mi.Text
            Grabar_Permisos("Insert Into Cat_Permisos(Cve_Permiso,Descripcion_Permiso) Values('" & Claves & "','" & Replace(Descripcion, "'", "''") & "')")
            For Each Mi2 As System.Windows.Forms.MenuItem In MP.MenuP.MenuItems(Mi.Index).MenuItems

                Claves = Mi.Index & Mi2.Index
                Descripcion = Mi2.Text
                Grabar_Permisos("Insert Into Cat_Permisos(Cve_Permiso,Descripcion_Permiso) Values('" & Claves & "','" & Replace(Descripcion, "'", "''") & "')")
                For Each Mi3 As System.Windows.Forms.MenuItem In MP.MenuP.MenuItems(Mi.Index).MenuItems(Mi2.Index).MenuItems

                    Claves = Mi.Index & Mi2.Index & Mi3.Index
                    Descripcion = Mi3.Text
                    Grabar_Permisos("Insert Into Cat_Permisos(Cve_Permiso,Descripcion_Permiso) Values('" & Claves & "','" & Replace(Descripcion, "'", "''") & "')")

                Next
            Next
        Next

    End Sub

    ''' <summary>
    ''' The directory is checked as soon as the form loads, so a bad path can be fixed before the
    ''' user types; if Examinar fails, only a message is shown and the form stays up.
    ''' </summary>
    Private Sub FrmAcceso_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Not ValidaDirectorio() Then
            MsgBox("La Ruta de la Base de Datos y los Reportes No es Correcta, Configure la Ruta", MsgBoxStyle.Critical, "Aviso del Sistema")
            If Not Examinar() Then
                MsgBox("Error no se Configuro bien la Ruta")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when a non-empty file is chosen and GuardarRuta succeeds; cancelling the
    ''' dialog returns Nothing, which as a Boolean is False.
    ''' </summary>
    Private Function Examinar() As Boolean
        Dim Archivo As String
        Using OpenFD As New System.Windows.Forms.OpenFileDialog()
            OpenFD.InitialDirectory = "c:\"
            OpenFD.Filter = "mdb files (*.mdb)|*.mdb"
            OpenFD.FilterIndex = 2
            OpenFD.RestoreDirectory = True
            If OpenFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Archivo = OpenFD.FileName
                If Archivo = "" Then
                    MsgBox("Seleccione un Archivo de Base de Datos", MsgBoxStyle.Critical, "Aviso del Sistema")
                    Return False
                Else
                    Dim sBaseo As String
                    Dim sRutao As String
                    ' The file name is taken as the part after the last separator of the chosen path, and
                    ' everything before it is the folder. For "C:\Datos\" plus a file name,
                    ' sBaseo gets the name and sRutao gets "C:\Datos\" with its trailing backslash.
                    sBaseo = System.IO.Path.GetFileName(OpenFD.FileName)
                    ' Keeps the full path's length minus the name's length; for
                    ' "C:\Datos\Control.mdb" (20 characters) with "Control.mdb" (11), the first 9
                    ' characters, "C:\Datos\", remain.
                    sRutao = Microsoft.VisualBasic.Left(OpenFD.FileName, Len(OpenFD.FileName) - Len(sBaseo))
                    If GuardarRuta(sRutao, sBaseo) Then
                        MsgBox("La Ruta de la Base de Datos se Actualizó Correctamente", MsgBoxStyle.Information, "Aviso del Sistema")
                        Return True
                    Else
                        Return False
                    End If
                End If
            Else

                Return Nothing

            End If
        End Using
    End Function

    Private Sub BtnConfiguraRuta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConfiguraRuta.Click
        ' Lets the user change the database path at any time; the result of Examinar is ignored
        ' here.
        Call Examinar()
    End Sub
End Class
