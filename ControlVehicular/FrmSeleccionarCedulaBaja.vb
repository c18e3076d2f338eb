' Lists cédulas de baja in a ListView and lets the user load, print, modify or delete the selected
' one. On load, Mod_InstruccionSQL.Selecciona_Cedula builds a query that Llenar_Cedula uses to
' fill the list. Every action takes the cédula number from the first column of the selected row.
' Accepting or double-clicking also parses the fifth column as a date and passes both, with
' NombreDep, to Mod_LecturasBD.Inicializa_Baja. The Delete key writes a log text first and removes
' the row only when EliminarCedulaBaja reports success.
Imports System.Data.OleDb

Public Class FrmSeleccionarCedulaBaja
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region


    Private Sub FrmSeleccionarCedulaBaja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim Instruccion As String

        ' The query is built with the flags "B" and "S", and its result fills ListViewCedula.
        Instruccion = Mod_InstruccionSQL.Selecciona_Cedula("B"c, "S"c)
        Call Llenar_Cedula(ListViewCedula, Instruccion)

    End Sub

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        If ListViewCedula.Items.Count > 0 AndAlso ListViewCedula.SelectedItems.Count > 0 Then
            ' Column 4 must hold text that CDate can turn into a date; otherwise the conversion
            ' throws before the form closes.
            Mod_LecturasBD.Inicializa_Baja(NombreDep, ListViewCedula.SelectedItems(0).SubItems(0).Text, CDate(ListViewCedula.SelectedItems(0).SubItems(4).Text))
        End If
        ' The form closes even with nothing selected, so Aceptar then acts like Salir.
        Me.Close()
    End Sub

    Private Sub ListViewCedula_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewCedula.DoubleClick
        ' Unlike Aceptar, the form stays open after the cédula is loaded.
        If ListViewCedula.Items.Count > 0 Then
            Call Mod_LecturasBD.Inicializa_Baja(NombreDep, ListViewCedula.SelectedItems(0).SubItems(0).Text, CDate(ListViewCedula.SelectedItems(0).SubItems(4).Text))

        End If
    End Sub

    Private Sub BtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimir.Click
        If ListViewCedula.Items.Count > 0 Then
            If ListViewCedula.SelectedItems.Count > 0 Then
                Call Mod_Imprimir.ImprimeCedula(1, ListViewCedula.SelectedItems(0).SubItems(0).Text)
            Else
                MessageBox.Show("Debe seleccionar una Cédula de Baja", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    Private Sub BtnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModificar.Click

        If ListViewCedula.Items.Count > 0 Then
            ' Modificar needs exactly one selected row, while print and accept just use the first
            ' selected row.
            If ListViewCedula.SelectedItems.Count = 1 Then
                '---Invocamos el Modulo de Modifica
                Call Mod_LecturasBD.Obtiene_DatosCedula(ListViewCedula.SelectedItems(0).SubItems(0).Text, "B")
            Else
                MessageBox.Show("Seleccione un No. de Cédula", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub ListViewCedula_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewCedula.KeyDown
        Dim NumCedula As String
        Dim sinstruccion As String

        If e.KeyCode = Keys.Delete Then
            If ListViewCedula.Items.Count > 0 AndAlso ListViewCedula.SelectedItems.Count > 0 Then
                NumCedula = ListViewCedula.SelectedItems(0).SubItems(0).Text

                sinstruccion = Mod_InstruccionSQL.Bitacora_Detalle(Login, Sesion, Date.Now, "Eliminó la Cédula de Baja: " & NumCedula & " Con todo su contenido")

                ' SelectedItems(0).Text equals SubItems(0).Text, the same number written to the
                ' log. The row leaves the list only after a successful delete, so the list and the
                ' stored data stay in step.
                If Mod_GuardarDatos.EliminarCedulaBaja(ListViewCedula.SelectedItems(0).Text, sinstruccion) = True Then
                    ListViewCedula.Items.Remove(ListViewCedula.SelectedItems(0))
                    MessageBox.Show("Cédula de Baja Eliminada", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("No se Pudo eliminar la Cédula, existió un error, Verifique", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If

    End Sub

End Class
