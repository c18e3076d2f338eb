Public Class FrmMiParametro
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Set True only by Aceptar. Both buttons hide the form (through DialogResult: under Mono, Hide
    ''' would leave the caller disabled) so the caller can read its controls.
    ''' </summary>
    Public pbAceptar As Boolean

    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        pbAceptar = True
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        TxtMiParametro.Text = ""
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub TxtMiParametro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMiParametro.KeyPress
        If e.KeyChar() = Chr(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        ElseIf e.KeyChar() = Chr(27) Then
            BtnCancelar_Click(sender, e)
        End If
    End Sub

End Class
