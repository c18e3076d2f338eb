Public Class FrmMiParametroUbica
    Inherits System.Windows.Forms.Form

#Region " Codigo generado por el diseñador "

    'El Diseñador de Windows Forms requiere esta llamada.
    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Set True only by Aceptar and never cleared in this class, so a reused instance keeps True.
    ''' </summary>
    Public pbAceptar As Boolean

    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        pbAceptar = True
        ' Hiding rather than closing keeps the chosen area and dates readable by the caller
        ' (through DialogResult: under Mono, Hide would leave the caller disabled).
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub TxtMiParametro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar() = Chr(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        ElseIf e.KeyChar() = Chr(27) Then
            BtnCancelar_Click(sender, e)
        End If
    End Sub
End Class
