''' <summary>
''' Lets a user change their password after proving they know the current one. The accept handler
''' first checks that the login, current password and new password boxes are not empty. It then
''' calls Valida, and only if that passes does it build a log detail string and pass the login, the
''' hash of the new password and that detail to ActualizaPassword. Each failed check shows a
''' message, focuses a box and stops, so the later steps do not run. Pressing Enter moves focus from
''' box to box and then to the accept button.
''' </summary>
Public Class FrmCambiarPassword

    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        Me.Close()
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        Dim Detalle As String
        If TxtLogin.Text = "" Then
            MessageBox.Show("Teclee su Login por favor", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TxtLogin.Focus()
            Exit Sub
        End If

        If TxtPassword.Text = "" Then
            MessageBox.Show("El Password no es correcto, Verifique", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TxtPassword.Focus()
            Exit Sub
        End If

        If TxtPasswordN.Text = "" Then
            MessageBox.Show("El Nuevo Password no es Valido, Verifique", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TxtPasswordN.Focus()
            Exit Sub
        End If

        ' Valida shows its own message on failure, so a False result needs nothing more here.
        If Valida() Then
            Detalle = Bitacora_Detalle(Login, Sesion, Date.Now, "Actualizó la Contraseña de: " & TxtLogin.Text)
            ' Only CreateHash's result for the new text is passed on, never the plain new
            ' password; a False result shows the failure message.
            If ActualizaPassword(TxtLogin.Text, CreateHash(TxtPasswordN.Text), Detalle) Then
                MessageBox.Show("El Password ha sido Modificado Correctamente", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("No se puede actualizar el Password, Verifique", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The login is checked first, so the password hash is compared only for an existing login.
    ''' </summary>
    Private Function Valida() As Boolean
        'Validamos al Usuario
        If Not UsuarioValido(TxtLogin.Text) Then
            MessageBox.Show("Usted no es un Usuario Permitido, su Login no existe", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TxtLogin.Focus()
            Return (False)
        End If
        ''''' si hay usuario, comparamos el password ''''
        If Not CompareHash(TxtLogin.Text, CreateHash(TxtPassword.Text)) Then
            MessageBox.Show("Usted no es un Usuario Permitido, Su password no Coincide", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Focus goes back to the login box even when only the password is wrong.
            TxtLogin.Focus()
            Return (False)
        End If
        Return (True)
    End Function

    Private Sub TxtLogin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLogin.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            TxtPassword.Focus()
        End If
    End Sub

    Private Sub TxtPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPassword.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            TxtPasswordN.Focus()
        End If
    End Sub

    Private Sub TxtPasswordN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPasswordN.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            ' Enter here only focuses the accept button; the user must still press it to submit.
            CmdAceptar.Focus()
        End If
    End Sub

End Class
