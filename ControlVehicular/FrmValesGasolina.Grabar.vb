' Records gasoline voucher ranges against invoices and saves them as numbered receipts. Each range
' is added to the LvwVales list, with its invoice id in column 5, only if its cost fits the
' invoice's available amount; that amount is tracked in the form and mirrored into the aFacturas
' array. Saving starts in Grabar_Click. A new receipt takes the next number from the control table
' and inserts one row per list item. An edit updates the selected grid record and inserts the rest
' after the receipt's highest subfolio. Each row also subtracts its cost from the invoice and
' writes a log entry.
Imports System.Data.OleDb
Partial Public Class FrmValesGasolina
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one folio range to the list only after several checks pass: an invoice is chosen, both
    ''' folios and a value are given, the cost fits the available amount, and both ValidarFolios
    ''' checks return True.
    ''' </summary>
    Private Sub BtnAgregarVales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregarVales.Click
        Dim lnCosto As Double
        If CmbNoFactura.Text = "" Then
            MessageBox.Show("¡ El No. de Factura es INVALIDO !", "Mensaje", 0, MessageBoxIcon.Exclamation)
            CmbNoFactura.Focus()
            Exit Sub
        End If

        If TxtFolio_Inicial.Text = "" Or TxtFolio_Final.Text = "" Or TxtValor_Vale.Text = 0 Then Exit Sub
        ' Cost is unit value times voucher count; Val gives 0 for non-numeric count text. Example:
        ' value 250 and 4 vouchers give 1000.
        lnCosto = CDbl(TxtValor_Vale.Text) * Val(TxtNo_Vales.Text)
        ' The text is converted to a number for the comparison. With the 1000 example and 800
        ' available, the range is rejected.
        If lnCosto > TxtMontoDisponible.Text Then
            MessageBox.Show("El monto Total de todos los Vales es mayor que lo disponible en la Factura", "Mensaje", 0, MessageBoxIcon.Exclamation)
            TxtValor_Vale.Focus()
            Exit Sub
        End If
        ' The first check is given the active invoice id and the second is not; a False from
        ' either leaves the list unchanged.
        If ValidarFolios(pnId_Factura, TxtFolio_Inicial.Text, TxtFolio_Final.Text) Then
            If Not ValidarFolios(TxtFolio_Inicial.Text, TxtFolio_Final.Text) Then Exit Sub
            LvwVales.View = View.Details
            ' Sub-items are added through index pnContador, so it must equal the index of the item
            ' just added; BtnEliminarVale_Click decrements it to keep that true.
            LvwVales.Items.Add(TxtFolio_Inicial.Text)
            LvwVales.Items(pnContador).SubItems.Add(TxtFolio_Final.Text)
            LvwVales.Items(pnContador).SubItems.Add(TxtNo_Vales.Text)
            LvwVales.Items(pnContador).SubItems.Add(TxtValor_Vale.Text)
            LvwVales.Items(pnContador).SubItems.Add(Format(lnCosto, "#,##0.#0"))
            LvwVales.Items(pnContador).SubItems.Add(pnId_Factura)
            pnContador += 1
            ' The list total rises and the invoice's available amount falls by the same cost. The
            ' new amount is then stored under the invoice id in aFacturas.
            TxtTotalenVales.Text = Format(TxtTotalenVales.Text + lnCosto, "#,##0.#0")
            TxtMontoDisponible.Text = Format(TxtMontoDisponible.Text - lnCosto, "#,##0.#0")
            ActualizaaFacturas(pnId_Factura, aFacturas, TxtMontoDisponible.Text)
            If pnOperacion = 1 Then TxtUso.Focus()
            ' Clears the range fields so the next range can be typed.
            TxtFolio_Inicial.Text = ""
            TxtFolio_Final.Text = ""
            TxtNo_Vales.Text = 0
            TxtValor_Vale.Text = Format(0, "#,##0.#0")
            TxtFolio_Inicial.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Discards the unsaved entry, resets the form and returns focus to the receipts grid.
    ''' </summary>
    Private Sub Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancelar.Click
        ReestablecerValoresPredeterminados()
        LimpiarControles()
        GrdRecibos.Focus()
        InicializaControles()
    End Sub

    ''' <summary>
    ''' The voucher count is inclusive of both ends: folios 101 to 110 give 110 - 101 + 1 = 10. It
    ''' is recomputed only when both folio fields have text.
    ''' </summary>
    Private Sub TxtFolio_Inicial_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtFolio_Inicial.Validating
        If TxtFolio_Inicial.Text <> "" And TxtFolio_Final.Text <> "" Then
            TxtNo_Vales.Text = Val(TxtFolio_Final.Text) - Val(TxtFolio_Inicial.Text) + 1
        End If
        If TxtFolio_Inicial.Text <> "" Then TxtFolio_Final.Focus()

    End Sub

    ''' <summary>
    ''' Deletes the selected range after a confirmation that defaults to No. The range's cost is
    ''' given back to the active invoice.
    ''' </summary>
    Private Sub BtnEliminarVale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEliminarVale.Click
        Dim i, f, lnLimiteSuperiorF, lnNumeroRegistro As Short, lnM As Double, lnJ As Short
        If LvwVales.Items.Count > 0 Then
            If MessageBox.Show("¿ Eliminar el elemento ?", "Mensaje", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
            MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            Try
                ' SelectedIndices(0) throws when nothing is selected, and that case is turned into
                ' a prompt.
                lnNumeroRegistro = LvwVales.SelectedIndices(0)
            Catch ex As ArgumentOutOfRangeException
                MessageBox.Show("¡ Seleccione un elemento !", "Mensaje", 0, MessageBoxIcon.Information)
                Exit Sub
            End Try
            ' Only ranges of the active invoice may be removed, because the returned amount is
            ' added to that invoice's available figure.
            If pnId_Factura <> LvwVales.Items(lnNumeroRegistro).SubItems(5).Text Then
                MessageBox.Show("¡ El Id de factura del vale a eliminar No" & _
                Chr(13) & _
                "   corresponde al de la factura activa !", "Mensaje", 0, MessageBoxIcon.Error)
                Exit Sub
            End If
            lnM = Convert.ToDouble(LvwVales.Items(lnNumeroRegistro).SubItems(4).Text)
            ' Rows after the selection are shifted up by copying their texts, and then the last
            ' item is dropped. Example: with 4 rows and row 1 selected, f=2 and the limit is 3.
            ' Row 2 is copied into row 1, row 3 into row 2, and row 3 is removed.
            f = LvwVales.SelectedIndices(0) + 1
            lnLimiteSuperiorF = LvwVales.Items.Count - 1
            For i = f To lnLimiteSuperiorF
                For lnJ = 0 To 5
                    LvwVales.Items(i - 1).SubItems(lnJ).Text = LvwVales.Items(i).SubItems(lnJ).Text
                Next lnJ
            Next i
            LvwVales.Items(lnLimiteSuperiorF).Remove()
            ' Keeps pnContador equal to the item count so the next add indexes the new item.
            pnContador -= 1
            TxtTotalenVales.Text = Format(TxtTotalenVales.Text - lnM, "#,##0.#0")
            TxtMontoDisponible.Text = Format(TxtMontoDisponible.Text + lnM, "#,##0.#0")
            ActualizaaFacturas(pnId_Factura, aFacturas, TxtMontoDisponible.Text)
        End If
    End Sub

    ''' <summary>
    ''' Treats miArray as rows of invoice id (column 0) and available amount (column 1). The scan
    ''' overwrites the amount when the id matches and stops at the first row with an empty id,
    ''' keeping that row's index. If no match came before it, the id and amount are written into
    ''' that empty row.
    ''' </summary>
    Private Sub ActualizaaFacturas(ByVal elIdfactura As String, ByVal miArray As Array, ByVal lsMontoDisponible As String)
        Dim i As Short, posicion As Short, bIngreso As Boolean

        For i = miArray.GetLowerBound(0) To miArray.GetUpperBound(0)
            If elIdfactura = miArray.GetValue(i, 0) Then
                bIngreso = True
                miArray.SetValue(lsMontoDisponible, i, 1) 'Actualiza monto disponible
            End If
            If miArray(i, 0) = "" Then
                posicion = i
                Exit For
            End If
        Next
        If bIngreso = False Then
            miArray.SetValue(pnId_Factura.ToString, posicion, 0)
            miArray.SetValue(lsMontoDisponible, posicion, 1)
        End If
    End Sub


    ''' <summary>
    ''' Validates the form, then saves through AltasVales when pnOperacion is 1 and through
    ''' ModificarVales otherwise. Both return the receipt and subfolio by reference so the saved row
    ''' can be selected in the refreshed grid.
    ''' </summary>
    Private Sub Grabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grabar.Click
        Dim lnFolioRecibo As Integer, lnSubfolio As Short, i As Short
        If Not ValidarControles() Then Exit Sub
        If pnOperacion = 1 Then AltasVales(lnFolioRecibo, lnSubfolio) Else ModificarVales(lnFolioRecibo, lnSubfolio)
        ' Receipt 0 means nothing was saved, so the vouchers stay on the form to be saved again.
        If lnFolioRecibo = 0 Then Exit Sub
        ReestablecerValoresPredeterminados()
        ActualizaGrdRecibos(TxtNo_Economico.Text)
        GrdRecibos.Focus()
        ' i starts at 0. The loop scans grid rows until folio (column 0) and subfolio (column 12)
        ' match the saved receipt, then selects that row; a receipt that failed to save is not
        ' there, and the scan stops at the last row.
        While i > -1 AndAlso i < Me.BindingContext(GrdRecibos.DataSource, GrdRecibos.DataMember).Count
            If GrdRecibos.Item(i, 0) = lnFolioRecibo And GrdRecibos.Item(i, 12) = lnSubfolio Then
                GrdRecibos.CurrentRowIndex = i
                i = -1
            Else
                i += 1
            End If
        End While
        InicializaControles()
        ' The total is recomputed from stored data for the vehicle number rather than kept from
        ' the list.
        TxtTotalenVales.Text = ObtieneTotalenVales(TxtNo_Economico.Text)
    End Sub

    ''' <summary>
    ''' Saves the list as a new receipt, using each list row's position as its subfolio: 3 rows
    ''' become subfolios 0, 1 and 2. lnSubfolio is left at the last one, 2, for selection.
    ''' </summary>
    Private Sub AltasVales(ByRef lnFolioRecibo As Integer, ByRef lnSubfolio As Short)
        Dim lnCantidad As Short, lsSqlvales As String
        Dim lnIdFactura As Integer, lnFolioInicial As Integer, lnFolioFinal As Integer, lnNoVales As Short
        Dim lnValorVale As Double, lnCosto As Double

        ' A receipt number of 0 means the counter could not be advanced, so nothing is inserted.
        lnFolioRecibo = ObtieneFolioRecibo()
        If lnFolioRecibo = 0 Then Exit Sub

        Dim lnKmAnterior, lnKmActual As Double, lsSqlUpdate As String
        lnKmAnterior = TxtKmAnterior.Text
        lnKmActual = TxtKmActual.Text

        For lnCantidad = 0 To LvwVales.Items.Count - 1
            lnSubfolio = lnCantidad
            lnIdFactura = LvwVales.Items(lnCantidad).SubItems(5).Text
            lnFolioInicial = LvwVales.Items(lnCantidad).SubItems(0).Text
            lnFolioFinal = LvwVales.Items(lnCantidad).SubItems(1).Text
            lnNoVales = LvwVales.Items(lnCantidad).SubItems(2).Text
            lnValorVale = LvwVales.Items(lnCantidad).SubItems(3).Text
            lnCosto = LvwVales.Items(lnCantidad).SubItems(4).Text

            ' The insert lists values by position, so their order must match the table's columns.
            ' Single quotes in text are doubled so they stay inside the SQL string literals. The
            ' date is written as a #MM/dd/yyyy# literal.
            lsSqlvales = "Insert Into Tbl_ValesGasolina Values(" & _
            lnFolioRecibo & "," & lnSubfolio & "," & lnIdFactura & ",'" & _
            Replace(TxtNo_Economico.Text, "'", "''") & "'," & _
            "# " & Format(DtpFec_Entrega.Value, "MM/dd/yyyy") & " #," & _
            lnFolioInicial & "," & lnFolioFinal & "," & lnNoVales & "," & _
            lnValorVale & ",'" & Replace(TxtUso.Text, "'", "''") & "','" & Replace(TxtRecibio.Text, "'", "''") & "','" & _
            Replace(TxtObservaciones.Text, "'", "''") & "'," & lnKmAnterior & "," & lnKmActual & ")"


            ' Each row subtracts its own cost from its own invoice, so ranges from different
            ' invoices in one receipt charge the right invoice.
            lsSqlUpdate = "Update Tbl_FacturaValesGasolina Set MontoDisponible=(MontoDisponible - " & _
            lnCosto & ") Where Id_Factura=" & lnIdFactura & ""

            Dim lsMensajeBitacora As String
            Dim lsSqlDetalle As String
            lsMensajeBitacora = "Alta a Vale de Gasolina: No. Económico: " & _
                                TxtNo_Economico.Text & "  Folio: " & lnFolioRecibo & _
                                "  Subfolio: " & lnSubfolio
            ' The log row stores login, session, the current time of day and the message.
            lsSqlDetalle = "Insert Into Tbl_DetalleBitacora Values('" & _
                            Mod_VariablesPublicas.Login & "'," & _
                            Mod_VariablesPublicas.Sesion & ",# " & _
                            Format(Date.Now, "HH:mm:ss") & " #,'" & _
                            Replace(lsMensajeBitacora, "'", "''") & "')"

            ' On failure the remaining rows are skipped, and no success message or print follows.
            ' When the first row fails nothing is saved, and receipt 0 tells Grabar_Click so.
            If Not Graba_ValesGasolina(lsSqlvales, lsSqlUpdate, lsSqlDetalle) Then
                If lnCantidad = 0 Then lnFolioRecibo = 0
                Exit Sub
            End If
        Next lnCantidad

        MessageBox.Show("¡ Los vales se guardaron correctamente !", "Mensaje", 0, MessageBoxIcon.Information)
        ' Prints only after every row was written.
        ImprimirReportes(0, lnFolioRecibo, "", "", "", "")

    End Sub
    ''' <summary>
    ''' Edits a receipt. The first list row overwrites the record selected in the grid, identified
    ''' by its subfolio in column 12. Later rows are inserted after the highest subfolio already
    ''' stored.
    ''' </summary>
    Private Sub ModificarVales(ByRef lnFolioRecibo As Integer, ByRef lnSubfolio As Short)
        ' Called with the original invoice id and total before any row is written.
        ActualizarFactura(pnId_FacturaOriginal, pnTotalOriginal)
        lnFolioRecibo = TxtFolioRecibo.Text
        ' Example: stored subfolios 0 to 2 give lnSubfolio 2. Editing subfolio 1 with 3 list rows
        ' updates subfolio 1 and inserts subfolios 3 and 4.
        lnSubfolio = ObtieneSubfolio(lnFolioRecibo)
        Dim lsSql As String, lnCantidad As Short, lsSqlvales As String
        Dim lnIdFactura As Integer, lnFolioInicial As Integer, lnFolioFinal As Integer, lnNoVales As Short
        Dim lnValorVale As Double, lnCosto As Double, lnTotalCostodeVales As Double, lsSqlUpdate As String
        Dim lnTamanoLvw As Short

        Dim lnKmAnterior, lnKmActual As Double
        lnKmAnterior = TxtKmAnterior.Text
        lnKmActual = TxtKmActual.Text
        Dim lnNumeroRegistro As Integer, lnNumeroVale As Short, lnSubfolioVale As Short

        lnTamanoLvw = LvwVales.Items.Count - 1

        For lnCantidad = 0 To lnTamanoLvw

            lnIdFactura = LvwVales.Items(lnCantidad).SubItems(5).Text
            lnFolioInicial = LvwVales.Items(lnCantidad).SubItems(0).Text
            lnFolioFinal = LvwVales.Items(lnCantidad).SubItems(1).Text
            lnNoVales = LvwVales.Items(lnCantidad).SubItems(2).Text
            lnValorVale = LvwVales.Items(lnCantidad).SubItems(3).Text
            lnCosto = LvwVales.Items(lnCantidad).SubItems(4).Text
            lnTotalCostodeVales += lnCosto

            If lnCantidad = 0 Then
                lnNumeroRegistro = GrdRecibos.CurrentRowIndex
                lnNumeroVale = GrdRecibos.Item(lnNumeroRegistro, 12)
                lnSubfolioVale = lnNumeroVale
                ' The Where clause finds the record by receipt and the grid's subfolio; the Set
                ' clause writes the same subfolio back.
                lsSqlvales = "Update Tbl_ValesGasolina Set FolioRecibo=" & lnFolioRecibo & ",Subfolio=" & lnNumeroVale & _
                ",Id_Factura=" & lnIdFactura & ",No_Economico='" & Replace(TxtNo_Economico.Text, "'", "''") & _
                "',Fec_Entrega=# " & Format(DtpFec_Entrega.Value, "MM/dd/yyyy") & _
                " #,Folio_Inicial=" & lnFolioInicial & ",Folio_Final=" & lnFolioFinal & _
                ",No_Vales=" & lnNoVales & ",Valor_Vale=" & lnValorVale & _
                ",Uso='" & Replace(TxtUso.Text, "'", "''") & _
                "',Recibio='" & Replace(TxtRecibio.Text, "'", "''") & "',Observaciones='" & Replace(TxtObservaciones.Text, "'", "''") & _
                "',KmAnterior=" & lnKmAnterior & ",KmActual=" & lnKmActual & _
                " Where FolioRecibo=" & lnFolioRecibo & " And Subfolio=" & lnNumeroVale & ""

            Else
                lnSubfolio += 1
                lnSubfolioVale = lnSubfolio
                lsSqlvales = "Insert Into Tbl_ValesGasolina Values(" & _
                lnFolioRecibo & "," & lnSubfolio & "," & lnIdFactura & ",'" & _
                Replace(TxtNo_Economico.Text, "'", "''") & "'," & _
                "# " & Format(DtpFec_Entrega.Value, "MM/dd/yyyy") & " #," & _
                lnFolioInicial & "," & lnFolioFinal & "," & lnNoVales & "," & _
                lnValorVale & ",'" & Replace(TxtUso.Text, "'", "''") & "','" & Replace(TxtRecibio.Text, "'", "''") & "','" & _
                Replace(TxtObservaciones.Text, "'", "''") & "'," & lnKmAnterior & "," & lnKmActual & ")"
            End If

            lsSqlUpdate = "Update Tbl_FacturaValesGasolina Set MontoDisponible=(MontoDisponible - " & _
            lnCosto & ") Where Id_Factura=" & lnIdFactura & ""

            Dim lsMensajeBitacora As String
            Dim lsSqlDetalle As String
            ' The log message says "Cambios" for the updated first row and "Alta" for each
            ' inserted row.
            lsMensajeBitacora = IIf(lnCantidad = 0, "Cambios", "Alta") & _
                                " a Vale de Gasolina: No. Económico: " & TxtNo_Economico.Text & _
                                "  Folio: " & lnFolioRecibo & "  Subfolio: " & lnSubfolioVale
            lsSqlDetalle = "Insert Into Tbl_DetalleBitacora Values('" & _
                            Mod_VariablesPublicas.Login & "'," & _
                            Mod_VariablesPublicas.Sesion & ",# " & _
                            Format(Date.Now, "HH:mm:ss") & " #,'" & _
                            Replace(lsMensajeBitacora, "'", "''") & "')"

            ' On failure this exits without setting lnFolioRecibo to 0, so Grabar_Click still
            ' refreshes the grid.
            If Not Graba_ValesGasolina(lsSqlvales, lsSqlUpdate, lsSqlDetalle) Then Exit Sub
        Next lnCantidad

        ' After a completed loop the counter equals the row count, so this runs when at least one
        ' row was processed. It passes the shared usage, recipient, notes and mileage for the
        ' receipt.
        If lnCantidad > 0 Then ActualizarFoliosRelacionados(lnFolioRecibo, TxtUso.Text, TxtRecibio.Text, _
        TxtObservaciones.Text, lnKmAnterior, lnKmActual)

        ' Returns the subfolio of the last row written so Grabar_Click selects it.
        lnSubfolio = lnSubfolioVale

        MessageBox.Show("¡ Los vales se guardaron correctamente !", "Mensaje", 0, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' The checks run in order; only the first failure is shown and focused.
    ''' </summary>
    Private Function ValidarControles()
        Dim lbValidar As Boolean = True
        If LvwVales.Items.Count = 0 Then
            MessageBox.Show("¡ No existen vales para registrar !", "Mensaje", 0, MessageBoxIcon.Exclamation)
            TxtFolio_Inicial.Focus()
            lbValidar = False
        ElseIf TxtUso.Text = "" Then
            MessageBox.Show("¡ Escriba el uso del vale !", "Mensaje", 0, MessageBoxIcon.Exclamation)
            TxtUso.Focus()
            lbValidar = False
        ElseIf TxtRecibio.Text = "" Then
            MessageBox.Show("¡ Escriba el nombre de quien recibe el vale !", "Mensaje", 0, MessageBoxIcon.Exclamation)
            TxtRecibio.Focus()
            lbValidar = False

        End If

        Return lbValidar
    End Function

    ''' <summary>
    ''' Reads the counter table and returns the stored number plus one, writing it back. Example: a
    ''' stored 57 returns 58. An empty table starts the counter at 1 with an insert. A failed write
    ''' returns 0.
    ''' </summary>
    Private Function ObtieneFolioRecibo()
        Dim lnFolioRecibo As Integer
        Dim lsSql As String
        Dim lsReaderl As OleDbDataReader
        Dim lsComandol As OleDbCommand

        Conexion.Open()
        lsComandol = New OleDbCommand("Select * From Tbl_ControlFolioRecibo", _
        Conexion)
        lsReaderl = lsComandol.ExecuteReader
        If lsReaderl.HasRows Then
            lsReaderl.Read()
            lnFolioRecibo = lsReaderl.Item("FolioRecibo") + 1
            ' The update has no Where clause, so it sets every row; the table is read as holding a
            ' single counter row.
            lsSql = "Update Tbl_ControlFolioRecibo Set FolioRecibo=" & _
            lnFolioRecibo & ""
        Else
            lnFolioRecibo = 1
            lsSql = "Insert Into Tbl_ControlFolioRecibo Values(" & lnFolioRecibo & ")"
        End If
        lsReaderl.Close()

        Dim Comando As OleDbCommand = Conexion.CreateCommand()
        Try
            Comando.CommandText = lsSql
            Comando.ExecuteNonQuery()
            Return lnFolioRecibo
        Catch ex As OleDbException
            MessageBox.Show(ex.ToString)
            Return 0
        Finally
            ' The connection opened above is closed here whether the write succeeded or failed.
            Conexion.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns the receipt's highest subfolio by reading the first row of a descending sort. A
    ''' receipt with no rows gives 0.
    ''' </summary>
    Private Function ObtieneSubfolio(ByVal lnFolioRecibo As Integer)
        Dim lsSql As String, lnSubfolio As Short
        Conexion.Open()
        Dim lsComandoSubfolio As New OleDbCommand("Select * From Tbl_ValesGasolina Where FolioRecibo=" &
        lnFolioRecibo & " Order by Subfolio Desc", Conexion)
        Dim lsReaderSubfolio As OleDbDataReader = lsComandoSubfolio.ExecuteReader
        If lsReaderSubfolio.HasRows Then
            lsReaderSubfolio.Read()
            lnSubfolio = lsReaderSubfolio.Item("Subfolio")
        End If
        lsReaderSubfolio.Close()
        Conexion.Close()
        Return lnSubfolio

    End Function

    Private Sub Buscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buscar.Click
        FiltrarFolios()
    End Sub

    ''' <summary>
    ''' Asks for a vehicle number in a modal dialog, read after the dialog returns, then refreshes
    ''' the grid and the total for it.
    ''' </summary>
    Private Sub FiltrarFolios()
        Dim loForma As New FrmMiParametro, lsParametro As String
        With loForma
            ' The icon path is resolved against the process's current directory.
            .Icon = New Icon("..\\Iconos\\Key3.ico")
            .Text = "Buscar vales"
            .LblMiParametro.Text = "No. Económico:"
            .ShowDialog()
            lsParametro = .TxtMiParametro.Text
            .Close()
        End With
        ActualizaGrdRecibos(lsParametro)
        TxtTotalenVales.Text = ObtieneTotalenVales(lsParametro)
    End Sub

End Class
