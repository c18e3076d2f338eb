Option Explicit On 

Imports System.windows.forms

Public Class FrmMiParametroPeriodo
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    ''' <summary>
    ''' Set True only by Aceptar and never reset, so a reused instance keeps an earlier acceptance.
    ''' </summary>
    Public pbAceptar As Boolean

    Private Sub BtnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        pbAceptar = True
        ' Hiding (through DialogResult: under Mono, Hide would leave the caller disabled) leaves the
        ' form and its dates in place for the caller to read.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub DtpFec_Inicial_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DtpFec_Inicial.KeyPress

        If e.KeyChar = Chr(13) Then
            ' Tab follows TabIndex: initial date, final date, then Aceptar.
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub DtpFec_Final_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DtpFec_Final.KeyPress
        If e.KeyChar = Chr(13) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub DtpFec_Inicial_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpFec_Inicial.ValueChanged

    End Sub
End Class
