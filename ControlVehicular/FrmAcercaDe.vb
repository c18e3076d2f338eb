''' <summary>
''' Dialog whose only behavior is closing itself when Aceptar is clicked.
''' </summary>
Public Class FrmAcercaDe

    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        Me.Close()
    End Sub

End Class
