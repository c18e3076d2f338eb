' Dialog that gathers filter parameters: an optional start/end date, and either a vehicle number
' or an area, which are mutually exclusive. The check-box click handlers switch the matching
' inputs on or off. Accept runs ValidaDatos and sets pubAceptar plus DialogResult.OK, so the
' caller reads the results from the public field and the controls. On Load the title text is
' captured in lsIniNom_Res_AMtto, and leaving that text box writes a changed, non-empty value back
' to Cat_Titulares.
Partial Public Class FrmMiParametroMantto
    Public pubAceptar As Boolean
    ''' <summary>
    ''' Holds the title text as loaded; the Validated handler compares against it to decide whether
    ''' to write to the database.
    ''' </summary>
    Public lsIniNom_Res_AMtto As String

    Private Sub txtNumEcon_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumEcon.KeyPress
        ' Enter (13) moves focus to the next control, and Escape (27) reuses the Cancel handler so
        ' the dialog closes with DialogResult.Cancel.
        If e.KeyChar = Chr(13) Then
            SendKeys.Send("{TAB}")
        ElseIf e.KeyChar = Chr(27) Then
            BtnCancelar_Click(sender, e)
        End If
    End Sub

    Private Sub BtnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub BtnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        'Aceptar los Datos Ingresados
        If ValidaDatos() Then
            ' Stays False on every other path, so the caller can tell an accepted dialog from a
            ' cancelled or closed one.
            pubAceptar = True
            ' Hides instead of closing so the caller can still read pubAceptar and the controls
            ' (through DialogResult: under Mono, Hide would leave the caller disabled).
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub dtpFechaInicial_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtpFechaInicial.KeyPress
        If e.KeyChar = Chr(13) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub dtpFechaFinal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtpFechaFinal.KeyPress
        If e.KeyChar = Chr(13) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Stops at the first failing rule, shows its message and returns False, so only one error is
    ''' reported per click.
    ''' </summary>
    Private Function ValidaDatos() As Boolean
        'Validaciones
        If chkFechaInicial.Checked Then
            'Si se eligio Fecha Inicial
            If dtpFechaFinal.Value.Date < dtpFechaInicial.Value.Date Then
                ' The check runs whenever the start-date box is ticked, even if the end-date box
                ' is not. Comparing only .Date means equal days pass, while a start of the 10th
                ' with an end of the 5th fails.
                MessageBox.Show("La Fecha Inicial no debe ser mayor a la Final", "¡Verifique!", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        End If

        If chkNoEcon.Checked Then
            'Si se eligio Número Economico
            If Len(txtNumEcon.Text) = 0 Then
                MessageBox.Show("Debe escribir un Número Economico", "¡Verifique!", _
                           MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        End If

        If chkArea.Checked Then
            'Si se eligio Areas
            If CmbAreas.SelectedIndex = -1 Then
                MessageBox.Show("Debe seleccionar una Área", "¡Verifique!", _
                           MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        End If

        Return True
    End Function

    Private Sub chkNoEcon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNoEcon.Click
        ' Choosing a vehicle number always unchecks and disables the area filter, whether the box
        ' was just checked or unchecked.
        txtNumEcon.Enabled = IIf(chkNoEcon.Checked = True, True, False)
        BtnBuscarVeh.Enabled = IIf(chkNoEcon.Checked = True, True, False)
        chkArea.Checked = IIf(chkNoEcon.Checked = True, False, False)
        CmbAreas.Enabled = IIf(chkNoEcon.Checked = True, False, False)
    End Sub

    Private Sub chkFechaInicial_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFechaInicial.Click
        dtpFechaInicial.Enabled = IIf(chkFechaInicial.Checked = True, True, False)
    End Sub

    Private Sub chkFechaFinal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFechaFinal.Click
        dtpFechaFinal.Enabled = IIf(chkFechaFinal.Checked = True, True, False)
    End Sub

    Private Sub chkArea_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkArea.Click
        CmbAreas.Enabled = IIf(chkArea.Checked = True, True, False)
        ' Mirror of chkNoEcon_Click: area and vehicle-number filters are never both left selected.
        chkNoEcon.Checked = IIf(chkArea.Checked = True, False, False)
        BtnBuscarVeh.Enabled = IIf(chkArea.Checked = True, False, False)
        txtNumEcon.Enabled = IIf(chkArea.Checked = True, False, False)
    End Sub

    Private Sub FrmMiParametroMantto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Selecciona_Combo(CmbAreas)
        TxtNom_Res_AMtto.Text = GetTitulo3()
        ' Captured after the text box is filled, so the text as loaded does not count as a change.
        lsIniNom_Res_AMtto = TxtNom_Res_AMtto.Text
    End Sub

    Private Sub BtnBuscarVeh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBuscarVeh.Click
        Dim lformBusVehiculo As New FrmBuscarVehiculo
        'Muestra el form para buscar el vehiculo
        With lformBusVehiculo
            .Text = "Buscar Vehiculo"
            .ShowDialog()
            ' If nothing was chosen, txtNumEcon keeps its previous value.
            If .pubSeleccionar = False Then
                .Close()
                .Dispose()
                Exit Sub
            End If

            ' The first selected row's text becomes the vehicle number; if no row is selected, the
            ' text box is left unchanged.
            If Not .lvwVehiculos.SelectedItems.Count = 0 Then
                txtNumEcon.Text = .lvwVehiculos.SelectedItems(0).Text
            End If
            .Close()
            .Dispose()
        End With
    End Sub

    Private Sub TxtNom_Res_AMtto_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNom_Res_AMtto.Validated
        Dim lsSql As String
        Dim lsEnca As String
        lsEnca = TxtNom_Res_AMtto.Text
        ' Skips empty text and unchanged text. Since lsIniNom_Res_AMtto is not refreshed, every
        ' later edit is still compared with the value from Load.
        If TxtNom_Res_AMtto.Text <> "" And lsIniNom_Res_AMtto <> lsEnca Then
            Dim Cn As New OleDb.OleDbConnection(Conectar)
            Cn.Open()
            Dim Cmd As OleDb.OleDbCommand = Cn.CreateCommand
            Try
                ' There is no WHERE clause, so the positional parameter sets Nom_Res_AMtto on
                ' every row of Cat_Titulares.
                lsSql = "Update Cat_Titulares Set Nom_Res_AMtto=?"
                Cmd.CommandText = lsSql
                Cmd.Parameters.AddWithValue("@Nom_Res_AMtto", lsEnca)
                Cmd.ExecuteNonQuery()
            Catch exc As OleDb.OleDbException
                ' Only OleDb errors from the command are caught here; Cn.Open is outside the Try.
                MessageBox.Show(exc.ToString)
            Finally
                Cn.Close()
            End Try
        End If
    End Sub

End Class
