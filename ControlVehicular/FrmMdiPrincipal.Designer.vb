Partial Public Class FrmMdiPrincipal
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmMdiPrincipal))
        Me.MnuArchivo = New System.Windows.Forms.MenuItem()
        Me.MnuRegistro = New System.Windows.Forms.MenuItem()
        Me.MnuCrearCedulas = New System.Windows.Forms.MenuItem()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.MnuCaptura = New System.Windows.Forms.MenuItem()
        Me.MnuModificar = New System.Windows.Forms.MenuItem()
        Me.MnuListar = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MnuResguardo = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MnuConsultas = New System.Windows.Forms.MenuItem()
        Me.MnuBitacora = New System.Windows.Forms.MenuItem()
        Me.MnuMantenimiento = New System.Windows.Forms.MenuItem()
        Me.MnuValesGasolina = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MnuHistorialVehiculo = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MnuInactivos = New System.Windows.Forms.MenuItem()
        Me.MenuItem23 = New System.Windows.Forms.MenuItem()
        Me.MnuCatalogos = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MnuCerrarSesion = New System.Windows.Forms.MenuItem()
        Me.MenuItem26 = New System.Windows.Forms.MenuItem()
        Me.MnuSalir = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MnuEnviar = New System.Windows.Forms.MenuItem()
        Me.MenuItem44 = New System.Windows.Forms.MenuItem()
        Me.MnuSolicitudBaja = New System.Windows.Forms.MenuItem()
        Me.MnuSolicitudTransferencia = New System.Windows.Forms.MenuItem()
        Me.MenuItem46 = New System.Windows.Forms.MenuItem()
        Me.MnuGeneraAnexo = New System.Windows.Forms.MenuItem()
        Me.MenuItem48 = New System.Windows.Forms.MenuItem()
        Me.MnuActualizar = New System.Windows.Forms.MenuItem()
        Me.MnuActualizaAltas = New System.Windows.Forms.MenuItem()
        Me.MnuActualizaBajas = New System.Windows.Forms.MenuItem()
        Me.MnuActualizaCambios = New System.Windows.Forms.MenuItem()
        Me.MenuItem55 = New System.Windows.Forms.MenuItem()
        Me.MnuActualizaCatalogos = New System.Windows.Forms.MenuItem()
        Me.MnuReportes = New System.Windows.Forms.MenuItem()
        Me.MnuRepGeneral = New System.Windows.Forms.MenuItem()
        Me.MnuRepGeneralxAreas = New System.Windows.Forms.MenuItem()
        Me.MnuUtilerias = New System.Windows.Forms.MenuItem()
        Me.MnuAdministrarUsuarios = New System.Windows.Forms.MenuItem()
        Me.MnuConfigurarSistema = New System.Windows.Forms.MenuItem()
        Me.MnuConfiguarEncabezado = New System.Windows.Forms.MenuItem()
        Me.MnuRespaldarBase = New System.Windows.Forms.MenuItem()
        Me.MnuCambioPassword = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MnuCambiarRutaEnvio = New System.Windows.Forms.MenuItem()
        Me.MnuAcercaDe = New System.Windows.Forms.MenuItem()
        Me.MenuP = New System.Windows.Forms.MainMenu()
        Me.MnuRespaldar = New System.Windows.Forms.PictureBox()
        Me.BarraEstado = New System.Windows.Forms.StatusBar()
        Me.PanelVersion = New System.Windows.Forms.StatusBarPanel()
        Me.PanelFecha = New System.Windows.Forms.StatusBarPanel()
        Me.PanelGrupo = New System.Windows.Forms.StatusBarPanel()
        Me.PanelUsuario = New System.Windows.Forms.StatusBarPanel()
        Me.PanelArea = New System.Windows.Forms.StatusBarPanel()
        CType(Me.PanelVersion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelFecha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelArea, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MnuArchivo
        '
        Me.MnuArchivo.Index = 0
        Me.MnuArchivo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuRegistro, Me.MnuBitacora, Me.MenuItem8, Me.MnuInactivos, Me.MenuItem23, Me.MnuCatalogos, Me.MenuItem7, Me.MnuCerrarSesion, Me.MenuItem26, Me.MnuSalir})
        Me.MnuArchivo.Text = "Archivo"
        '
        'MnuRegistro
        '
        Me.MnuRegistro.Index = 0
        Me.MnuRegistro.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuCrearCedulas, Me.MenuItem17, Me.MnuCaptura, Me.MnuModificar, Me.MnuListar, Me.MenuItem10, Me.MnuResguardo, Me.MenuItem1, Me.MnuConsultas})
        Me.MnuRegistro.Text = "Registro Vehicular"
        '
        'MnuCrearCedulas
        '
        Me.MnuCrearCedulas.Index = 0
        Me.MnuCrearCedulas.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.MnuCrearCedulas.Text = "Crear Cédulas"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 1
        Me.MenuItem17.Text = "-"
        '
        'MnuCaptura
        '
        Me.MnuCaptura.Index = 2
        Me.MnuCaptura.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.MnuCaptura.Text = "Capturar Datos"
        '
        'MnuModificar
        '
        Me.MnuModificar.Index = 3
        Me.MnuModificar.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        Me.MnuModificar.Text = "Modificar Datos"
        '
        'MnuListar
        '
        Me.MnuListar.Index = 4
        Me.MnuListar.Text = "Listar Vehículos"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 5
        Me.MenuItem10.Text = "-"
        '
        'MnuResguardo
        '
        Me.MnuResguardo.Index = 6
        Me.MnuResguardo.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.MnuResguardo.Text = "Resguardos Vehiculares"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 7
        Me.MenuItem1.Text = "-"
        '
        'MnuConsultas
        '
        Me.MnuConsultas.Index = 8
        Me.MnuConsultas.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.MnuConsultas.Text = "Consultas"
        '
        'MnuBitacora
        '
        Me.MnuBitacora.Index = 1
        Me.MnuBitacora.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuMantenimiento, Me.MnuValesGasolina, Me.MenuItem9, Me.MnuHistorialVehiculo})
        Me.MnuBitacora.Text = "Bitácora de Vehículos"
        '
        'MnuMantenimiento
        '
        Me.MnuMantenimiento.Index = 0
        Me.MnuMantenimiento.Text = "Mantenimiento y Servicio"
        '
        'MnuValesGasolina
        '
        Me.MnuValesGasolina.Index = 1
        Me.MnuValesGasolina.Text = "Control de Vales de Gasolina"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 2
        Me.MenuItem9.Text = "-"
        '
        'MnuHistorialVehiculo
        '
        Me.MnuHistorialVehiculo.Index = 3
        Me.MnuHistorialVehiculo.Text = "Historial Vehiculo"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 2
        Me.MenuItem8.Text = "-"
        '
        'MnuInactivos
        '
        Me.MnuInactivos.Index = 3
        Me.MnuInactivos.Text = "Vehículos Inactivos"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 4
        Me.MenuItem23.Text = "-"
        '
        'MnuCatalogos
        '
        Me.MnuCatalogos.Index = 5
        Me.MnuCatalogos.Text = "Catalogos"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 6
        Me.MenuItem7.Text = "-"
        '
        'MnuCerrarSesion
        '
        Me.MnuCerrarSesion.Index = 7
        Me.MnuCerrarSesion.Text = "Cerrar Sesión"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 8
        Me.MenuItem26.Text = "-"
        '
        'MnuSalir
        '
        Me.MnuSalir.Index = 9
        Me.MnuSalir.Text = "Salir"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuEnviar, Me.MenuItem44, Me.MnuSolicitudBaja, Me.MnuSolicitudTransferencia, Me.MenuItem46, Me.MnuGeneraAnexo, Me.MenuItem48, Me.MnuActualizar})
        Me.MenuItem2.Text = "Procesos"
        '
        'MnuEnviar
        '
        Me.MnuEnviar.Index = 0
        Me.MnuEnviar.Text = "Enviar Cédulas"
        '
        'MenuItem44
        '
        Me.MenuItem44.Index = 1
        Me.MenuItem44.Text = "-"
        '
        'MnuSolicitudBaja
        '
        Me.MnuSolicitudBaja.Index = 2
        Me.MnuSolicitudBaja.Text = "Solicitud de Baja"
        '
        'MnuSolicitudTransferencia
        '
        Me.MnuSolicitudTransferencia.Index = 3
        Me.MnuSolicitudTransferencia.Text = "Solicitud Transferencia"
        '
        'MenuItem46
        '
        Me.MenuItem46.Index = 4
        Me.MenuItem46.Text = "-"
        '
        'MnuGeneraAnexo
        '
        Me.MnuGeneraAnexo.Index = 5
        Me.MnuGeneraAnexo.Text = "Generar Anexo"
        '
        'MenuItem48
        '
        Me.MenuItem48.Index = 6
        Me.MenuItem48.Text = "-"
        '
        'MnuActualizar
        '
        Me.MnuActualizar.Index = 7
        Me.MnuActualizar.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuActualizaAltas, Me.MnuActualizaBajas, Me.MnuActualizaCambios, Me.MenuItem55, Me.MnuActualizaCatalogos})
        Me.MnuActualizar.Text = "Actualización de Información"
        '
        'MnuActualizaAltas
        '
        Me.MnuActualizaAltas.Index = 0
        Me.MnuActualizaAltas.Text = "Altas"
        '
        'MnuActualizaBajas
        '
        Me.MnuActualizaBajas.Index = 1
        Me.MnuActualizaBajas.Text = "Bajas"
        '
        'MnuActualizaCambios
        '
        Me.MnuActualizaCambios.Index = 2
        Me.MnuActualizaCambios.Text = "Actualizació       n"
        '
        'MenuItem55
        '
        Me.MenuItem55.Index = 3
        Me.MenuItem55.Text = "-"
        '
        'MnuActualizaCatalogos
        '
        Me.MnuActualizaCatalogos.Index = 4
        Me.MnuActualizaCatalogos.Text = "Catálogos"
        '
        'MnuReportes
        '
        Me.MnuReportes.Index = 2
        Me.MnuReportes.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuRepGeneral, Me.MnuRepGeneralxAreas})
        Me.MnuReportes.Text = "Reportes"
        '
        'MnuRepGeneral
        '
        Me.MnuRepGeneral.Index = 0
        Me.MnuRepGeneral.Text = "Generales"
        '
        'MnuRepGeneralxAreas
        '
        Me.MnuRepGeneralxAreas.Index = 1
        Me.MnuRepGeneralxAreas.Text = "Filtrados"
        '
        'MnuUtilerias
        '
        Me.MnuUtilerias.Index = 3
        Me.MnuUtilerias.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuAdministrarUsuarios, Me.MnuConfigurarSistema, Me.MnuConfiguarEncabezado, Me.MnuRespaldarBase, Me.MnuCambioPassword, Me.MenuItem11, Me.MnuCambiarRutaEnvio})
        Me.MnuUtilerias.Text = "Utilerías"
        '
        'MnuAdministrarUsuarios
        '
        Me.MnuAdministrarUsuarios.Index = 0
        Me.MnuAdministrarUsuarios.Text = "Administrar Usuarios"
        '
        'MnuConfigurarSistema
        '
        Me.MnuConfigurarSistema.Index = 1
        Me.MnuConfigurarSistema.Text = "Configuración del Sistema"
        '
        'MnuConfiguarEncabezado
        '
        Me.MnuConfiguarEncabezado.Index = 2
        Me.MnuConfiguarEncabezado.Text = "Establecer Encabezado"
        '
        'MnuRespaldarBase
        '
        Me.MnuRespaldarBase.Index = 3
        Me.MnuRespaldarBase.Text = "Respaldar Base de Datos"
        '
        'MnuCambioPassword
        '
        Me.MnuCambioPassword.Index = 4
        Me.MnuCambioPassword.Text = "Cambiar Password"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 5
        Me.MenuItem11.Text = "-"
        '
        'MnuCambiarRutaEnvio
        '
        Me.MnuCambiarRutaEnvio.Index = 6
        Me.MnuCambiarRutaEnvio.Text = "Ruta de Envío de Cédulas"
        '
        'MnuAcercaDe
        '
        Me.MnuAcercaDe.Index = 4
        Me.MnuAcercaDe.Text = "Acerca de..."
        '
        'MenuP
        '
        Me.MenuP.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuArchivo, Me.MenuItem2, Me.MnuReportes, Me.MnuUtilerias, Me.MnuAcercaDe})
        '
        'MnuRespaldar
        '
        Me.MnuRespaldar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MnuRespaldar.Image = CType(resources.GetObject("MnuRespaldar.Image"), System.Drawing.Image)
        Me.MnuRespaldar.Location = New System.Drawing.Point(0, 0)
        Me.MnuRespaldar.Name = "MnuRespaldar"
        Me.MnuRespaldar.Size = New System.Drawing.Size(904, 725)
        Me.MnuRespaldar.TabIndex = 2
        Me.MnuRespaldar.TabStop = False
        '
        'BarraEstado
        '
        Me.BarraEstado.Location = New System.Drawing.Point(0, 701)
        Me.BarraEstado.Name = "BarraEstado"
        Me.BarraEstado.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.PanelVersion, Me.PanelFecha, Me.PanelGrupo, Me.PanelUsuario, Me.PanelArea})
        Me.BarraEstado.ShowPanels = True
        Me.BarraEstado.Size = New System.Drawing.Size(904, 24)
        Me.BarraEstado.TabIndex = 4
        Me.BarraEstado.Text = "StatusBar1"
        '
        'PanelVersion
        '
        Me.PanelVersion.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.PanelVersion.Text = "Control Vehicular, Ver. 2.0"
        Me.PanelVersion.Width = 147
        '
        'PanelFecha
        '
        Me.PanelFecha.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.PanelFecha.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.PanelFecha.Text = "Date"
        Me.PanelFecha.Width = 38
        '
        'PanelGrupo
        '
        Me.PanelGrupo.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.PanelGrupo.Text = "Grupo"
        Me.PanelGrupo.Width = 46
        '
        'PanelUsuario
        '
        Me.PanelUsuario.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.PanelUsuario.Text = "Nombre del Usuario"
        Me.PanelUsuario.Width = 115
        '
        'PanelArea
        '
        Me.PanelArea.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.PanelArea.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.PanelArea.Text = "StusArea"
        Me.PanelArea.Width = 542
        '
        'FrmMdiPrincipal
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(904, 725)
        Me.Controls.Add(Me.BarraEstado)
        Me.Controls.Add(Me.MnuRespaldar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.MenuP
        Me.Name = "FrmMdiPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Control Vehicular Versión 2.0"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelVersion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelFecha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelArea, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuP As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem44 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem46 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem48 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem55 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuCrearCedulas As System.Windows.Forms.MenuItem
    Friend WithEvents MnuResguardo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSolicitudBaja As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSolicitudTransferencia As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSalir As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuModificar As System.Windows.Forms.MenuItem
    Friend WithEvents BarraEstado As System.Windows.Forms.StatusBar
    Friend WithEvents PanelVersion As System.Windows.Forms.StatusBarPanel
    Friend WithEvents PanelFecha As System.Windows.Forms.StatusBarPanel
    Friend WithEvents PanelGrupo As System.Windows.Forms.StatusBarPanel
    Friend WithEvents PanelUsuario As System.Windows.Forms.StatusBarPanel
    Friend WithEvents PanelArea As System.Windows.Forms.StatusBarPanel
    Friend WithEvents MnuArchivo As System.Windows.Forms.MenuItem
    Friend WithEvents MnuRegistro As System.Windows.Forms.MenuItem
    Friend WithEvents MnuCaptura As System.Windows.Forms.MenuItem
    Friend WithEvents MnuListar As System.Windows.Forms.MenuItem
    Friend WithEvents MnuConsultas As System.Windows.Forms.MenuItem
    Friend WithEvents MnuInactivos As System.Windows.Forms.MenuItem
    Friend WithEvents MnuBitacora As System.Windows.Forms.MenuItem
    Friend WithEvents MnuMantenimiento As System.Windows.Forms.MenuItem
    Friend WithEvents MnuValesGasolina As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuCatalogos As System.Windows.Forms.MenuItem
    Friend WithEvents MnuCerrarSesion As System.Windows.Forms.MenuItem
    Friend WithEvents MnuHistorialVehiculo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuEnviar As System.Windows.Forms.MenuItem
    Friend WithEvents MnuGeneraAnexo As System.Windows.Forms.MenuItem
    Friend WithEvents MnuActualizar As System.Windows.Forms.MenuItem
    Friend WithEvents MnuActualizaAltas As System.Windows.Forms.MenuItem
    Friend WithEvents MnuActualizaBajas As System.Windows.Forms.MenuItem
    Friend WithEvents MnuActualizaCambios As System.Windows.Forms.MenuItem
    Friend WithEvents MnuActualizaCatalogos As System.Windows.Forms.MenuItem
    Friend WithEvents MnuReportes As System.Windows.Forms.MenuItem
    Friend WithEvents MnuRepGeneral As System.Windows.Forms.MenuItem
    Friend WithEvents MnuRepGeneralxAreas As System.Windows.Forms.MenuItem
    Friend WithEvents MnuUtilerias As System.Windows.Forms.MenuItem
    Friend WithEvents MnuAdministrarUsuarios As System.Windows.Forms.MenuItem
    Friend WithEvents MnuConfigurarSistema As System.Windows.Forms.MenuItem
    Friend WithEvents MnuConfiguarEncabezado As System.Windows.Forms.MenuItem
    Friend WithEvents MnuRespaldarBase As System.Windows.Forms.MenuItem
    Friend WithEvents MnuCambioPassword As System.Windows.Forms.MenuItem
    Friend WithEvents MnuCambiarRutaEnvio As System.Windows.Forms.MenuItem
    Friend WithEvents MnuAcercaDe As System.Windows.Forms.MenuItem
    Friend WithEvents MnuRespaldar As System.Windows.Forms.PictureBox

End Class
