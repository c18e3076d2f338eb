''' <summary>
''' Lets the user pick a general report layout with radio buttons and check boxes, then turns that
''' choice into a numeric code passed to ImprimeReporte with two empty strings. Loading checks the
''' ungrouped option first.
''' </summary>
Public Class FrmReportesGenerales

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Codes run from 4 to 13. Ungrouped by number gives 4 or 5, and by plates gives 6 or 7, the
    ''' odd code meaning observations are included. Grouping by areas gives 8, plus 1 for date and 2
    ''' for user, so both checked gives 11.
    ''' </summary>
    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        If RbSinagrupar.Checked = True Then
            If RbNoEconomico.Checked = True Then
                If ChkConobservaciones.Checked = True Then
                    ImprimeReporte(5, "", "")
                Else
                    ImprimeReporte(4, "", "")
                End If
            ElseIf RbNodePlacas.Checked = True Then
                If ChkConobservaciones.Checked = True Then
                    ImprimeReporte(7, "", "")
                Else
                    ImprimeReporte(6, "", "")
                End If
            End If
        ElseIf RbAgrupadoporAreas.Checked = True Then
            ' The combined case must be tested first, or the date-only branch would catch it.
            If ChkFecha.Checked = True And ChkUsuario.Checked = True Then
                ImprimeReporte(11, "", "")
            ElseIf ChkFecha.Checked = True Then
                ImprimeReporte(9, "", "")
            ElseIf ChkUsuario.Checked = True Then
                ImprimeReporte(10, "", "")
            Else
                ImprimeReporte(8, "", "")
            End If
        ElseIf RbAgrupadoporlaMarca.Checked = True Then
            ImprimeReporte(12, "", "")
        ElseIf RbAgrupadoporNoCilindros.Checked = True Then
            ImprimeReporte(13, "", "")
        End If
    End Sub

    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        Close()
    End Sub

    Private Sub FrmReporteGeneral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RbSinagrupar.Checked = True
    End Sub

    Private Sub RbSinusuario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
End Class
