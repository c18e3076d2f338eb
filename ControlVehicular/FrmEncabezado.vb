''' <summary>
''' Lets the user edit the two header titles: on load the boxes are filled from GetTitulo1 and
''' GetTitulo2, and the update button checks that both are non-empty before passing the result of
''' Update_Encabezado, with a log entry, to ActualizarEncabezado.
''' </summary>
Public Class FrmEncabezado

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    Private Sub FrmEncabezado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TxtTitulo1.Text = GetTitulo1()
        Me.TxtTitulo2.Text = GetTitulo2()
    End Sub

    Private Sub CmdActualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdActualizar.Click
        ' Titulo1 is checked first, so only the first empty title is reported and focused. Text
        ' made only of spaces passes.
        If Me.TxtTitulo1.Text = "" Then
            MessageBox.Show("Escriba el Título1", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TxtTitulo1.Focus()
        Else
            If Me.TxtTitulo2.Text = "" Then
                MessageBox.Show("Escriba el Título2", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.TxtTitulo2.Focus()
            Else
                ' The log entry is stamped with the current time before the update runs. The form
                ' closes only when ActualizarEncabezado returns True; otherwise it stays open with
                ' the typed text.
                Dim Bitacora As String = Bitacora_Detalle(Login, Sesion, Date.Now, "Actualizó los datos del Encabezado")
                If ActualizarEncabezado(Update_Encabezado(Me.TxtTitulo1.Text, Me.TxtTitulo2.Text), Bitacora) = True Then
                    MessageBox.Show("Datos Actualizados Correctamente", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else
                    MessageBox.Show("No se pudieron actualizar los Datos", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        End If

    End Sub

    Private Sub TxtTitulo1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTitulo1.TextChanged

    End Sub

    Private Sub TxtTitulo1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTitulo1.KeyPress
        ' Enter moves focus from Titulo1 to Titulo2, then to the update button; the key is not
        ' marked handled.
        If e.KeyChar = Chr(ConsoleKey.Enter) Then
            Me.TxtTitulo2.Focus()
        End If
    End Sub

    Private Sub TxtTitulo2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTitulo2.TextChanged

    End Sub

    Private Sub TxtTitulo2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTitulo2.KeyPress
        If e.KeyChar = Chr(ConsoleKey.Enter) Then
            Me.CmdActualizar.Focus()
        End If
    End Sub
End Class
