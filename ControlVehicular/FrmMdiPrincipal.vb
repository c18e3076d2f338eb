' The main window starts the application, requires a login before use, and then adjusts its menu
' to the signed-in user. Each menu item opens its module as a modal dialog, so only one module is
' active at a time. Ending a session, whether by logging out or by closing the window, first
' records the session end with Graba_Bitacora(Actualiza_Bitacora(...)). The catalog update reads
' an XML file into Ds_General. It passes that file's tables, in order, to Actualiza_Catalogos.
Option Strict Off
Imports System.ComponentModel
Partial Public Class FrmMdiPrincipal

    ''' <summary>
    ''' Ds_General holds the last catalog file loaded by Lee_XML. The Dt_ fields below point at its
    ''' tables by position and are replaced on every load.
    ''' </summary>
    Private Ds_General As DataSet
    Private Dt_Marca As DataTable
    Private Dt_Linea As DataTable
    Private Dt_Tipo As DataTable
    Private Dt_Clase As DataTable
    Private Dt_Puertas As DataTable
    Private Dt_TipoBaja As DataTable
    Private Dt_Capacidades As DataTable
    Private Dt_Dependencias As DataTable
    Private Dt_Cilindros As DataTable
    Private Dt_Proveedores As DataTable
    Private Dt_StatusCedula As DataTable
    Private Dataset_Global As New DataSet

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Application entry point. STAThread is needed because Windows Forms dialogs such as
    ''' OpenFileDialog require a single-threaded apartment. Application.Run keeps the message loop
    ''' alive until this form closes.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        Dim frm As System.Windows.Forms.Form
        frm = New FrmMdiPrincipal
        System.Windows.Forms.Application.Run(frm)
    End Sub

    ''' <summary>
    ''' Opens the cédula creation form in operation mode 1. Before the dialog is shown, the form is
    ''' given the current dependency code and name (Dep and NombreDep, filled by ObtieneDep during
    ''' Load), and Selecciona_Combo is applied to three of its combos.
    ''' </summary>
    Private Sub MnuCrearCedulas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCrearCedulas.Click
        Dim Frm_Cedulas As New FrmCrearCedulas

        With Frm_Cedulas
            .pnOperacion = 1
            .TxtDependencia.Text = Dep
            .LblDependencia.Text = NombreDep
            Selecciona_Combo(.CmbEjercicio)
            Selecciona_Combo(.CmbDepReceptora)
            Selecciona_Combo(.CmbTipoBaja)
        End With
        Frm_Cedulas.ShowDialog()

    End Sub

    Private Sub MnuResguardo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuResguardo.Click

        Dim Frm_PreResguardo As New FrmResguardos

        Frm_PreResguardo.ShowDialog()

    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCaptura.Click

        Dim Frm_SeleccionarCedula As New FrmSeleccionarCedulaAlta

        Frm_SeleccionarCedula.ShowDialog()

    End Sub

    Private Sub MnuListaVehiculos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuListar.Click

        Dim Frm_ListaVehiculos As New FrmListaVehiculos

        Frm_ListaVehiculos.ShowDialog()

    End Sub

    ''' <summary>
    ''' The order matters here. FrmAcceso is shown modally first, so the window stays blocked until
    ''' the dialog closes. ObtieneDep then loads the dependency. After that, VisualizaDatosUsuario
    ''' shows the user from Login, and HabilitaOpciones receives Me.Tag to decide which menu options
    ''' are available.
    ''' </summary>
    Private Sub FrmMdiPrincipal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim FrmAcceso As New FrmAcceso

        FrmAcceso.ShowDialog()

        ObtieneDep()
        VisualizaDatosUsuario(Me, Login)
        HabilitaOpciones(Me, Me.Tag)

    End Sub

    ''' <summary>
    ''' Answering Cancel sets e.Cancel to True, so the application stays open. Answering OK records
    ''' the session end with the current time before the window closes.
    ''' </summary>
    Private Sub FrmMdiPrincipal_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        If MessageBox.Show("¿Desea Salir del Sistema?", "¡Confirme!", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.OK Then

            If Graba_Bitacora(Actualiza_Bitacora(Login, Sesion, DateTime.Now)) = True Then

                e.Cancel = False

            Else
                MessageBox.Show("No se pudo actualizar el inicio de sesion")
            End If
        Else
            e.Cancel = True
        End If

    End Sub

    Private Sub MnuSolicitudBaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSolicitudBaja.Click

        Dim FrmSelCedulaBaja As New FrmSeleccionarCedulaBaja

        FrmSelCedulaBaja.ShowDialog()
    End Sub

    Private Sub MnuSolicitudTransferencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSolicitudTransferencia.Click

        Dim FrmSelCedulaTransf As New FrmSeleccionarCedulaTransferencia

        FrmSelCedulaTransf.ShowDialog()

    End Sub

    Private Sub MnuSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSalir.Click
        Me.Close()
    End Sub

    Private Sub MnuEnviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuEnviar.Click
        Try
            ' Shell launches the external sender program from the EnviarCedulas subfolder of the
            ' startup folder. If the executable is not there, Shell throws, and the catch block
            ' tells the user the folder where the file is expected.
            Microsoft.VisualBasic.Shell(System.Windows.Forms.Application.StartupPath & "\EnviarCedulas\Transferencia de Información Sistema de Vehiculos.exe", AppWinStyle.NormalFocus)
        Catch
            MessageBox.Show("El archivo Ejecutable para Enviar Cédulas debe estar en: " & vbCr & System.Windows.Forms.Application.StartupPath & "\EnviarCedulas\", "Error de Configuración", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub MnuModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuModificar.Click

        Dim FrmCambios As New FrmSeleccionCambios

        FrmCambios.ShowDialog()

    End Sub

    Private Sub MnuGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuRepGeneral.Click

        Dim FrmReportes As New FrmReportesGenerales

        FrmReportes.ShowDialog()

    End Sub

    Private Sub MenuItem58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuRepGeneralxAreas.Click

        Dim FrmReportesFiltrados As New FrmReportesFiltrados

        FrmReportesFiltrados.ShowDialog()

    End Sub

#Region " Llamado a formularios desde el menu principal "

    Private Sub MnuValesG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuValesGasolina.Click

        Dim FrmValesGasolina As New FrmValesGasolina

        FrmValesGasolina.ShowDialog()

    End Sub
    Private Sub MnuConfiguarEncabezado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuConfiguarEncabezado.Click

        Dim FrmEncabezado As New FrmEncabezado

        FrmEncabezado.ShowDialog()
    End Sub
    Private Sub MnuCambioPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCambioPassword.Click

        Dim FrmCambioPassword As New FrmCambiarPassword

        FrmCambioPassword.ShowDialog()

    End Sub
    ''' <summary>
    ''' Logging out records the end of the current session first. The login dialog reappears only if
    ''' that write succeeds, and the user data and enabled options are then refreshed for whoever
    ''' signs in. If the write fails, the current user stays signed in and only a message is shown.
    ''' </summary>
    Private Sub MnuCerrarSesion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCerrarSesion.Click

        If Graba_Bitacora(Actualiza_Bitacora(Login, Sesion, DateTime.Now)) = True Then
            Dim FrmAcceso As New FrmAcceso
            FrmAcceso.ShowDialog()

            VisualizaDatosUsuario(Me, Login)
            HabilitaOpciones(Me, Me.Tag)
        Else
            MessageBox.Show("No se pudo actualizar el Final de la Sesion", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub MnuAdministrarUsuarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAdministrarUsuarios.Click

        Dim FrmUsuarios As New FrmControlUsuarios

        FrmUsuarios.ShowDialog()

    End Sub
    Private Sub MnuMantenimiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuMantenimiento.Click

        Dim FrmMantenimiento As New FrmMantenimiento

        FrmMantenimiento.ShowDialog()

    End Sub

    Private Sub MnuAcercaDe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAcercaDe.Click
        Dim FrmAcercaDe As New FrmAcercaDe

        FrmAcercaDe.ShowDialog()
    End Sub

    Private Sub MnuCatalogos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCatalogos.Click

        Dim FrmCatalogo As New FrmCatalogos

        FrmCatalogo.ShowDialog()

    End Sub

    Private Sub MnuConsultas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuConsultas.Click

        Dim FrmConsulta As New FrmConsultas

        FrmConsulta.ShowDialog()

    End Sub
#End Region

#Region " Actualización de Catalogos "

    ''' <summary>
    ''' The file dialog lists XML files first but also allows any file. Lee_XML runs only when the
    ''' user confirms a file; cancelling does nothing.
    ''' </summary>
    Private Sub MnuActualizaCatalogos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuActualizaCatalogos.Click

        Dim ArchAnexo As New OpenFileDialog
        Dim Resp As DialogResult
        Dim ArchSeleccionado As String
        Dim LeeBien As Boolean

        With ArchAnexo
            .Filter = "Archivos XML (*.xml)|*.xml|Todos los archivos (*.*)|*.*"
            Resp = .ShowDialog(Me)

            If Resp = DialogResult.OK Then
                ArchSeleccionado = .FileName
                ' A False result means Lee_XML hit an exception, which it has already reported.
                ' The user then sees this second, general message as well.
                LeeBien = Lee_XML(ArchSeleccionado)

                If Not LeeBien Then
                    MsgBox("No se pudo completar el Proceso", MsgBoxStyle.Exclamation, "Imposible Continuar")
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns True whenever the file is read and all eleven tables are assigned, even if
    ''' Actualiza_Catalogos reports a failure; that case has already shown its own critical message.
    ''' It returns False only when an exception occurs, such as an unreadable file or missing
    ''' tables.
    ''' </summary>
    Private Function Lee_XML(ByVal Archivo As String) As Boolean

        Try

            ' A new DataSet is created on each call, so tables from a previously loaded file never
            ' mix with the new ones.
            Ds_General = New DataSet
            Ds_General.ReadXml(Archivo)

            ' The tables are taken by position, not by name. The file must contain at least eleven
            ' tables in this exact order, from marca as table 0 to status de cédula as table 10.
            ' For example, a file with only ten tables makes Tables(10) throw
            ' IndexOutOfRangeException, and the function returns False.
            Dt_Marca = Ds_General.Tables(0)
            Dt_Linea = Ds_General.Tables(1)
            Dt_Tipo = Ds_General.Tables(2)
            Dt_Clase = Ds_General.Tables(3)
            Dt_Puertas = Ds_General.Tables(4)
            Dt_TipoBaja = Ds_General.Tables(5)
            Dt_Capacidades = Ds_General.Tables(6)
            Dt_Dependencias = Ds_General.Tables(7)
            Dt_Cilindros = Ds_General.Tables(8)
            Dt_Proveedores = Ds_General.Tables(9)
            Dt_StatusCedula = Ds_General.Tables(10)

            ' All eleven tables are passed together, so one call updates every catalog from the
            ' same file.
            If Actualiza_Catalogos(Dt_Marca, Dt_Linea, Dt_Tipo, Dt_Clase, Dt_Puertas, Dt_TipoBaja, Dt_Capacidades, Dt_Dependencias, Dt_Cilindros, Dt_Proveedores, Dt_StatusCedula) Then
                MsgBox("La Actualización Terminó con Éxito", MsgBoxStyle.DefaultButton1 + MsgBoxStyle.Information, "Proceso Completo")
            Else
                MsgBox("¡ERROR! Existen Problemas para Actualizar, IMPOSIBLE CONTINUAR", MsgBoxStyle.DefaultButton1 + MsgBoxStyle.Critical, "Actualiza_Catalogos")
            End If

            Return True
        Catch Ex As Exception
            MsgBox(Ex.Message)
            Return False
        End Try

    End Function

#End Region

#Region " Sin Asignar "

    Private Sub MnuRespaldar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuRespaldar.Click

    End Sub

#End Region


End Class
