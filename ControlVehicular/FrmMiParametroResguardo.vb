''' <summary>
''' Builds a report selection formula from one filter chosen in CmbFiltrar (No. Economico, Empleado,
''' Area or Fecha) and leaves it in TxtMiParametroResguardo for the caller to read. Choosing a
''' filter enables only its matching input group. Aceptar checks that input, writes the formula,
''' sets bResguardo and returns OK. Cancelar clears the text and returns Cancel.
''' </summary>
Public Class FrmMiParametroResguardo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Set True only by Aceptar after a formula is written; Cancelar leaves it unchanged.
    ''' </summary>
    Public bResguardo As Boolean

    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        ' Clears any earlier formula, so a cancelled dialog leaves no stale filter behind.
        TxtMiParametroResguardo.Text = ""
        ' Hidden rather than closed so the caller can still read the formula text (through
        ' DialogResult: under Mono, Hide would leave the caller disabled).
        Me.DialogResult = DialogResult.Cancel

    End Sub
    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        ' If CmbFiltrar.Text matches none of the four cases, no formula is written, yet bResguardo
        ' is still set and OK returned.
        Select Case CmbFiltrar.Text
            Case "No. Economico"
                If TxtEconomico.Text = "" Then
                    MsgBox("Escriba el No. Economico", MsgBoxStyle.Information, "Proceso Incompleto")
                    TxtEconomico.Focus()
                    Exit Sub
                End If
                ' Single quotes are doubled so the text stays inside the literal, e.g. AB'1
                ' becomes 'AB''1'.
                TxtMiParametroResguardo.Text = "{RptResguardo.No_Economico}='" & Replace(TxtEconomico.Text, "'", "''") & "'"
            Case "Empleado"
                If CmbEmpleado.Text = "" Then
                    MsgBox("Seleccione el Nombre del Empleado", MsgBoxStyle.Information, "Proceso Incompleto")
                    CmbEmpleado.Focus()
                    Exit Sub
                End If
                ' The employee id is joined without quotes, as a number; only the combo's text is
                ' checked for empty, not SelectedValue.
                TxtMiParametroResguardo.Text = "{RptResguardo.Id_Empleado}=" & CmbEmpleado.SelectedValue & ""
            Case "Area"
                If ChkIncluirAreas.Checked Then
                    ' Matches only characters 6–7 of the area key, e.g. key 0102030405 gives 30,
                    ' so every area sharing those two characters is included.
                    TxtMiParametroResguardo.Text = "Mid({RptResguardo.Cve_Area},6,2)='" & Mid(CStr(CmbAreas.SelectedValue), 6, 2) & "'"
                Else
                    TxtMiParametroResguardo.Text = "{RptResguardo.Cve_Area}='" & CmbAreas.SelectedValue & "'"
                End If
            Case "Fecha"
                ' Compares dates only; equal dates are allowed and give a one-day range.
                If DtpFec_Final.Value.Date < DtpFec_Inicial.Value.Date Then
                    MsgBox("Rango de Fechas Incorrecta, Verifique", MsgBoxStyle.Information, "Proceso Incompleto")
                    DtpFec_Final.Focus()
                    Exit Sub
                End If
                TxtMiParametroResguardo.Text = "{RptResguardo.Fecha_Resguardo} In (# " & Format(DtpFec_Inicial.Value.Date, "MM/dd/yyyy") & " #) To (# " & Format(DtpFec_Final.Value.Date, "MM/dd/yyyy") & " #)"
        End Select
        bResguardo = True
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub TxtParametro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Selecciona_Combo(CmbEmpleado)
        Call Selecciona_Combo(CmbAreas)
    End Sub

    Private Sub CmbFiltrar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFiltrar.SelectedIndexChanged
        Select Case CmbFiltrar.Text
            Case "No. Economico"
                GpoFiltrarEconomico.Enabled = True
                GpoFiltrarEmpleado.Enabled = False
                GpoFiltrarArea.Enabled = False
                GpoFiltrarFecha.Enabled = False
                TxtEconomico.Focus()
            Case "Empleado"
                GpoFiltrarEmpleado.Enabled = True
                GpoFiltrarEconomico.Enabled = False
                GpoFiltrarArea.Enabled = False
                GpoFiltrarFecha.Enabled = False
                CmbEmpleado.Focus()
            Case "Area"
                GpoFiltrarArea.Enabled = True
                GpoFiltrarEconomico.Enabled = False
                GpoFiltrarEmpleado.Enabled = False
                GpoFiltrarFecha.Enabled = False
            Case "Fecha"
                GpoFiltrarFecha.Enabled = True
                GpoFiltrarEconomico.Enabled = False
                GpoFiltrarEmpleado.Enabled = False
                GpoFiltrarArea.Enabled = False
                DtpFec_Inicial.Focus()
        End Select

    End Sub

    Private Sub DtpFec_Inicial_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DtpFec_Inicial.KeyPress
        ' Enter (character 13) is turned into Tab to move focus to the next control.
        If e.KeyChar = Chr(13) Then System.Windows.Forms.SendKeys.Send("{TAB}")
    End Sub
End Class
