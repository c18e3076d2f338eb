' Captures gasoline voucher deliveries for a vehicle: a header (vehicle, invoice, available
' amount, custodian) and a voucher range with date, value and mileage, each checked against the
' Access tables through OleDb. Load fills the invoice combo and a grid of all receipts; Agregar
' switches to add mode, and the Validating handlers then lead the user through vehicle, invoice,
' date, folio range and mileage. Every query helper opens and closes the one shared Conexion
' itself, so one helper must not be called while another holds it open. pbAvanza mutes the invoice
' combo's change handler during programmatic changes, and pnOperacion (1 add, 2 modify) together
' with pnId_Factura decides how folio overlap is checked.
Imports System.Data.OleDb

Partial Public Class FrmValesGasolina
    Inherits System.Windows.Forms.Form

#Region " Procedimiento para iniciar la forma "

    ''' <summary>
    ''' Loads the invoice list and the unfiltered receipt grid, locks the capture areas until an add
    ''' starts, and shows the voucher total across every vehicle.
    ''' </summary>
    Private Sub FrmValesGasolina_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Inicializa variable de control
        pbAvanza = False
        'Carga los últimos folios
        Call Selecciona_Combo(CmbNoFactura)
        ' pbAvanza stays False while the combo is filled so CmbNoFactura_SelectedValueChanged
        ' exits early instead of looking up an invoice for each item added.
        pbAvanza = True
        ' An empty vehicle number makes TraesqlStringRecibos return the query with no Where, so
        ' every receipt is listed.
        Call ActualizaGrdRecibos("")

        'Pone los botones
        Grabar.Enabled = False
        Cancelar.Enabled = False

        'Desabilita Datos
        PnlDatosGrals.Enabled = False
        GpbDatosVales.Enabled = False


        'Inicializando los RadioButons
        Call LimpiarControles()


        'Inicialiando la vista del listview
        LvwVales.View = View.Details

        'Seleccionando la opcion de Grid_Recibos
        GrdRecibos.Focus()

        'Inicializa estados de controles
        Call InicializaControles()

        ' An empty vehicle number sums all rows of Tbl_ValesGasolina; the result is already a
        ' formatted string.
        TxtTotalenVales.Text = CStr(ObtieneTotalenVales(""))
    End Sub

#End Region

#Region " Procedimiento para habilitar, inicializar o limpiar controles "
    ''' <summary>
    ''' Turns the four header controls on or off together, so vehicle, receipt folio, invoice and
    ''' available amount always share one state.
    ''' </summary>
    Private Function HabilitarControles(ByVal lbEstado As Boolean)
        'Habilitar controles
        TxtFolioRecibo.Enabled = lbEstado
        TxtNo_Economico.Enabled = lbEstado
        CmbNoFactura.Enabled = lbEstado
        TxtMontoDisponible.Enabled = lbEstado
    End Function

#End Region

#Region " Botones de la Barra de Herramientas "

    ''' <summary>
    ''' pnOperacion = 1 is the value ValidarFolios reads to check the new range against every
    ''' receipt of the chosen invoice.
    ''' </summary>
    Private Sub Agregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Agregar.Click
        '--- Inserta un registo nuevo en la tabla maestra
        'Habilita el botón de Cancelar
        pnOperacion = 1           'Agregar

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
        GrdRecibos.Enabled = False


        'Habilita las capturas fijas
        PnlDatosGrals.Enabled = True                 'El panel de botones de Opcion
        GpbDatosVales.Enabled = True                 'El grupo de botones de Opcion

        'Inicializando los objetos del control
        Call LimpiarControles()
        pnContador = 0
        TxtNo_Economico.Focus()                         'Foco del primer control
    End Sub

    '--- Evento KeyPress en la cajas de texto
    Private Sub TxtNo_Economico_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNo_Economico.KeyPress
        'ASCII 13 = Enter
        'Permite validar el control numérico
        If e.KeyChar = Chr(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        ElseIf e.KeyChar = Chr(27) Then
            Call Cancelar_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Sums No_Vales * Valor_Vale, either over all vehicles (empty argument) or over one vehicle.
    ''' The result comes back as a grouped two-decimal string; for example, 3 vouchers of 250 plus 2
    ''' of 100 give 950 and are returned as "950.00".
    ''' </summary>
    Private Function ObtieneTotalenVales(ByVal lsNo_Economico As String)
        '-- Obtiene el total en vales de un vehículo
        Dim Comando As OleDbCommand
        Dim lnTotal As Double
        Dim Lector As OleDbDataReader
        Dim lsSql As String

        Conexion.Open()
        If lsNo_Economico = "" Then
            lsSql = "Select Sum(No_Vales * Valor_Vale) as Total From Tbl_ValesGasolina"
        Else
            lsSql = "Select Sum(No_Vales * Valor_Vale) as Total From Tbl_ValesGasolina Where No_Economico=?"
        End If

        Comando = New OleDbCommand(lsSql, Conexion)
        If lsNo_Economico <> "" Then
            Comando.Parameters.AddWithValue("@No_Economico", lsNo_Economico)
        End If
        Lector = Comando.ExecuteReader()
        If Lector.HasRows Then
            'Se posiciona en el primer registro
            Lector.Read()
            ' Sum returns Null when no row matches, so the total falls back to 0 rather than
            ' failing on the conversion.
            lnTotal = IIf(IsDBNull(Lector("Total")) = True, 0, Lector("Total"))
        End If
        Lector.Close()
        Conexion.Close()

        Return (Format(lnTotal, "#,##0.#0"))
    End Function

    ''' <summary>
    ''' Does the same sum as the one-argument overload, limited to a single delivery date of one
    ''' vehicle.
    ''' </summary>
    Private Function ObtieneTotalenVales(ByVal lsNo_Economico As String, ByVal ldFec_Entrega As DateTime)
        '--Obtiene el total de vales en una fecha de un vehículo
        Dim Comando As OleDbCommand
        Dim lnTotal As Double
        Dim Lector As OleDbDataReader

        Conexion.Open()
        ' The date is written into the SQL as an Access #...# literal through VB's default
        ' Date-to-String conversion.
        Comando = New OleDbCommand("Select Sum(No_Vales * Valor_Vale) as Total From Tbl_ValesGasolina Where No_Economico=? And Fec_Entrega=# " & ldFec_Entrega & " #", Conexion)
        Comando.Parameters.AddWithValue("@No_Economico", lsNo_Economico & "")
        Lector = Comando.ExecuteReader()
        If Lector.HasRows Then
            'Se posiciona en el primer registro
            Lector.Read()
            lnTotal = IIf(IsDBNull(Lector("Total")) = True, 0, Lector("Total"))
        End If
        Lector.Close()
        Conexion.Close()

        Return (Format(lnTotal, "#,##0.#0"))
    End Function

#End Region

#Region " Función para buscar los vales dados a un vehículo "
    ''' <summary>
    ''' Returns the KmActual of the receipt with the highest FolioRecibo delivered on or before the
    ''' date in DtpFec_Entrega, so it is the last known odometer reading; with no such receipt it
    ''' returns "0". For example, 15230 is returned as "15,230".
    ''' </summary>
    Private Function BuscarVales(ByVal lsNo_Economico As String)
        'Busca los últimos valores en la tabla Tbl_ValesGasolina

        Dim Comando As OleDbCommand
        Dim lnKm As Long
        Dim Lector As OleDbDataReader

        Conexion.Open()
        ' The date is formatted as MM/dd/yyyy because Access reads #...# literals in month/day
        ' order.
        Comando = New OleDbCommand("Select KmActual From Tbl_ValesGasolina Where No_Economico=? And Fec_Entrega <=# " & Format(DtpFec_Entrega.Value, "MM/dd/yyyy") & " # Order By FolioRecibo Desc", Conexion)
        Comando.Parameters.AddWithValue("@No_Economico", lsNo_Economico & "")
        Lector = Comando.ExecuteReader()
        If Lector.HasRows Then
            'Se posiciona en el primer registro
            Lector.Read()
            lnKm = Lector("KmActual")
        End If
        Lector.Close()
        Conexion.Close()

        Return (Format(lnKm, "#,##0"))
    End Function

#End Region

#Region " Actualiza el Grid "
    ''' <summary>
    ''' Rebinds GrdRecibos to a new DataSet built from the receipts query, which is either all
    ''' receipts or those of one vehicle.
    ''' </summary>
    Private Sub ActualizaGrdRecibos(ByVal lsNo_Economico As String)
        'Muestra al cargar la forma o al guardar un reistro actualaizado
        Dim Comando As OleDbCommand
        Dim Adaptador As OleDbDataAdapter
        Dim Dataset As DataSet
        Dim lsCadena As String

        Conexion.Open()
        lsCadena = TraesqlStringRecibos(lsNo_Economico)
        Comando = New OleDbCommand(lsCadena, Conexion)
        Adaptador = New OleDbDataAdapter
        Dataset = New DataSet
        Adaptador.SelectCommand = Comando
        Adaptador.Fill(Dataset, "Tbl_ValesGasolina")
        'Muestra el contenido del dataset en el grid
        pbLlenandoDataSet = True
        ' pbLlenandoDataSet is True for the whole binding, so the events it raises run while the
        ' flag marks a reload rather than a user move.
        GrdRecibos.SetDataBinding(Dataset, "Tbl_ValesGasolina")       'NOTA: Esta instruccion siempre dispara el evento CurrentcellChanged
        ' The grid is read-only: no new row (Mono's DataGrid would try to edit one in an empty grid).
        CType(CType(Me.BindingContext(Dataset, "Tbl_ValesGasolina"), CurrencyManager).List, DataView).AllowNew = False
        ' AllowNew is set after binding because the CurrencyManager and its DataView exist only
        ' once SetDataBinding has run.
        pbLlenandoDataSet = False
        Conexion.Close()
    End Sub

    ''' <summary>
    ''' The inner join adds NoFactura and Compañia from the invoice table, so only receipts whose
    ''' Id_Factura exists there are listed. The order of the selected columns fixes the column order
    ''' of the bound table.
    ''' </summary>
    Private Function TraesqlStringRecibos(ByVal lsNo_Economico As String)
        Dim lsCadena As String

        If lsNo_Economico = "" Then
            lsCadena = "Select FolioRecibo, No_Economico, Fec_Entrega, Folio_Inicial, Folio_Final, No_Vales, Valor_Vale, NoFactura, Compañia, Uso, Recibio, Subfolio, Observaciones, KmAnterior, KmActual, Tbl_ValesGasolina.Id_Factura From Tbl_ValesGasolina Inner Join Tbl_FacturaValesGasolina On Tbl_ValesGasolina.Id_Factura=Tbl_FacturaValesGasolina.Id_Factura Order By No_Economico, Fec_Entrega, Folio_Inicial, Folio_Final"
        Else
            ' Single quotes are doubled for the literal, so a value such as O'A becomes 'O''A'.
            lsCadena = "Select FolioRecibo, No_Economico, Fec_Entrega, Folio_Inicial, Folio_Final, No_Vales, Valor_Vale, NoFactura, Compañia, Uso, Recibio, Subfolio, Observaciones, KmAnterior, KmActual, Tbl_ValesGasolina.Id_Factura From Tbl_ValesGasolina Inner Join Tbl_FacturaValesGasolina On Tbl_ValesGasolina.Id_Factura=Tbl_FacturaValesGasolina.Id_Factura Where No_Economico='" & Replace(lsNo_Economico, "'", "''") & "' Order By No_Economico, Fec_Entrega, Folio_Inicial, Folio_Final"
        End If

        Return (lsCadena)
    End Function

#End Region

#Region " Inicia │ Limpiar Controles "

    ''' <summary>
    ''' Resets the header and voucher fields to blank or formatted zero. pbAvanza is switched off
    ''' around clearing the combo so the change handler does not react to the index -1.
    ''' </summary>
    Private Sub LimpiarControles()
        '-- Limpiando los objetos del control
        'Tomando los controles del registro fijo
        TxtFolioRecibo.Text = ""
        TxtNo_Economico.Text = ""
        pbAvanza = False
        CmbNoFactura.SelectedIndex = -1
        CmbNoFactura.SelectedIndex = -1
        pbAvanza = True
        TxtMontoDisponible.Text = CStr(Format(0, "#,##0.#0"))
        TxtTotalenVales.Text = CStr(Format(0, "#,##0.#0"))
        TxtKmAnterior.Text = CStr(Format(0, "#,##0"))
        TxtKmActual.Text = CStr(Format(0, "#,##0"))
        TxtUso.Text = ""
        TxtRecibio.Text = ""
        TxtResguardante.Text = ""
        TxtObservaciones.Text = ""

        Call LimpiarControlesVales()
    End Sub

    ''' <summary>
    ''' Resets only the per-voucher fields, with the delivery date set to today.
    ''' </summary>
    Private Sub LimpiarControlesVales()
        DtpFec_Entrega.Value = System.DateTime.Today
        TxtFolio_Inicial.Text = ""
        TxtFolio_Final.Text = ""
        TxtNo_Vales.Text = CInt(0)
        TxtValor_Vale.Text = CStr(Format(0, "#,##0.#0"))
    End Sub

#End Region

#Region " Botón Salir "

    ''' <summary>
    ''' Closes the form.
    ''' </summary>
    Private Sub Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Salir.Click
        Me.Close()
    End Sub
#End Region

#Region " Validación de controles " 'Inicio

#Region " ValidaciónControles:Enter "
    ''' <summary>
    ''' Enter moves focus to the next control; every other key goes to the integer filter
    ''' ValidaCampoEntero.
    ''' </summary>
    Private Sub TxtFolio_Inicial_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFolio_Inicial.KeyPress
        '-- Realiza validación de caracteres válidos
        If e.KeyChar = Chr(13) Then                                        'El pulso de la tecla es enter 
            SendKeys.Send("{TAB}")                                        'Pasamos el control siguiente
        Else
            ValidaCampoEntero(e)
        End If
    End Sub

    ''' <summary>
    ''' Enter on the date picker goes straight to the initial folio instead of sending a TAB.
    ''' </summary>
    Private Sub DtpFec_Entrega_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DtpFec_Entrega.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtFolio_Inicial.Focus()
        End If
    End Sub

    Private Sub TxtFolio_Final_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFolio_Final.KeyPress
        '-- Realiza validación de caracteres válidos
        If e.KeyChar = Chr(13) Then                                        'El pulso de la tecla es enter 
            SendKeys.Send("{TAB}")                                        'Pasamos el control siguiente
        Else
            ValidaCampoEntero(e)
        End If
    End Sub

    Private Sub TxtValor_Vale_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtValor_Vale.KeyPress
        '-- Realiza validación de caracteres válidos
        If e.KeyChar = Chr(13) Then                                        'El pulso de la tecla es enter 
            SendKeys.Send("{TAB}")                                        'Pasamos el control siguiente
        Else
            Call ValidaCampoMoneda(TxtValor_Vale, e)
        End If
    End Sub

    ''' <summary>
    ''' Only Enter is handled here, and it jumps to the voucher value.
    ''' </summary>
    Private Sub TxtNo_Vales_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNo_Vales.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtValor_Vale.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Mileage keystrokes go through the same ValidaCampoMoneda filter used for money fields.
    ''' </summary>
    Private Sub TxtKmAnterior_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKmAnterior.KeyPress
        '-- Realiza validación de caracteres válidos
        If e.KeyChar = Chr(13) Then                                        'El pulso de la tecla es enter 
            SendKeys.Send("{TAB}")                                        'Pasamos el control siguiente
        Else
            Call ValidaCampoMoneda(TxtKmAnterior, e)
        End If
    End Sub

    Private Sub TxtKmActual_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKmActual.KeyPress
        '-- Realiza validación de caracteres válidos
        If e.KeyChar = Chr(13) Then                                        'El pulso de la tecla es enter 
            SendKeys.Send("{TAB}")                                        'Pasamos el control siguiente
        Else
            Call ValidaCampoMoneda(TxtKmActual, e)
        End If
    End Sub

    Private Sub TxtUso_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtUso.KeyPress
        If e.KeyChar = Chr(13) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtRecibio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtRecibio.KeyPress
        If e.KeyChar = Chr(13) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Reads MontoDisponible for one invoice, formatted with two decimals. An unknown id leaves the
    ''' amount at 0.
    ''' </summary>
    Private Function ObtieneDisponible(ByVal lnId_Factura As Integer)
        Dim Comando As OleDbCommand
        Dim lnMontoDisponible As Double
        Dim Lector As OleDbDataReader

        Conexion.Open()
        Comando = New OleDbCommand("Select MontoDisponible From Tbl_FacturaValesGasolina Where Id_Factura=" & lnId_Factura & "", Conexion)
        Lector = Comando.ExecuteReader()
        If Lector.HasRows Then
            'Se posiciona en el primer registro
            Lector.Read()
            lnMontoDisponible = Lector("MontoDisponible")
        End If
        Lector.Close()
        Conexion.Close()

        Return (Format(lnMontoDisponible, "#,##0.#0"))
    End Function


    ''' <summary>
    ''' Shows the available amount of the chosen invoice, taken first from the aFacturas cache and
    ''' otherwise from the database.
    ''' </summary>
    Private Sub CmbNoFactura_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbNoFactura.SelectedValueChanged
        Dim i As Short
        Dim lbReturn As Boolean

        If pbAvanza = False Then
            Exit Sub
        End If

        If Not CmbNoFactura.SelectedIndex > -1 Then
            Exit Sub
        End If

        ' pnId_Factura keeps the chosen invoice for the later folio-overlap checks.
        pnId_Factura = CmbNoFactura.SelectedValue

        ' aFacturas holds the id in column 0 and the available amount in column 1. An empty id
        ' marks the end of the filled rows, so the scan stops there. The loop does not stop on a
        ' match, so a later duplicate id overwrites the amount.
        For i = aFacturas.GetLowerBound(0) To aFacturas.GetUpperBound(0)
            If pnId_Factura = aFacturas.GetValue(i, 0) Then
                lbReturn = True
                TxtMontoDisponible.Text = aFacturas.GetValue(i, 1)
            End If
            If aFacturas.GetValue(i, 0) = "" Then
                Exit For
            End If
        Next

        ' The database is queried only when the id was not in the cache.
        If lbReturn = False Then
            'Si no lo encuentra es necesario ir a buscarlo una vez más
            TxtMontoDisponible.Text = ObtieneDisponible(CmbNoFactura.SelectedValue)
        End If

    End Sub

    ''' <summary>
    ''' Joins the trimmed first name and both surnames with single spaces inside the SQL; an unknown
    ''' employee or a Null result gives an empty string.
    ''' </summary>
    Private Function ObtieneResguardante(ByVal lnId_Empleado As Integer)
        Dim Comando As OleDbCommand
        Dim lsResguardante As String
        Dim Lector As OleDbDataReader

        Conexion.Open()
        Comando = New OleDbCommand("Select (Trim(Nombre) & ' ' & Trim(Apellido_Paterno) & ' ' & Trim(Apellido_Materno)) as Resguardante From Cat_Personal Where Id_Empleado=" & lnId_Empleado & "", Conexion)
        Lector = Comando.ExecuteReader()
        If Lector.HasRows Then
            'Se posiciona en el primer registro
            Lector.Read()
            lsResguardante = IIf(IsDBNull(Lector("Resguardante")) = True, "", Lector("Resguardante"))
        End If
        Lector.Close()
        Conexion.Close()

        Return (lsResguardante)
    End Function

#End Region

#Region " Valida Moneda para KmActual "
    Private Function ValidaCampoMoneda_enConstruccion(ByVal objeto As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim lbhayPuntoDecimal As Boolean
        Select Case Asc(e.KeyChar)
            Case 46
                lbhayPuntoDecimal = IIf(InStr(objeto.text, ".") = 0, True, False)
        End Select

        Dim lnPosPuntoDecimal As Byte
        Dim lnValAnterior As Int32, lnMidDespunto As Byte
        If Asc(e.KeyChar) <> 46 And lbhayPuntoDecimal = False Then
            lnPosPuntoDecimal = InStr(objeto.text, ".")
            lnValAnterior = Val(objeto.text.ToString.Substring(lnPosPuntoDecimal + 1))
            lnMidDespunto = objeto.text.ToString.Substring(lnPosPuntoDecimal + 1).Length
            If lnValAnterior > 0 And lnMidDespunto < 3 Then
                e.Handled = True
                SendKeys.Send("")
                Exit Function
            End If
        End If

        Select Case Asc(e.KeyChar)
            Case 8, 46 And lbhayPuntoDecimal      'Retroceso  /     Punto decimal
            Case 48 To 57                                'Solo Dígitos
            Case Else
                e.Handled = True
                SendKeys.Send("")
        End Select
    End Function

#End Region

#Region " Función para la validación de Folios "
    ''' <summary>
    ''' Checks a new folio range against the ranges in LvwVales that share pnId_Factura (subitem 5),
    ''' where subitems 0 and 1 hold each listed range's first and last folio.
    ''' </summary>
    Private Function ValidarFolios(ByVal lsFolio_Inicial As String, ByVal lsFolio_Final As String)
        '-- Valida folios dentro de un rango

        Dim i As Short
        Dim J, lnFolio_Inicial, lnFolio_Final, lnFolio_Global As Integer
        Dim lsMensaje As String

        If LvwVales.Items.Count > 0 Then
            For i = 0 To LvwVales.Items.Count - 1
                ' Each folio of the new range is tested against the listed range. The first folio
                ' inside it decides the message and returns False at once.
                If pnId_Factura = Me.LvwVales.Items(i).SubItems(5).Text Then                   'Facturas con el mismos Id_Factura
                    For J = Convert.ToInt32(lsFolio_Inicial) To Convert.ToInt32(lsFolio_Final)
                        lnFolio_Inicial = Convert.ToInt32(LvwVales.Items(i).SubItems(0).Text)
                        lnFolio_Final = Convert.ToInt32(LvwVales.Items(i).SubItems(1).Text)
                        ' With a listed range of 100-150, a new range of 140-160 hits at 140 and
                        ' reports the initial folio; a new range of 90-110 first hits at 100 and
                        ' reports folio no. 100.
                        If J >= lnFolio_Inicial And J <= lnFolio_Final Then
                            lnFolio_Global = J
                            'Pintando el Folio cohincidente
                            If lnFolio_Global = Convert.ToInt32(lsFolio_Inicial) Then
                                lsMensaje = "¡ El folio inicial ya se encuentra registrado"
                            ElseIf lnFolio_Global = Convert.ToInt32(lsFolio_Final) Then
                                lsMensaje = "¡ El folio final ya se encuentra registrado"
                            Else
                                lsMensaje = "¡ El folio no. " & J & " ya se encuentra registrado"
                            End If
                            MessageBox.Show(lsMensaje, "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return (False)
                        End If
                    Next
                End If
            Next
        End If

        Return (True)
    End Function

    ''' <summary>
    ''' Checks the folio range against the receipts already stored for an invoice, skipping the
    ''' receipt being edited. It returns False and shows which folio collides on the first overlap.
    ''' </summary>
    Private Function ValidarFolios(ByVal lnId_Factura As Integer, ByVal lsFolio_Inicial As String, ByVal lsFolio_Final As String)
        Dim i, lnFolio_Global, lnNuevoFolioRecibo, lnRenglon As Integer
        Dim lnNuevoSubfolio As Short
        Dim Comando As OleDbCommand
        Dim Lector As OleDbDataReader
        Dim lsStrSql As String
        Dim lsMensaje As String

        ' Conexion is opened before the grid is read so both SQL branches share one open
        ' connection for the reader below.
        Conexion.Open()
        'Crando Select
        If pnOperacion = 1 Or (pnOperacion = 2 And pnId_Factura <> pnId_FacturaOriginal) Then
            lsStrSql = "Select * From Tbl_ValesGasolina Where Id_Factura=" & lnId_Factura & ""
        Else
            'Estoy modificando
            lnRenglon = GrdRecibos.CurrentRowIndex
            ' The current grid row supplies the key of the receipt being edited, so its own stored
            ' range is not taken for a clash.
            lnNuevoFolioRecibo = GrdRecibos(lnRenglon, 0)
            lnNuevoSubfolio = GrdRecibos(lnRenglon, 12)
            ' When editing, the receipt's own range must not count as a collision. Only the row
            ' with both the current grid row's FolioRecibo and its Subfolio is left out of the
            ' check.
            lsStrSql = "Select * From Tbl_ValesGasolina Where Id_Factura=" & lnId_Factura & " And (FolioRecibo<>" & lnNuevoFolioRecibo & " Or Subfolio<> " & lnNuevoSubfolio & ")"
        End If

        ' The add branch compares against every receipt of the invoice, because a new receipt, or
        ' one moved to another invoice, has no own row to leave out.
        Comando = New OleDbCommand(lsStrSql, Conexion)
        Lector = Comando.ExecuteReader()
        If Lector.HasRows Then
            While Lector.Read
                ' For a stored range of 200-249 and a new range of 240-260, folio 240 is the first
                ' hit and equals the initial folio, so the initial-folio message is shown.
                For i = Convert.ToInt32(lsFolio_Inicial) To Convert.ToInt32(lsFolio_Final)
                    ' Both ends are inclusive, so ranges that share only one folio still collide.
                    If i >= Lector("Folio_Inicial") And i <= Lector("Folio_Final") Then
                        lnFolio_Global = i
                        'Pintando el Folio cohincidente
                        If lnFolio_Global = Convert.ToInt32(lsFolio_Inicial) Then
                            lsMensaje = "¡ El folio inicial ya se encuentra registrado"
                        ElseIf lnFolio_Global = Convert.ToInt32(lsFolio_Final) Then
                            lsMensaje = "¡ El folio final ya se encuentra registrado"
                        Else
                            lsMensaje = "¡ El folio no. " & i & " ya se encuentra registrado"
                        End If
                        MessageBox.Show(lsMensaje, "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Lector.Close()
                        Conexion.Close()
                        Return (False)
                    End If
                Next
            End While
        End If
        Lector.Close()
        Conexion.Close()
        Return (True)
    End Function

#End Region

#Region " Validación de controles "
    ''' <summary>
    ''' Runs only while Cancelar is enabled, that is, during an add or edit. Blank input blocks
    ''' leaving the field, and a vehicle with no row in Tbl_Resguardo is rejected with a message.
    ''' </summary>
    Private Sub TxtNo_Economico_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtNo_Economico.Validating
        Dim lnId_Empleado As Integer
        Dim lsNo_Economico As String
        Dim Comando As OleDbCommand
        Dim Lector As OleDbDataReader

        ' Outside capture mode, validation is let through so the user can leave the field freely.
        If Not Cancelar.Enabled Then
            e.Cancel = False
            Exit Sub
        End If

        If TxtNo_Economico.Text = "" Then
            e.Cancel = True
        Else
            'Valida que el no. Económico se encuentre dado de alta en Tbl_Resguardo
            Conexion.Open()
            ' The vehicle number is passed as a parameter, and only its existence in Tbl_Resguardo
            ' is tested.
            lsNo_Economico = TxtNo_Economico.Text
            Comando = New OleDbCommand("Select * From Tbl_Resguardo Where No_Economico=?", Conexion)
            Comando.Parameters.AddWithValue("@No_Economico", lsNo_Economico)
            Lector = Comando.ExecuteReader()
            ' The reader and connection are closed on both branches before any other helper runs,
            ' because each helper opens the shared Conexion again.
            If Not Lector.HasRows Then
                e.Cancel = True
                MsgBox("¡ El vehículo no se encuentra resguardado !" & Chr(13) & Space(14) & "No se puede dar Vales", MsgBoxStyle.Exclamation, "Mensaje")
                Lector.Close()
                Conexion.Close()
                'Sombreando el control No_Economico
                TxtNo_Economico.Select(0, TxtNo_Economico.Text.Length)
            Else
                'Se posiciona en el primer registro
                Lector.Read()
                'Toma datos de Tbl_Resguardo
                lnId_Empleado = Lector("Id_Empleado")
                ' Id_Empleado comes from the first matching custody row only.
                Lector.Close()
                Conexion.Close()
                ' The grid, custodian name and voucher total are refreshed for the vehicle just
                ' entered.
                Call ActualizaGrdRecibos(TxtNo_Economico.Text)

                'Toma de la tabla Tbl_Empleado el Resguardante
                TxtResguardante.Text = ObtieneResguardante(lnId_Empleado)

                'Obtiene total de vales
                TxtTotalenVales.Text = CStr(ObtieneTotalenVales(TxtNo_Economico.Text))

                ' In add mode an empty invoice combo is reloaded with pbAvanza off, and the
                ' selection is cleared so the user has to choose an invoice.
                If pnOperacion = 1 Then
                    If CmbNoFactura.Items.Count = 0 Then
                        pbAvanza = False
                        Call Selecciona_Combo(CmbNoFactura)
                        pbAvanza = True
                        CmbNoFactura.SelectedIndex = -1
                    End If
                End If

                ' Once accepted, the vehicle number is made read-only for the rest of the capture.
                If Cancelar.Enabled Then
                    TxtNo_Economico.ReadOnly = True
                    CmbNoFactura.Focus()
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Recomputes the voucher count from the folio range. No_Vales is reset to 0 first, so a
    ''' rejected or incomplete range leaves the count at 0.
    ''' </summary>
    Private Sub TxtFolio_Final_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtFolio_Final.Validating
        '-- Validando control
        TxtNo_Vales.Text = CStr(0)
        ' Both folios blank is accepted as-is. If only one is blank, a message is shown and focus
        ' is moved, but validation is not cancelled.
        If TxtFolio_Inicial.Text = "" And TxtFolio_Final.Text = "" Then
        ElseIf TxtFolio_Inicial.Text = "" And TxtFolio_Final.Text <> "" Then
            MessageBox.Show("¡ El folio inicial es INVALIDO !", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtFolio_Inicial.Focus()
        ElseIf TxtFolio_Inicial.Text <> "" And TxtFolio_Final.Text = "" Then
            MessageBox.Show("¡ El folio final es INVALIDO !", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtFolio_Final.Focus()
        Else
            ' Val compares the folios as numbers, so "90" against "100" is not taken as a reversed
            ' range.
            If Val(TxtFolio_Inicial.Text) > Val(TxtFolio_Final.Text) Then
                e.Cancel = True
                MessageBox.Show("¡ El folio final debe ser mayor que el folio inicial !", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                ' A clash is reported by ValidarFolios itself, and the count then stays at 0.
                If Not ValidarFolios(pnId_Factura, TxtFolio_Inicial.Text, TxtFolio_Final.Text) Then
                    Exit Sub
                End If
                ' The range is inclusive: folios 100 to 149 give 50 vouchers.
                TxtNo_Vales.Text = CStr(Val(TxtFolio_Final.Text) - Val(TxtFolio_Inicial.Text) + 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaving the invoice combo always moves focus to the delivery date.
    ''' </summary>
    Private Sub CmbNoFactura_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbNoFactura.Validating
        DtpFec_Entrega.Focus()
    End Sub

    Private Sub CmbNoFactura_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbNoFactura.KeyPress
        If e.KeyChar = Chr(13) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Blank input becomes 0, and the value is shown with thousands grouping and no decimals, such
    ''' as 15230 becoming "15,230".
    ''' </summary>
    Private Sub TxtKmAnterior_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtKmAnterior.Validating
        TxtKmAnterior.Text = Format(Convert.ToDouble(IIf(TxtKmAnterior.Text = "", 0, TxtKmAnterior.Text)), "#,##0")
    End Sub

    ''' <summary>
    ''' The current reading must be at least the previous one. For example, a previous reading of
    ''' 15,200 with a current one of 15,100 cancels, while equal readings pass and are reformatted.
    ''' </summary>
    Private Sub TxtKmActual_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtKmActual.Validating
        Dim lnKmAnterior, lnKmActual As Double

        lnKmAnterior = Convert.ToDouble(IIf(TxtKmAnterior.Text = "", 0, TxtKmAnterior.Text))
        lnKmActual = Convert.ToDouble(IIf(TxtKmActual.Text = "", 0, TxtKmActual.Text))

        If lnKmAnterior > lnKmActual Then
            e.Cancel = True
            MessageBox.Show("¡ El Kilometraje Actual debe ser igual o mayor que el Anterior !", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            TxtKmActual.Text = Format(Convert.ToDouble(IIf(TxtKmActual.Text = "", 0, TxtKmActual.Text)), "#,##0")
        End If
    End Sub

    ''' <summary>
    ''' Blank input becomes 0.00, and any value is shown with grouping and two decimals.
    ''' </summary>
    Private Sub TxtValor_Vale_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtValor_Vale.Validating
        TxtValor_Vale.Text = Format(Convert.ToDouble(IIf(TxtValor_Vale.Text = "", 0, TxtValor_Vale.Text)), "#,##0.#0")
    End Sub


#End Region

#End Region 'Aquí Termina la validación de controles.

End Class
