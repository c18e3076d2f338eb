' Lists cédulas de transferencia in ListViewCedula and runs actions on the selected row. On load,
' the text from Selecciona_Cedula("T", "S") is passed with the list to Llenar_Cedula. Every other
' handler reads the first selected item. Column 0 is the cédula id, and accept and double-click
' also read column 4 as a date. Buttons start, edit, print or show holders of that cédula, and the
' Delete key removes it through EliminarCedulaTransferencia and then from the list.
Partial Public Class FrmSeleccionarCedulaTransferencia
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    Private Sub FrmSeleccionarCedulaTransferencia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list has rows only after this load step, and every handler below depends on those
        ' rows.
        Dim Instruccion As String = Selecciona_Cedula("T"c, "S"c)
        Llenar_Cedula(Me.ListViewCedula, Instruccion)
    End Sub

    ''' <summary>
    ''' Closes the form whether or not a row was chosen, so Aceptar with no selection acts like
    ''' Salir. CDate parses column 4 with the current culture and throws if the text is not a date.
    ''' </summary>
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        If Me.ListViewCedula.SelectedItems.Count > 0 Then
            Inicializa_Transferencia(NombreDep, Me.ListViewCedula.SelectedItems(0).SubItems(0).Text, CDate(Me.ListViewCedula.SelectedItems(0).SubItems(4).Text))
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike Aceptar, the form stays open after a double-click.
    ''' </summary>
    Private Sub ListViewCedula_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewCedula.DoubleClick
        If Me.ListViewCedula.Items.Count > 0 Then
            Inicializa_Transferencia(NombreDep, Me.ListViewCedula.SelectedItems(0).SubItems(0).Text, CDate(Me.ListViewCedula.SelectedItems(0).SubItems(4).Text))
        End If
    End Sub

    ''' <summary>
    ''' Toggles the print panel. Opening it needs a selected row and resets the choice to rbtCedula.
    ''' With an empty list the click does nothing.
    ''' </summary>
    Private Sub BtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimir.Click
        If pnlImprimir.Visible = True Then
            pnlImprimir.Visible = False
        Else
            If Me.ListViewCedula.Items.Count > 0 Then
                If Me.ListViewCedula.SelectedItems.Count > 0 Then
                    pnlImprimir.Visible = True
                    Me.rbtCedula.Checked = True
                Else
                    MessageBox.Show("Debe seleccionar una Cédula de Transferencia", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exactly one row must be selected. With several selected it shows the prompt instead of using
    ''' the first.
    ''' </summary>
    Private Sub BtnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModificar.Click
        If Me.ListViewCedula.Items.Count > 0 Then
            If Me.ListViewCedula.SelectedItems.Count = 1 Then
                Obtiene_DatosCedula(Me.ListViewCedula.SelectedItems(0).SubItems(0).Text, "T")
            Else
                MessageBox.Show("Seleccione un No. de Cédula", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub BtnTitulares_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTitulares.Click
        If Me.ListViewCedula.Items.Count > 0 Then
            If Me.ListViewCedula.SelectedItems.Count = 1 Then
                TitularesTrans(Me.ListViewCedula.SelectedItems(0).SubItems(0).Text)
            Else
                MessageBox.Show("Seleccione un No. Económico", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the holder fields for Cedula into a new FrmTitularesCedTrans and shows it modally.
    ''' </summary>
    Public Sub TitularesTrans(ByVal Cedula As String)
        Dim FormTitularTrans As New FrmTitularesCedTrans
        Dim Conexion As New System.Data.OleDb.OleDbConnection(Conectar)
        ' OleDb binds ? placeholders by position, so the name given to AddWithValue is only a
        ' label.
        Dim Instruccion As New System.Data.OleDb.OleDbCommand("Select * From Tbl_TitularesCedTrans Where Id_Cedula=?", Conexion)
        Instruccion.Parameters.AddWithValue("@Id_Cedula", Cedula)
        FormTitularTrans.Text = "Titulares de la Cédula de Transferencia: " & Cedula
        FormTitularTrans.Cedula = Cedula
        Dim Lector As System.Data.OleDb.OleDbDataReader = Nothing
        Try
            Conexion.Open()
            Lector = Instruccion.ExecuteReader
            ' Only the first matching row is read. With no rows the dialog still opens with its
            ' text boxes untouched.
            If Lector.HasRows Then
                Lector.Read()
                FormTitularTrans.TxtT_DepEmisora.Text = Lector("T_DepEmisora")
                FormTitularTrans.TxtP_T_DepEmisora.Text = Lector("P_T_DepEmisora")
                FormTitularTrans.TxtT_UAADepEmisora.Text = Lector("T_UAADepEmisora")
                FormTitularTrans.TxtP_T_UAADepEmisora.Text = Lector("P_T_UAADepEmisora")
                FormTitularTrans.TxtT_DepReceptora.Text = Lector("T_DepReceptora")
                FormTitularTrans.TxtP_T_DepReceptora.Text = Lector("P_T_DepReceptora")
                FormTitularTrans.TxtT_UAADepReceptora.Text = Lector("T_UAADepReceptora")
                FormTitularTrans.TxtP_T_UAADepReceptora.Text = Lector("P_T_UAADepReceptora")
            End If
            ' Reader and connection are closed before ShowDialog, so nothing stays open while the
            ' dialog is up. Closing them again in Finally does no harm.
            Lector.Close()
            Conexion.Close()
            FormTitularTrans.ShowDialog()
        Catch ex As System.Data.OleDb.OleDbException
            MsgBox(ex.ToString)
        Finally
            If Lector IsNot Nothing Then Lector.Close()
            Conexion.Close()
        End Try
    End Sub

    Private Sub btnEnviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviar.Click
        If Me.ListViewCedula.SelectedItems.Count = 0 Then
            MessageBox.Show("Debe seleccionar una Cédula de Transferencia", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' rbtCedula selects report 2, otherwise report 21, both for the selected cédula id.
        If rbtCedula.Checked Then
            ImprimeCedula(2, Me.ListViewCedula.SelectedItems(0).SubItems(0).Text)
        Else
            ImprimeCedula(21, Me.ListViewCedula.SelectedItems(0).SubItems(0).Text)
        End If
        Me.pnlImprimir.Visible = False
    End Sub

    Private Sub ListViewCedula_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewCedula.KeyDown
        If e.KeyCode = Keys.Delete Then
            If ListViewCedula.SelectedItems.Count > 0 Then

                Dim IdCedula As String
                Dim SQLBit As String
                IdCedula = Me.ListViewCedula.SelectedItems(0).SubItems(0).Text
                ' The log entry text is built before deletion and handed to
                ' EliminarCedulaTransferencia with the id.
                SQLBit = Bitacora_Detalle(Login, Sesion, Now, "Eliminó la Cédula de Transferencia: " & IdCedula & " Con todo su contenido")

                ' A ListViewItem's Text is its first subitem, so this id equals IdCedula. On
                ' success only this row leaves the list, with no reload.
                If EliminarCedulaTransferencia(ListViewCedula.SelectedItems(0).Text, SQLBit) Then
                    ListViewCedula.Items.Remove(ListViewCedula.SelectedItems(0))
                    MessageBox.Show("Cédula de Transferencia Eliminada", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("No se Pudo eliminar la Cédula, existió un error, Verifique", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If
        End If

    End Sub
End Class
