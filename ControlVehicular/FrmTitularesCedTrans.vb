' Records the eight holder text fields for one transfer cedula and saves them through
' Mod_InstruccionSQL. The caller sets Cedula, and the Actualizar button runs GuardarTitulares. It
' checks whether a row with that Id_Cedula exists, builds an insert or an update statement plus a
' log statement, and passes both to Graba_TitularesTrans. Success sets DialogResult to OK. Each
' text box turns Enter into Tab.
Partial Public Class FrmTitularesCedTrans
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub


    ''' <summary>
    ''' Id_Cedula key used for the existence check, the insert or update, and both message texts;
    ''' the caller must assign it, since the button handler passes it on unchanged.
    ''' </summary>
    Public Cedula As String
    ''' <summary>
    ''' 1 selects insert and 2 selects update. It starts at 1 and is only ever set to 2, so once a
    ''' save finds an existing row, every later save from this instance updates.
    ''' </summary>
    Private Opcion As Byte = 1

#End Region

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    Private Sub GuardarTitulares(ByVal Cedula As String)

        ' Single quotes are doubled so a value such as O'Neil stays inside the SQL literal instead
        ' of ending it.
        If Mod_LecturasBD.Si_ExisteRegistro("Select Id_Cedula From Tbl_TitularesCedTrans Where Id_Cedula='" & Replace(Cedula, "'", "''") & "'") = True Then Opcion = 2

        Dim Instruccion_SQL, Instruccion_Bitacora As String

        Select Case Opcion
            Case 1
                Instruccion_SQL = Mod_InstruccionSQL.Inserta_TitularesTrans(Cedula, TxtT_DepEmisora.Text, TxtP_T_DepEmisora.Text, TxtT_UAADepEmisora.Text, TxtP_T_UAADepEmisora.Text, TxtT_DepReceptora.Text, TxtP_T_DepReceptora.Text, TxtT_UAADepReceptora.Text, TxtP_T_UAADepReceptora.Text)
                Instruccion_Bitacora = Mod_InstruccionSQL.Bitacora_Detalle(Login, Sesion, Now, "Alta Titulares a Cédula de Transferencia: " & Cedula)
            Case 2
                Instruccion_SQL = Mod_InstruccionSQL.Update_TitularesTrans(Cedula, TxtT_DepEmisora.Text, TxtP_T_DepEmisora.Text, TxtT_UAADepEmisora.Text, TxtP_T_UAADepEmisora.Text, TxtT_DepReceptora.Text, TxtP_T_DepReceptora.Text, TxtT_UAADepReceptora.Text, TxtP_T_UAADepReceptora.Text)
                Instruccion_Bitacora = Mod_InstruccionSQL.Bitacora_Detalle(Login, Sesion, Now, "Modificación Titulares a Cédula de Transferencia: " & Cedula)
        End Select

        ' The data statement and the log statement go to Graba_TitularesTrans together; the
        ' success message and DialogResult depend only on its Boolean return.
        If Graba_TitularesTrans(Instruccion_SQL, Instruccion_Bitacora) = True Then
            MessageBox.Show("Registro de Titulares Cédula de Transferencia : " & Cedula, "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Hides rather than closes, so the instance and its fields remain for the caller
            ' (through DialogResult: under Mono, Hide would leave the caller disabled).
            Me.DialogResult = DialogResult.OK
        Else
            MessageBox.Show("No se pudo Actualizar el Registro")
        End If

    End Sub

    Private Sub CmdActualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdActualizar.Click
        GuardarTitulares(Cedula)
    End Sub

    Private Sub TxtT_DepEmisora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtT_DepEmisora.KeyPress
        ' ChrW(13) is the Enter key; sending {TAB} moves focus to the next control in tab order,
        ' and every handler below repeats this.
        If e.KeyChar = ChrW(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtP_T_DepEmisora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtP_T_DepEmisora.KeyPress
        If e.KeyChar = ChrW(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtP_T_DepReceptora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtP_T_DepReceptora.KeyPress
        If e.KeyChar = ChrW(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtP_T_UAADepEmisora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtP_T_UAADepEmisora.KeyPress
        If e.KeyChar = ChrW(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtP_T_UAADepReceptora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtP_T_UAADepReceptora.KeyPress
        If e.KeyChar = ChrW(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtT_DepReceptora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtT_DepReceptora.KeyPress
        If e.KeyChar = ChrW(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtT_UAADepEmisora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtT_UAADepEmisora.KeyPress
        If e.KeyChar = ChrW(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Enter here also sends Tab, so focus moves on to whatever control follows this field in tab
    ''' order.
    ''' </summary>
    Private Sub TxtT_UAADepReceptora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtT_UAADepReceptora.KeyPress
        If e.KeyChar = ChrW(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
