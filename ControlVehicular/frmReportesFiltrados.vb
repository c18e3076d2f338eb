''' <summary>
''' Form where the user picks one of three report filters and sends ImprimeReporte a report number,
''' a record-selection formula and a period text. The load handler selects the classification option
''' first and sets both date pickers to today.
''' </summary>
Public Class FrmReportesFiltrados

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click

        If RbClasificacionvehicular.Checked = True Then
            ' Single quotes in the combo text are doubled so the value stays inside the quoted
            ' literal; O'Neil becomes O''Neil.
            ImprimeReporte(14, "{vVehiculosGeneral.Descripcion_Clasif}='" & Replace(CmbClasificacionvehicular.Text, "'", "''") & "'", "")
        ElseIf RbSinplacas.Checked = True Then
            ImprimeReporte(15, "IsNull({vVehiculosGeneral.Placas})=True", "")
        ElseIf RbFecha.Checked = True Then

            Dim sperido As String
            sperido = Periodo(DtpFec_Inicial, DtpFec_Final)
            ' Both dates are written month first between # marks. Only this option passes the
            ' Periodo text as the third argument.
            ImprimeReporte(16, "{vVehiculosGeneral.Fecha_Resguardo} In (# " & Format(DtpFec_Inicial.Value, "MM/dd/yyyy") & " #) To (# " & Format(DtpFec_Final.Value, "MM/dd/yyyy") & " #)", sperido)

        End If

    End Sub

    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click

        Me.Close()

    End Sub

    Private Sub FrmReporteGeneral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        RbClasificacionvehicular.Checked = True
        Selecciona_Combo(CmbClasificacionvehicular)
        DtpFec_Inicial.Value = System.DateTime.Today
        DtpFec_Final.Value = System.DateTime.Today

    End Sub

End Class
