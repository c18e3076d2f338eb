''' <summary>
''' Collects one gasoline-voucher invoice in a dialog and inserts it as a row of
''' Tbl_FacturaValesGasolina over an OLE DB connection. On load the fields are reset, and Enter in
''' any input moves focus on as Tab would. Leaving the id box queries the table for that id, and the
''' save button rechecks the required fields before Graba_Facturas runs a parameterized insert. The
''' caller learns the outcome only from pbGuardar, which the save sets and the Closed handler clears
''' when the dialog ends without OK. Both database methods open and close the shared Conexion
''' themselves, so one must not be called while the other holds it open.
''' </summary>
Public Class FrmFacturas

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Opened by ValidarId_Factura and Graba_Facturas on entry and closed by each before a normal
    ''' return, so it is expected to be closed between calls.
    ''' </summary>
    Public Conexion As New OleDb.OleDbConnection(Conectar)

    ''' <summary>
    ''' True only after an insert whose ExecuteNonQuery finished without an OleDbException.
    ''' </summary>
    Public pbGuardar As Boolean

    Private Sub TxtMontoTotal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMontoTotal.KeyPress
        ' ChrW(13) is Enter; the sent Tab moves focus on and so also fires this box's Validating,
        ' which formats the amount.
        If e.KeyChar = ChrW(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        Else
            ValidaCampoMoneda(Me.TxtMontoTotal, e)
        End If
    End Sub

    Private Sub TxtMontoTotal_Validating(ByVal sender As Object, ByVal e As _
            System.ComponentModel.CancelEventArgs) Handles TxtMontoTotal.Validating

        ' An empty box counts as 0, and the value is rewritten with thousands separators in the
        ' "#,##0.#0" pattern, so later CDec and CDbl calls read text this handler has already
        ' parsed once.
        Me.TxtMontoTotal.Text = Format(Convert.ToDouble(IIf(Me.TxtMontoTotal.Text = "", 0, Me.TxtMontoTotal.Text)), "#,##0.#0")

    End Sub

    Private Sub TxtId_Factura_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtId_Factura.KeyPress
        If e.KeyChar = ChrW(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        Else
            ValidaCampoEntero(e)
        End If
    End Sub

    ''' <summary>
    ''' Leaves the amount at a formatted zero, which ValidarControles rejects, so a save needs a
    ''' nonzero amount to be typed first.
    ''' </summary>
    Private Sub LimpiarControles()

        Me.DtpFechaFactura.Value = Today()
        Me.TxtId_Factura.Text = ""
        Me.TxtNoFactura.Text = ""
        Me.TxtCompañia.Text = ""
        Me.TxtMontoTotal.Text = Format(0, "#,##0.#0")
        Me.DtpFechaPago.Value = Today()

    End Sub

    Private Sub FrmFacturas_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles MyBase.Load
        Call LimpiarControles()
    End Sub

    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles BtnGuardar.Click

        ' ValidarControles has already shown its message and focused the first bad box, so leaving
        ' here keeps the dialog open for correction.
        If Not ValidarControles() Then Exit Sub

        Dim lnMtoTot As Decimal = CDec(Me.TxtMontoTotal.Text)
        ' The seven ? markers are positional, so the values below must follow the table's column
        ' order exactly.
        Dim lcSqlString As String = "Insert Into Tbl_FacturaValesGasolina Values(?,?,?,?,?,?,? )"

        ' The same amount fills both the fourth and fifth markers.
        If Graba_Facturas(lcSqlString, Me.TxtId_Factura.Text, Me.TxtNoFactura.Text, Me.TxtCompañia.Text, _
                lnMtoTot, lnMtoTot, Me.DtpFechaFactura.Value.Date, Me.DtpFechaPago.Value.Date) Then
            pbGuardar = True
        Else
            pbGuardar = False
        End If

        ' The form is hidden rather than closed, whether or not the save worked (through DialogResult:
        ' under Mono, Hide would leave the caller disabled). The caller reads pbGuardar to learn the result.
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub TxtId_Factura_Validating(ByVal sender As Object, ByVal e As _
            System.ComponentModel.CancelEventArgs) Handles TxtId_Factura.Validating

        ' Cancelling keeps focus in the empty id box.
        If Me.TxtId_Factura.Text = "" Then
            e.Cancel = True
            Exit Sub
        End If

        ' A match returns False, and the warning plus Cancel keep focus here until the id is
        ' changed.
        If Not ValidarId_Factura(CType(Me.TxtId_Factura.Text, Integer)) Then
            MessageBox.Show("¡ El Id de factura ya existe !", "Mensaje", _
                  MessageBoxButtons.OK, MessageBoxIcon.Warning)
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Returns True when no row holds this id and False when one does; HasRows answers without
    ''' reading the row.
    ''' </summary>
    Private Function ValidarId_Factura(ByVal lnId_Factura As Integer)

        Dim lcSwRes As Boolean
        Dim lcSelect As String

        Conexion.Open()

        ' The id is an Integer, so only its digits go into the query text.
        lcSelect = "Select Id_Factura From Tbl_FacturaValesGasolina Where Id_Factura=" & lnId_Factura & ""

        Dim acdCommand As New OleDb.OleDbCommand(lcSelect, Conexion)
        Dim odrReader As OleDb.OleDbDataReader = acdCommand.ExecuteReader()

        If Not odrReader.HasRows Then lcSwRes = True

        odrReader.Close()
        Conexion.Close()

        Return lcSwRes

    End Function

    Private Sub DtpFechaFactura_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles DtpFechaFactura.ValueChanged

    End Sub

    Private Sub DtpFechaFactura_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles DtpFechaFactura.KeyPress
        ' Enter moves focus on; any other key reaches the picker unchanged.
        If e.KeyChar = ChrW(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtNoFactura_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles TxtNoFactura.KeyPress
        If e.KeyChar = ChrW(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtCompañia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles TxtCompañia.KeyPress
        If e.KeyChar = ChrW(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub DtpFechaPago_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles DtpFechaPago.KeyPress
        If e.KeyChar = ChrW(13) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub FrmFacturas_Closed(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.Closed
        ' Closing the window counts as not saved (Guardar also ends the dialog, with OK, and fires this).
        If Me.DialogResult <> DialogResult.OK Then pbGuardar = False
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Adds each value of valores, in order, as a parameter for the next ? in sqlString, OLE DB
    ''' binding by position so the "?" name is not used to match. Returns True only when the command
    ''' completes; an OleDbException is shown in a message box and yields False, and Finally closes
    ''' the connection on both paths.
    ''' </summary>
    Private Function Graba_Facturas(ByVal sqlString As String, ByVal ParamArray valores() As Object)

        Dim lcSwRes As Boolean

        Conexion.Open()
        Dim oCommand As OleDb.OleDbCommand = Conexion.CreateCommand()

        Try
            oCommand.CommandText = sqlString
            For Each loValor As Object In valores
                oCommand.Parameters.AddWithValue("?", loValor)
            Next
            oCommand.ExecuteNonQuery()
            lcSwRes = True
        Catch ex As OleDb.OleDbException
            MessageBox.Show(ex.ToString)
        Finally
            Conexion.Close()
        End Try

        Return lcSwRes

    End Function

    ''' <summary>
    ''' Tests id, number, company and amount in that order and stops at the first failure, so each
    ''' click shows at most one message; True means all four passed.
    ''' </summary>
    Private Function ValidarControles()

        Dim lcSwRes As Boolean = True

        If Me.TxtId_Factura.Text = "" Then
            MessageBox.Show("¡ El Id de la factura es invalido !", "Mensaje", _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtId_Factura.Focus()
            lcSwRes = False
        ElseIf Me.TxtNoFactura.Text = "" Then
            MessageBox.Show("¡ El número de la factura es invalido !", "Mensaje", _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtNoFactura.Focus()
            lcSwRes = False
        ElseIf Me.TxtCompañia.Text = "" Then
            MessageBox.Show("¡ El nombre de la compañia es invalido !", "Mensaje", _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtCompañia.Focus()
            lcSwRes = False
        ElseIf CDbl(Me.TxtMontoTotal.Text) = 0 Then
            MessageBox.Show("¡ El monto de la factura es invalido !", "Mensaje", _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtMontoTotal.Focus()
            lcSwRes = False
        End If

        Return lcSwRes

    End Function

    Private Sub TxtNoFactura_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles TxtNoFactura.TextChanged

    End Sub

End Class
