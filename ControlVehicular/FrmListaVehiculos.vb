' Lists vehicles in a ListView and shows details for the chosen row. The list is filtered by the
' movement type picked in a combo, or shows every vehicle when the "all" box is ticked. Clicking a
' row fills text boxes from fixed sub-item columns: 0 is the economic number, 8 the state code, 10
' the card status code, 11 is checked by the data button and 7 receives new plates. The modify
' button opens a modal edit form filled from Tbl_Vehiculos and, if the user accepts, copies the
' new plates back into the row.
Imports System.Data.OleDb

Partial Public Class FrmListaVehiculos

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Eventos"

    ''' <summary>
    ''' Unticking the box first raises ChkTodos_CheckedChanged, but that handler acts only when the
    ''' box is ticked, so the list is filled only once, with the selected type.
    ''' </summary>
    Private Sub CmbTipMov_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTipMov.SelectionChangeCommitted

        ChkTodos.Checked = False

        ListviewVehiculos.Items.Clear()

        LlenarListaVehiculos(ListviewVehiculos, CmbTipMov.SelectedValue)

    End Sub

    Private Sub ChkTodos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkTodos.CheckedChanged

        ' Unticking does nothing, so the full list stays until a type is chosen. Nothing is passed
        ' instead of a type filter.
        If ChkTodos.Checked = True Then
            ListviewVehiculos.Items.Clear()
            LlenarListaVehiculos(ListviewVehiculos, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' The combo is prepared here, before any selection can trigger a list fill.
    ''' </summary>
    Private Sub FrmListaVehiculos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Selecciona_Combo(CmbTipMov)

    End Sub

    Private Sub CmdDatos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDatos.Click

        Dim Economico As String

        ' An empty list does nothing. A list with no selection or several selected rows gets the
        ' prompt below.
        If ListviewVehiculos.Items.Count > 0 Then

            If ListviewVehiculos.SelectedItems.Count = 1 Then

                ' A zero in column 11 only shows a notice. The data lookup below still runs.
                If ListviewVehiculos.SelectedItems.Item(0).SubItems(11).Text = 0 Then
                    MessageBox.Show("El Vehículo no se encuentra Resguardado", "Información del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                Economico = CStr(ListviewVehiculos.SelectedItems.Item(0).SubItems(0).Text)

                Obtiene_DatosVehiculo(Economico, "C", #1/30/2000#)

            Else
                MessageBox.Show("Seleccione un No. Económico", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        End If

    End Sub

    Private Sub ListviewVehiculos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListviewVehiculos.Click

        ' The state and card codes are turned into text by the two lookup functions below. The
        ' previous number is looked up from the economic number.
        TxtEconomico.Text = ListviewVehiculos.SelectedItems.Item(0).SubItems(0).Text
        TxtEstado.Text = ObtenerDescripcionEstado(ListviewVehiculos.SelectedItems.Item(0).SubItems(8).Text)
        LblStatusCedula.Text = ObtenerStatusCedula(ListviewVehiculos.SelectedItems.Item(0).SubItems(10).Text)
        TxtEconomicoAnterior.Text = ObtieneNoAnterior(ListviewVehiculos.SelectedItems.Item(0).SubItems(0).Text)

    End Sub

    ''' <summary>
    ''' Only the first character of the column text counts. For example, "R" gives "Resguardado",
    ''' and any letter not listed gives the fallback text.
    ''' </summary>
    Private Function ObtenerDescripcionEstado(ByVal Estado As Char) As String

        If Estado = "R" Then
            Return "Resguardado"
        ElseIf Estado = "A" Then
            Return "Activo"
        ElseIf Estado = "D" Then
            Return "Donado"
        ElseIf Estado = "E" Then
            Return "Solicitud de Transferencia"
        ElseIf Estado = "S" Then
            Return "Solicitud de Baja"
        ElseIf Estado = "T" Then
            Return "Transferido"
        ElseIf Estado = "V" Then
            Return "Vendido"
        ElseIf Estado = "X" Then
            Return "Eliminado por Error"
        ElseIf Estado = "Z" Then
            Return "Subastado"
        Else
            Return "Estado no Definido"
        End If

    End Function

    ''' <summary>
    ''' Same mapping style as the state lookup. For example, "X" gives "Cédula Rechazada", and an
    ''' unknown letter gives the fallback.
    ''' </summary>
    Private Function ObtenerStatusCedula(ByVal Estado As Char) As String

        If Estado = "A" Then '//---> Cedula Aceptada
            Return "Cédula Aceptada"
        ElseIf Estado = "B" Then '//---> Cedula Borrada
            Return "Cédula Borrada"
        ElseIf Estado = "D" Then  '//---> Cedula de Dependencia
            Return "Cédula de Tipo Dependencia"
        ElseIf Estado = "P" Then '//---> Cedula Procesada
            Return "Cédula Procesada"
        ElseIf Estado = "R" Then '//---> Cedula Recibida
            Return "Cédula Recibida"
        ElseIf Estado = "S" Then '//---> Cedula en Proceso
            Return "Cédula en Proceso"
        ElseIf Estado = "X" Then '//---> Cedula Rechazada
            Return "Cédula Rechazada"
        Else
            Return "Cédula con Estado no Definido"
        End If

    End Function

    Private Sub CmdSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    Private Sub BtnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBuscar.Click

        ' Searches only for non-blank numeric input. Val turns "0123" into 123 before the lookup.
        If TxtEconomicoAnterior.Text <> "" And IsNumeric(TxtEconomicoAnterior.Text) = True Then
            TxtEconomico.Text = ""
            TxtEconomico.Text = BuscarEconomicoAnterior(Val(TxtEconomicoAnterior.Text))
        End If

    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------
    Private Sub BtnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnModificar.Click

        Dim TipoMov As String

        If ListviewVehiculos.Items.Count > 0 Then

            If ListviewVehiculos.SelectedItems.Count = 1 Then
                TipoMov = ListviewVehiculos.SelectedItems.Item(0).SubItems(8).Text
                ' Only rows in state R or A can be edited. Any other state exits without a
                ' message.
                If (TipoMov <> "R") And (TipoMov <> "A") Then
                    Exit Sub
                End If
                DetalleVehiculo(ListviewVehiculos.SelectedItems.Item(0).SubItems(0).Text)
            Else
                MessageBox.Show("Seleccione un No. Económico", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads one vehicle row into a new FrmModificarNoPlaca, shows it modally, then copies the
    ''' accepted plates into column 7 of the selected list row.
    ''' </summary>
    Public Sub DetalleVehiculo(ByVal Economico As String)
        Dim DatReader As OleDbDataReader
        Dim Consulta As OleDbCommand
        Dim ConBase As OleDbConnection
        Dim frm As New FrmModificarNoPlaca

        ConBase = New OleDbConnection(Conectar)
        Consulta = New OleDbCommand("Select No_Economico, Id_Clasificacion, Placas, EstadoFisico, Observaciones From Tbl_Vehiculos " & _
                                    "Where No_Economico=?", ConBase)
        ' OleDb matches the ? placeholder by position, so the parameter name is ignored and the
        ' order of parameters matters.
        Consulta.Parameters.AddWithValue("@No_Economico", Economico)

        Try
            ' The classification combo is filled before the read so that setting SelectedValue
            ' below can match one of its items.
            Selecciona_Combo(frm.CmbClasificacion)
            ConBase.Open()
            DatReader = Consulta.ExecuteReader

            ' If no row matches, the form still opens with empty fields.
            If DatReader.HasRows = True Then
                DatReader.Read()

                frm.TxtEconomico.Text = DatReader.Item("No_Economico")
                frm.CmbClasificacion.SelectedValue = DatReader.Item("Id_Clasificacion")
                ' Appending "" turns a DBNull column into an empty string instead of failing on
                ' assignment.
                frm.TxtPlacas.Text = DatReader.Item("Placas") & ""
                frm.TxtObservaciones.Text = DatReader.Item("Observaciones") & ""
                If Not IsDBNull(DatReader.Item("EstadoFisico")) Then
                    ' "B" becomes BUENO, "R" becomes REGULAR, and any other non-null code becomes
                    ' MALO.
                    frm.CmbEdoFisico.Text = IIf(DatReader.Item("EstadoFisico") = "B", "BUENO", IIf(DatReader.Item("EstadoFisico") = "R", "REGULAR", "MALO"))
                Else
                    frm.CmbEdoFisico.Text = " "
                End If

            End If

            ' The reader and connection are closed before the dialog opens, so the connection is
            ' not held while the user edits.
            DatReader.Close()
            ConBase.Close()

            frm.ShowDialog()
            ' The plates are written back only when the edit form reports acceptance.
            If frm.pbAceptar = True Then
                Me.ListviewVehiculos.SelectedItems.Item(0).SubItems(7).Text = frm.TxtPlacas.Text
                Me.ListviewVehiculos.Refresh()
            End If
            frm.Close()

        Catch ex As OleDbException

            ' Only OleDb errors are caught here. Other exceptions go up to the caller.
            MsgBox(ex.ToString)

        End Try
    End Sub
    '***************************************************************************************************************************
#End Region

    Private Sub ListviewVehiculos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListviewVehiculos.SelectedIndexChanged

    End Sub

End Class
