' Handles deleting, editing and printing gasoline vouchers from a grid of receipts, and keeps the
' form's edit controls in step with the selected grid row. Deleting builds three SQL statements
' (remove the voucher, give its amount back to the invoice's available balance, add a log entry)
' and passes them together to Graba_ValesGasolina. Modificar switches the form into edit mode
' (pnOperacion = 2) and keeps the original invoice and total in form fields.
' ReestablecerValoresPredeterminados returns the buttons and panels to the idle state. Several
' methods open and close the shared Conexion themselves, so it must be closed whenever they are
' called.
Imports System.Data.OleDb

Partial Public Class FrmValesGasolina
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the selected row by column position: 0 folio, 12 subfolio, 1 economic number, 8
    ''' invoice id, 5 voucher count, 6 voucher value.
    ''' </summary>
    Private Sub Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eliminar.Click
        Dim lcFiltro As Integer

        With GrdRecibos
            ' With no selected row there is nothing to delete, so no dialog is shown.
            If .CurrentRowIndex = -1 Then Exit Sub

            ' Button2 ("No") is the default, so pressing Enter on the prompt does not delete.
            If MessageBox.Show("¿Seguro de eliminar el vale?", "Mensaje", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim lnFolioRecibo As Integer
                Dim lsNo_Economico As String
                Dim lnSubFolio As Int16
                Dim lnCantidad As Double
                Dim lnId_Factura As Integer
                Dim lsDatos As String
                Dim lsQueryVale As String
                Dim lsQueryFactura As String
                Dim lsQueryBitacora As String

                lcFiltro = .CurrentRowIndex
                lnFolioRecibo = .Item(lcFiltro, 0)
                lnSubFolio = .Item(lcFiltro, 12)
                lsNo_Economico = .Item(lcFiltro, 1)
                lnId_Factura = .Item(lcFiltro, 8)
                ' The delete matches both folio and subfolio, so other subfolios of the same
                ' receipt stay.
                lsQueryVale = "Delete From Tbl_ValesGasolina Where FolioRecibo=" & lnFolioRecibo & " And Subfolio=" & lnSubFolio & ""

                'Actualizar Factura
                lnCantidad = (.Item(lcFiltro, 6) * .Item(lcFiltro, 5))
                ' Returns the voucher's total to the invoice, e.g. 10 vouchers at 200.00 add 2000
                ' back to MontoDisponible.
                lsQueryFactura = "Update Tbl_FacturaValesGasolina Set MontoDisponible=(MontoDisponible + " & lnCantidad & ") Where Id_Factura=" & lnId_Factura & ""

                'Insertar Bitácora
                lsDatos = "Se Elimino Vale de Gasolina: No. Económico: " & TxtNo_Economico.Text & "  Folio: " & lnFolioRecibo & "  Subfolio: " & lnSubFolio
                ' No column list, so the values must follow the table's column order: login,
                ' session, time, text.
                lsQueryBitacora = "Insert Into Tbl_DetalleBitacora Values" _
                                & "('" & Login & "'," _
                                & Sesion & ",# " _
                                & Format(Date.Now, "HH:mm:ss") & " #," _
                                & "'" & Replace(lsDatos, "'", "''") & "')"

                ' The grid, focus and controls are refreshed only when Graba_ValesGasolina returns
                ' True; the grid is reloaded for the deleted voucher's economic number.
                If Mod_ValesGasolina.Graba_ValesGasolina(lsQueryVale, lsQueryFactura, lsQueryBitacora) = True Then
                    ActualizaGrdRecibos(lsNo_Economico)
                    GrdRecibos.Focus()
                    InicializaControles()
                End If

            End If
        End With
    End Sub

    Private Sub Actualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Actualizar.Click
        ' An empty filter reloads the grid without limiting it to one economic number; the total
        ' returned on the next line is discarded.
        ActualizaGrdRecibos("")
        ObtieneTotalenVales("")
    End Sub

    Private Sub GrdRecibos_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdRecibos.CurrentCellChanged
        ' Row changes and grid focus both reload the edit controls; InicializaControles returns
        ' early while the grid is empty or being filled.
        InicializaControles()
    End Sub

    ''' <summary>
    ''' Looks up the employee tied to an economic number in Tbl_Resguardo and returns 0 when no row
    ''' matches. It opens the shared Conexion, so the connection must be closed on entry.
    ''' </summary>
    Private Function TraeId_Empleado(ByVal lsNo_Economico As String)
        Conexion.Open()
        Dim lComando As New OleDbCommand("Select * From Tbl_Resguardo Where No_Economico=?", Conexion)
        ' OleDb binds "?" placeholders by position, not by name; Nothing becomes an empty string
        ' so the parameter always carries a value.
        lComando.Parameters.AddWithValue("@No_Economico", If(lsNo_Economico, ""))
        Dim lId_Empleado As Integer

        Dim lLector As OleDbDataReader = lComando.ExecuteReader
        ' Only the first matching row is read; any further matches are ignored.
        If lLector.HasRows Then
            lLector.Read()
            lId_Empleado = lLector!Id_Empleado
        End If
        lLector.Close()
        Conexion.Close()
        Return lId_Empleado
    End Function

    ''' <summary>
    ''' Copies the current grid row into the edit controls and fills the derived fields (available
    ''' amount, total in vouchers, custodian) through separate lookups.
    ''' </summary>
    Private Sub InicializaControles()
        'Refrescar información
        ' Mono's DataGrid reports row 0 on an empty grid, so the list position (-1 when empty) is
        ' checked too.
        If GrdRecibos.CurrentRowIndex = -1 Or pbLlenandoDataSet OrElse Me.BindingContext(GrdRecibos.DataSource, GrdRecibos.DataMember).Position = -1 Then Exit Sub

        Dim lNo_Fila As Integer = GrdRecibos.CurrentRowIndex
        With GrdRecibos
            TxtFolioRecibo.Text = .Item(lNo_Fila, 0)
            TxtNo_Economico.Text = .Item(lNo_Fila, 1)
            ' The invoice must be selected first, because the next line reads the available amount
            ' from the combo's SelectedValue.
            CmbNoFactura.SelectedValue = .Item(lNo_Fila, 8)
            TxtMontoDisponible.Text = ObtieneDisponible(CmbNoFactura.SelectedValue)
            ' Depends on TxtNo_Economico, which is set two lines earlier.
            TxtTotalenVales.Text = ObtieneTotalenVales(TxtNo_Economico.Text)
            DtpFec_Entrega.Value = .Item(lNo_Fila, 2)
            TxtFolio_Inicial.Text = .Item(lNo_Fila, 3)
            TxtFolio_Final.Text = .Item(lNo_Fila, 4)
            TxtNo_Vales.Text = .Item(lNo_Fila, 5)
            ' The format gives thousands separators and two decimals, e.g. 1234.5 shows as
            ' "1,234.50".
            TxtValor_Vale.Text = Format(.Item(lNo_Fila, 6), "#,##0.#0")
            TxtKmAnterior.Text = Format(.Item(lNo_Fila, 14), "#,##0")
            TxtKmActual.Text = Format(.Item(lNo_Fila, 15), "#,##0")
            TxtUso.Text = .Item(lNo_Fila, 10)
            TxtRecibio.Text = .Item(lNo_Fila, 11)
            TxtObservaciones.Text = .Item(lNo_Fila, 13)
            ' Two lookups: economic number to employee id through TraeId_Empleado, then id to
            ' name. TraeId_Empleado opens Conexion, so no connection may be open at this point.
            TxtResguardante.Text = ObtieneResguardante(TraeId_Empleado(.Item(lNo_Fila, 1)))
        End With
    End Sub

    Private Sub GrdRecibos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdRecibos.GotFocus
        InicializaControles()
    End Sub

    ''' <summary>
    ''' Enters edit mode. Only Grabar and Cancelar stay enabled, and the grid is disabled so the row
    ''' being edited cannot change while the edit is open.
    ''' </summary>
    Private Sub Modificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Modificar.Click
        pnOperacion = 2
        Agregar.Enabled = False
        Modificar.Enabled = False
        Eliminar.Enabled = False
        Buscar.Enabled = False
        Grabar.Enabled = True
        Cancelar.Enabled = True
        Imprimir.Enabled = False
        Actualizar.Enabled = False
        Salir.Enabled = False
        Reportes.Enabled = False

        TxtNo_Economico.ReadOnly = True
        GrdRecibos.Enabled = False
        PnlDatosGrals.Enabled = True
        GpbDatosVales.Enabled = True

        ' The shared edit state is set here and read by the save path: counter reset, original
        ' invoice id and original total.
        pnContador = 0
        pnId_FacturaOriginal = CmbNoFactura.SelectedValue
        ' Original total = value × count, e.g. "200.00" × 10 = 2000.
        pnTotalOriginal = CDbl(TxtValor_Vale.Text) * Val(TxtNo_Vales.Text)

        ' Shows the amounts as if this voucher were not yet charged. With available 5,000 and
        ' total in vouchers 12,000, the screen shows 7,000 and 10,000 for an original total of
        ' 2,000.
        TxtMontoDisponible.Text = Format(CDbl(TxtMontoDisponible.Text) + pnTotalOriginal, "#,##0.#0")
        TxtTotalenVales.Text = Format(CDbl(TxtTotalenVales.Text) - pnTotalOriginal, "#,##0.#0")

        pnId_Factura = CmbNoFactura.SelectedValue
        ' Stores the adjusted available amount for the original invoice in aFacturas;
        ' ReestablecerValoresPredeterminados clears that array.
        ActualizaaFacturas(pnId_FacturaOriginal, aFacturas, TxtMontoDisponible.Text)

        CmbNoFactura.Focus()
    End Sub

    Private Sub CmbNoFactura_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbNoFactura.GotFocus
        ' pnId_Factura holds the invoice id that was selected when the combo received focus.
        pnId_Factura = CmbNoFactura.SelectedValue
    End Sub

    ''' <summary>
    ''' Updates use, receiver and mileage on every row with this folio, so all subfolios of the
    ''' receipt get the same values.
    ''' </summary>
    Private Sub ActualizarFoliosRelacionados(ByVal lnFolioRecibo As Integer, ByVal lsUso As String, ByVal lsRecibio As String, ByVal lsObservaciones As String, ByVal lnKmAnterior As Double, ByVal lnKmActual As Double)

        Dim cmd As OleDbCommand
        Conexion.Open()
        cmd = Conexion.CreateCommand

        Try
            ' The two "?" placeholders are filled in the order the parameters are added below, so
            ' @Uso must be added before @Recibio.
            cmd.CommandText = "Update Tbl_ValesGasolina Set Uso=?, " _
                                                         & "Recibio=?, " _
                                                         & "KmAnterior=" & lnKmAnterior & "," _
                                                         & "KmActual=" & lnKmActual & " Where FolioRecibo=" & lnFolioRecibo & ""
            cmd.Parameters.AddWithValue("@Uso", If(lsUso, ""))
            cmd.Parameters.AddWithValue("@Recibio", If(lsRecibio, ""))
            cmd.ExecuteNonQuery()
        Catch ex As OleDbException
            ' OleDb errors are shown to the user and not rethrown; the Finally block closes the
            ' connection either way.
            MessageBox.Show(ex.ToString)
        Finally
            Conexion.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Adds the given total back to one invoice's MontoDisponible, e.g. 2000 raises an available
    ''' 3,000 to 5,000.
    ''' </summary>
    Private Sub ActualizarFactura(ByVal lnId_FacturaOriginal As Integer, ByVal pnTotalOriginal As Double)
        'Actualizar Factura
        Dim cmd As OleDbCommand
        Conexion.Open()
        cmd = Conexion.CreateCommand

        Try
            cmd.CommandText = "Update Tbl_FacturaValesGasolina Set MontoDisponible=(MontoDisponible + " & pnTotalOriginal & ") Where Id_Factura=" & lnId_FacturaOriginal & ""
            cmd.ExecuteNonQuery()
        Catch ex As OleDbException
            MessageBox.Show(ex.ToString)
        Finally
            Conexion.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the form to its idle state, mirroring the button changes made in Modificar. It also
    ''' empties the voucher list and the aFacturas entries.
    ''' </summary>
    Private Sub ReestablecerValoresPredeterminados()
        pnOperacion = 0
        Agregar.Enabled = True
        Modificar.Enabled = True
        Eliminar.Enabled = True
        Buscar.Enabled = True
        Grabar.Enabled = False
        Cancelar.Enabled = False
        Imprimir.Enabled = True
        Actualizar.Enabled = True
        Salir.Enabled = True
        Reportes.Enabled = True
        GrdRecibos.Enabled = True
        LvwVales.Items.Clear()
        TxtNo_Economico.ReadOnly = False

        PnlDatosGrals.Enabled = False
        GpbDatosVales.Enabled = False

        ' Array.Clear resets the elements to their default values; the array keeps its length.
        Array.Clear(aFacturas, 0, aFacturas.LongLength)
    End Sub

    ''' <summary>
    ''' Opens the invoice dialog modally. If the dialog saved an invoice, the combo is reloaded and
    ''' the new invoice becomes the selection, with its available amount shown.
    ''' </summary>
    Private Sub BtnAgregarFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregarFactura.Click
        Dim Formulario As New FrmFacturas()
        Formulario.ShowDialog()
        If Formulario.pbGuardar Then
            ' pbAvanza is False while the combo is refilled and is set back to True before the new
            ' selection is made.
            pbAvanza = False
            Mod_LecturasBD.Selecciona_Combo(CmbNoFactura)
            pbAvanza = True
            ' After the refill, the newly saved invoice is selected by the id from the dialog (as a
            ' number: Mono's combo matches the value by type).
            CmbNoFactura.SelectedValue = CInt(Formulario.TxtId_Factura.Text)
            ' CInt throws if the dialog's id text is not numeric.
            pnId_Factura = Me.CmbNoFactura.SelectedValue
            TxtMontoDisponible.Text = ObtieneDisponible(CmbNoFactura.SelectedValue)
        End If
        Formulario.Close()
        CmbNoFactura.Focus()
    End Sub

    ''' <summary>
    ''' Prints report 1 in mode 1, for one economic number and a date period. A cancelled dialog or
    ''' an empty number prints nothing.
    ''' </summary>
    Private Sub ReporteValesGasNoEconomico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteValesGasNoEconomico.Click
        Dim lcNo_Economico As String
        Dim lcFiltro_porFechas As String
        Dim Formulario As New FrmMiParametroEconPeriodo()
        Dim ldtFec_Inicial As New DateTimePicker()
        Dim ldtFec_Final As New DateTimePicker()

        With Formulario
            .Text = "Imprimir por no. económico y periodo"
            .DtpFec_Inicial.Value = Date.Today
            .DtpFec_Final.Value = Date.Today
            .ShowDialog()

            lcNo_Economico = .TxtMiParametro.Text

            If .pbAceptar = False OrElse lcNo_Economico = "" Then
                .Close()
            Else
                ' The dates are copied into standalone pickers before the dialog closes, because
                ' Periodo takes pickers to build the date filter.
                ldtFec_Inicial.Value = .DtpFec_Inicial.Value
                ldtFec_Final.Value = .DtpFec_Final.Value
                .Close()
                lcFiltro_porFechas = Mod_ValesGasolina.Periodo(ldtFec_Inicial, ldtFec_Final)
                Mod_ValesGasolina.ImprimirReportes(1, lcNo_Economico, 1, ldtFec_Inicial.Value, ldtFec_Final.Value, lcFiltro_porFechas)
            End If
        End With
    End Sub

    Private Sub ReporteValesGasGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteValesGasGeneral.Click
        ' Report 1 in mode 0, with no economic number, area or dates.
        Mod_ValesGasolina.ImprimirReportes(1, "", 0, "", "", "")
    End Sub

    ''' <summary>
    ''' Report 1 in mode 2, for the area chosen in the dialog's combo and a date period.
    ''' </summary>
    Private Sub ReporteValesGasUbicacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteValesGasUbicacion.Click
        Dim lcId_Area As String
        Dim lcFiltro_porFechas As String
        Dim Formulario As New FrmMiParametroUbica()
        Dim ldtFec_Inicial As New DateTimePicker()
        Dim ldtFec_Final As New DateTimePicker()

        With Formulario
            .Text = "Imprimir por ubicación"
            Mod_LecturasBD.Selecciona_Combo(.CmbId_Area)
            .DtpFec_Inicial.Value = Date.Today
            .DtpFec_Final.Value = Date.Today
            .ShowDialog()

            If .pbAceptar = False Then
                .Close()
            Else
                lcId_Area = .CmbId_Area.SelectedValue
                ldtFec_Inicial.Value = .DtpFec_Inicial.Value
                ldtFec_Final.Value = .DtpFec_Final.Value
                .Close()
                lcFiltro_porFechas = Mod_ValesGasolina.Periodo(ldtFec_Inicial, ldtFec_Final)
                Mod_ValesGasolina.ImprimirReportes(1, lcId_Area, 2, ldtFec_Inicial.Value, ldtFec_Final.Value, lcFiltro_porFechas)
            End If
        End With
    End Sub

    Private Sub ReporteValesGasNoFolio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteValesGasNoFolio.Click
        ' Report 2 takes no parameters.
        Mod_ValesGasolina.ImprimirReportes(2, "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Prints report 3 (weekly allotment) for one invoice. When no invoice is chosen, SelectedValue
    ''' is Nothing and converts to 0.
    ''' </summary>
    Private Sub ReporteValesGasDotacionSem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteValesGasDotacionSem.Click
        Dim lnId_Factura As Integer
        Dim Formulario As New FrmMiParametroComboBox()

        With Formulario
            .Text = "Imprimir dotación semanal"
            .LblMiParametro.Text = "No. Factura"
            ' The combo is renamed before Selecciona_Combo receives it. SelectedIndex = -1 then
            ' leaves no invoice preselected.
            .CmbMiParametro.Name = "CmbNoFactura"
            Mod_LecturasBD.Selecciona_Combo(.CmbMiParametro)
            .CmbMiParametro.SelectedIndex = -1
            .ShowDialog()

            If .pbAceptar = False Then
                .Close()
            Else
                lnId_Factura = .CmbMiParametro.SelectedValue
                .Close()
                Mod_ValesGasolina.ImprimirReportes(3, lnId_Factura, "", "", "", "")
            End If
        End With
    End Sub

    Private Sub ReporteValesGasDotacionMen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteValesGasDotacionMen.Click
        Dim lcFiltro_porFechas As String
        Dim Formulario As New FrmMiParametroPeriodo()
        Dim ldtFec_Inicial As New DateTimePicker()
        Dim ldtFec_Final As New DateTimePicker()

        With Formulario
            .Text = "Imprimir dotación mensual"
            .DtpFec_Inicial.Value = Date.Today
            .DtpFec_Final.Value = Date.Today
            .ShowDialog()

            If .pbAceptar = False Then
                .Close()
            Else
                ldtFec_Inicial.Value = .DtpFec_Inicial.Value
                ldtFec_Final.Value = .DtpFec_Final.Value
                .Close()
                lcFiltro_porFechas = Mod_ValesGasolina.Periodo(ldtFec_Inicial, ldtFec_Final)
                ' Report 4 takes its arguments in a different order: initial date, final date and
                ' the period filter come first.
                Mod_ValesGasolina.ImprimirReportes(4, ldtFec_Inicial.Value, ldtFec_Final.Value, lcFiltro_porFechas, "", "")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Prints vouchers (report 0) for the text entered in the dialog and its date; cancelling
    ''' closes the dialog without printing.
    ''' </summary>
    Private Sub ReporteValesGasolina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteValesGasolina.Click
        Dim ldtFec_Entrega As Date
        Dim lcFec_Entrega As String
        Dim Formulario As New FrmMiParametroFecEntrega()
        Dim ldtFec_Imprime As Date

        With Formulario
            .Text = "Imprimir vale"
            .DtpFec_Parametro.Value = Date.Today
            .ShowDialog()

            If .pbAceptar Then
                lcFec_Entrega = .TxtMiParametro.Text
            Else
                .Close()
                Exit Sub
            End If

            ldtFec_Imprime = .DtpFec_Parametro.Value
            ' IIf evaluates both branches. For days 1–12 the date goes through "MM/dd/yyyy" text
            ' before being converted back to Date, e.g. 5 March becomes "03/05/…". From day 13 on,
            ' the picker value is passed unchanged.
            ldtFec_Entrega = IIf((ldtFec_Imprime.Day > 12), .DtpFec_Parametro.Value, Format(.DtpFec_Parametro.Value, "MM/dd/yyyy"))
            .Close()
            Mod_ValesGasolina.ImprimirReportes(0, lcFec_Entrega, ldtFec_Entrega, "", "", "")
        End With
    End Sub

    Private Sub ReporteListadoFacturas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteListadoFacturas.Click
        Mod_ValesGasolina.ImprimirReportes(6, "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Report 5 in mode 0 prints the log for one invoice chosen in the combo.
    ''' </summary>
    Private Sub BitacoraFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BitacoraFactura.Click
        Dim Formulario As New FrmMiParametroComboBox()

        With Formulario
            .Text = "Imprimir bitacora por factura"
            .LblMiParametro.Text = "No. Factura"
            .CmbMiParametro.Name = "CmbNoFactura"
            Mod_LecturasBD.Selecciona_Combo(.CmbMiParametro)
            .CmbMiParametro.SelectedIndex = -1
            .ShowDialog()

            If .pbAceptar = False Then
                .Close()
                Exit Sub
            End If
            Dim lnId_Factura As Integer = .CmbMiParametro.SelectedValue
            .Close()
            Mod_ValesGasolina.ImprimirReportes(5, lnId_Factura, 0, "", "", "")
        End With
    End Sub

    Private Sub BitacoraFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BitacoraFecha.Click
        Dim lcFiltro_porFechas As String
        Dim Formulario As New FrmMiParametroPeriodo()
        Dim ldtFec_Inicial As New DateTimePicker()
        Dim ldtFec_Final As New DateTimePicker()

        With Formulario
            .Text = "Imprimir bitacora por fecha de entrega"
            .DtpFec_Inicial.Value = Date.Today
            .DtpFec_Final.Value = Date.Today
            .ShowDialog()

            If .pbAceptar = False Then
                .Close()
                Exit Sub
            End If
            ldtFec_Inicial.Value = .DtpFec_Inicial.Value
            ldtFec_Final.Value = .DtpFec_Final.Value
            .Close()
            lcFiltro_porFechas = Mod_ValesGasolina.Periodo(ldtFec_Inicial, ldtFec_Final)
            ' Report 5 in mode 1 prints the log by delivery date: initial date, mode, final date,
            ' then the period filter.
            Mod_ValesGasolina.ImprimirReportes(5, ldtFec_Inicial.Value, 1, ldtFec_Final.Value, lcFiltro_porFechas, "")
        End With
    End Sub

    ''' <summary>
    ''' Same as the menu's print-voucher option, except the dialog text is read before pbAceptar is
    ''' checked. A cancel clears the text, and an accepted but empty text also prints nothing.
    ''' </summary>
    Private Sub Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Imprimir.Click
        Dim ldtFec_Entrega As Date
        Dim lcFec_Entrega As String
        Dim Formulario As New FrmMiParametroFecEntrega()
        Dim ldtFec_Imprime As Date

        With Formulario
            .Text = "Imprimir vale"
            .DtpFec_Parametro.Value = Date.Today
            .ShowDialog()

            lcFec_Entrega = .TxtMiParametro.Text

            If .pbAceptar = False Then
                lcFec_Entrega = ""
            End If

            ldtFec_Imprime = .DtpFec_Parametro.Value
            ldtFec_Entrega = IIf((ldtFec_Imprime.Day > 12), .DtpFec_Parametro.Value, Format(.DtpFec_Parametro.Value, "MM/dd/yyyy"))
            .Close()
            If lcFec_Entrega = "" Then Exit Sub

            Mod_ValesGasolina.ImprimirReportes(0, lcFec_Entrega, ldtFec_Entrega, "", "", "")
        End With
    End Sub

    Private Sub TxtNo_Economico_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNo_Economico.TextChanged
    End Sub

    Private Sub DtpFec_Entrega_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtpFec_Entrega.ValueChanged
    End Sub

    Private Sub DtpFec_Entrega_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DtpFec_Entrega.Validating
        ' Leaving the delivery date recomputes the previous mileage from BuscarVales for the
        ' current economic number, overwriting whatever was in TxtKmAnterior.
        TxtKmAnterior.Text = BuscarVales(TxtNo_Economico.Text)
    End Sub

End Class
