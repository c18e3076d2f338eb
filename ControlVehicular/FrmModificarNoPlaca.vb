' Edits a vehicle's plates, observations and physical state from a dialog form. Accept validates
' the input, then GuardarNoPlaca builds SQL for the vehicle record, an optional update-table
' statement and a log entry, and hands all three to Graba_VehiculoAct in one call. On success it
' sets pbAceptar and an OK DialogResult for the caller to read, while Salir just closes the form.
#Region " Option "
Option Explicit On
#End Region

#Region " Imports "
Imports CrystalDecisions.CrystalReports.Engine
#End Region

Public Class FrmModificarNoPlaca
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

#End Region

#Region " Declaraciones "
    Public pbAceptar As Boolean
    ''' <summary>
    ''' 1 means insert into Tbl_VehiculosActualizacion and 2 means update; the code only ever raises
    ''' it to 2 and never resets it.
    ''' </summary>
    Private Opcion As Byte = 1
#End Region

#Region " Rutinas del Programador "
    Private Sub GuardarNoPlaca()
        Dim sqlinst As String
        Dim sqlSeg As String
        Dim sqlActual As String
        ' One-letter physical state: BUENO gives B, REGULAR gives R, and any other text, including
        ' empty, gives M.
        Dim cEdoFisico As String
        'Validar si existe Actualización para el vehículo
        If Si_ExisteRegistro("Select No_Economico From Tbl_VehiculosActualizacion Where No_Economico='" & TxtEconomico.Text.Replace("'", "''") & "'") Then
            ' An existing row switches the later write from insert to update.
            Opcion = 2
        End If
        'Obtener el Estado Fisico del Vehículo
        cEdoFisico = CStr(IIf(CmbEdoFisico.Text = "BUENO", "B", IIf(CmbEdoFisico.Text = "REGULAR", "R", "M")))
        'Guardar las Placas en el Vehículo
        sqlinst = Update_Vehiculo(TxtEconomico.Text, TxtPlacas.Text, TxtObservaciones.Text, cEdoFisico)
        ' Stays Nothing unless the eighth character of the economic number is "0"; that check
        ' needs at least eight characters or Substring throws.
        sqlActual = Nothing
        'Grabar los datos en Tbl_VehiculosActualizacion
        If TxtEconomico.Text.Substring(7, 1) = "0" Then
            Select Case Opcion
                Case 1
                    sqlActual = Inserta_VehiculoActualizado(TxtEconomico.Text, TxtPlacas.Text, TxtObservaciones.Text, cEdoFisico)
                Case 2
                    sqlActual = Update_VehiculoActualizado(TxtEconomico.Text, TxtPlacas.Text, TxtObservaciones.Text, cEdoFisico)
            End Select
        End If

        ' The audit entry for the current login and session is built alongside the other
        ' statements so the save writes it with the vehicle changes.
        sqlSeg = Bitacora_Detalle(login, sesion, Date.Now, "Modifico No. de Placa al Económico: " & TxtEconomico.Text)
        If Graba_VehiculoAct(sqlinst, sqlActual, sqlSeg) Then
            MessageBox.Show("Actualización del Vehículo con No. Económico : " & TxtEconomico.Text & Chr(13) & "RECUERDE!... ESTA ACTUALIZACION DEBE ENVIARSE A LA DIRECCION DE PATRIMONIO VIA INTERNET, MEDIANTE SISTEMA", "FALTA COMPLETAR PROCESO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' pbAceptar tells the caller the save succeeded; DialogResult hides the form and keeps it for
            ' the caller to read (under Mono, Hide would leave the caller disabled).
            pbAceptar = True
            Me.DialogResult = DialogResult.OK
        Else
            MessageBox.Show("No se pudo Actualizar el Registro")
        End If
    End Sub
    ''' <summary>
    ''' Returns False and focuses the plates box when it is blank or only spaces; otherwise it fills
    ''' an empty observation with "-" before the save.
    ''' </summary>
    Private Function ValidaDatos()
        If Trim(TxtPlacas.Text) = "" Then
            MessageBox.Show("Teclee las Placas del Vehículo", "Valor Invalido", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtPlacas.Focus()
            Return False
        End If
        If TxtObservaciones.Text = "" Then
            TxtObservaciones.Text = "-"
        End If
        Return True
    End Function
#End Region

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        If ValidaDatos() = True Then
            GuardarNoPlaca()
        End If
    End Sub
End Class
