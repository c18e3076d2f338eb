' Lists the filings (cédulas) matching one of two radio-button filters, shows the vehicles of
' whichever filing is clicked, and lets the user print a filing, edit or delete one vehicle, or
' delete a whole filing along with a log entry. A radio change builds the filing query through
' Selecciona_Cedula and fills ListViewCedula. A click on a filing stores its id and date in
' TxtCedula and TxtFecha and lists its vehicles through ConsultaVehiculos. Later actions read
' these two text boxes, so a filing must be clicked before vehicles are edited or deleted.
Partial Public Class FrmSeleccionCambios
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds the filing list with the filter characters "A" and "S". Both lists and the
    ''' current-filing fields are emptied so that no vehicle or date from the previous filing stays
    ''' on screen.
    ''' </summary>
    Private Sub BtnPatrimonio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPatrimonio.CheckedChanged
        Dim sql As String

        sql = Selecciona_Cedula("A"c, "S"c)

        ListViewCedula.Items.Clear()
        ListViewVehiculo.Items.Clear()
        Llenar_Cedula(ListViewCedula, sql)
        TxtCedula.Text = ""
        TxtFecha.Text = ""

    End Sub

    ''' <summary>
    ''' Same as the other option, but the second filter character is "D".
    ''' </summary>
    Private Sub BtnDependencia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDependencia.CheckedChanged
        Dim sql As String

        sql = Selecciona_Cedula("A"c, "D"c)

        ListViewCedula.Items.Clear()
        ListViewVehiculo.Items.Clear()
        Llenar_Cedula(ListViewCedula, sql)
        TxtCedula.Text = ""
        TxtFecha.Text = ""

    End Sub

    ''' <summary>
    ''' With an empty list nothing happens and no warning appears; the warning shows only when
    ''' filings exist but none is selected. Subitem 0 of the selected row is the filing id.
    ''' </summary>
    Private Sub BtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimir.Click

        If Me.ListViewCedula.Items.Count > 0 Then
            If Me.ListViewCedula.SelectedItems.Count > 0 Then
                ImprimeCedula(0, Me.ListViewCedula.SelectedItems(0).SubItems(0).Text)
            Else
                MessageBox.Show("Debe seleccionar una Cédula de Alta", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Subitem 0 holds the filing id and subitem 4 its date. Both are kept in the text boxes as the
    ''' current filing for the edit and delete actions.
    ''' </summary>
    Private Sub ListViewCedula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewCedula.Click
        If Me.ListViewCedula.Items.Count > 0 Then
            TxtCedula.Text = Me.ListViewCedula.SelectedItems(0).SubItems(0).Text
            TxtFecha.Text = Me.ListViewCedula.SelectedItems(0).SubItems(4).Text
            ListarVehiculo(ListViewVehiculo, ConsultaVehiculos(TxtCedula.Text))
        End If
    End Sub

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Exactly one vehicle must be selected. The date passed along is the filing date stored by the
    ''' last filing click.
    ''' </summary>
    Private Sub CmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModificar.Click
        If ListViewVehiculo.Items.Count > 0 Then
            If Me.ListViewVehiculo.SelectedItems.Count = 1 Then
                Obtiene_DatosVehiculo(Me.ListViewVehiculo.SelectedItems(0).SubItems(0).Text, "A"c, CDate(TxtFecha.Text))
            Else
                MessageBox.Show("Seleccione un No. Económico", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub CmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEliminar.Click
        EliminarVehiculo()
    End Sub

    Private Sub ListViewCedula_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewCedula.KeyDown
        Dim desc, sql As String

        ' Only the Delete key acts, and only when a filing row is selected.
        If e.KeyCode = Keys.Delete Then
            If ListViewCedula.SelectedItems.Count > 0 Then
                ' The selected filing is loaded as a click does, so the one deleted is the one selected.
                ListViewCedula_Click(sender, e)
                If MessageBox.Show("¿Eliminar la Cédula Completa?", "!Confirme¡", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    ' The log SQL is built before deleting and is handed to EliminaCedula together
                    ' with the vehicle list.
                    desc = "Eliminó la Cédula: " & TxtCedula.Text & " Con todo su contenido"
                    sql = Bitacora_Detalle(Login, Sesion, Date.Now, desc)
                    If EliminaCedula(ListViewVehiculo, TxtCedula.Text, sql) = True Then
                        MessageBox.Show("La Cédula se ha Eliminado Correctamente", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' The rows are cleared only after EliminaCedula returns True, so a failed
                        ' deletion leaves both lists as they were.
                        ListViewVehiculo.Items.Clear() 'borra todos los vehiculos de la lista
                        ListViewCedula.SelectedItems(0).Remove() 'borra la cedula de la lista
                    Else
                        MessageBox.Show("No se pudo Eliminar la Cédula", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub ListViewVehiculo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewVehiculo.KeyDown

    End Sub

    ''' <summary>
    ''' Builds the vehicle delete SQL with the reason "Eliminado en Solicitud" and a separate log
    ''' statement, then hands both to EliminaVehiculo. On success the row is removed and the list is
    ''' reloaded from the database for the filing in TxtCedula.
    ''' </summary>
    Private Sub EliminarVehiculo()
        Dim desc, sql, sqlBitacora As String
        If ListViewVehiculo.Items.Count > 0 And ListViewVehiculo.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea Eliminar el Vehículo con No. Economico: " & ListViewVehiculo.SelectedItems(0).SubItems(0).Text, MsgBoxStyle.YesNo, "¡Confirme!") = MsgBoxResult.Yes Then
                desc = "Eliminado en Solicitud"
                sql = Delete_Vehiculo(ListViewVehiculo.SelectedItems(0).SubItems(0).Text, desc)
                desc = "Eliminó el No.Economico : " & ListViewVehiculo.SelectedItems(0).SubItems(0).Text & " En Solicitud"
                sqlBitacora = Bitacora_Detalle(Login, Sesion, Date.Now, desc)
                If EliminaVehiculo(ListViewVehiculo.SelectedItems(0).SubItems(0).Text, sql, sqlBitacora) Then
                    ' The selected row's number is read here before the next line removes it, so
                    ' this order must stay.
                    MessageBox.Show("El Vehículo con No. Economico: " & ListViewVehiculo.SelectedItems(0).SubItems(0).Text & " Se eliminó", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ListViewVehiculo.SelectedItems(0).Remove()
                    ListarVehiculo(ListViewVehiculo, ConsultaVehiculos(TxtCedula.Text))
                Else
                    MessageBox.Show("No se pudo Eliminar el Vehículo")
                End If
            End If
        End If
    End Sub

    Private Function ConsultaVehiculos(ByVal idCedula As String) As String
        ' Doubling single quotes keeps the literal closed: an id of O'1 becomes 'O''1'. Only rows
        ' with TipMov 'A' or 'R' are returned.
        Return "Select * From vListaVehiculos Where Id_Cedula='" & idCedula.Replace("'", "''") & "' And (TipMov='A' Or TipMov='R')"
    End Function
End Class
