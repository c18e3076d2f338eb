Public Class FrmMiParametroComboBox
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
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
