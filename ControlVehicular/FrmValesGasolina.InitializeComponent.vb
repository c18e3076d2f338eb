Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Partial Public Class FrmValesGasolina
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmValesGasolina))
        Me.ElMenu = New System.Windows.Forms.MainMenu()
        Me.Archivo = New System.Windows.Forms.MenuItem()
        Me.Agregar = New System.Windows.Forms.MenuItem()
        Me.Modificar = New System.Windows.Forms.MenuItem()
        Me.Eliminar = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.Buscar = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.Grabar = New System.Windows.Forms.MenuItem()
        Me.Cancelar = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.Imprimir = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.Actualizar = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.Salir = New System.Windows.Forms.MenuItem()
        Me.Reportes = New System.Windows.Forms.MenuItem()
        Me.ReporteValesGasGeneral = New System.Windows.Forms.MenuItem()
        Me.ReporteValesGasNoEconomico = New System.Windows.Forms.MenuItem()
        Me.ReporteValesGasUbicacion = New System.Windows.Forms.MenuItem()
        Me.ReporteValesGasNoFolio = New System.Windows.Forms.MenuItem()
        Me.ReporteValesGasDotacionSem = New System.Windows.Forms.MenuItem()
        Me.ReporteValesGasDotacionMen = New System.Windows.Forms.MenuItem()
        Me.SubMenBitacora = New System.Windows.Forms.MenuItem()
        Me.BitacoraFactura = New System.Windows.Forms.MenuItem()
        Me.BitacoraFecha = New System.Windows.Forms.MenuItem()
        Me.ReporteValesGasolina = New System.Windows.Forms.MenuItem()
        Me.ReporteListadoFacturas = New System.Windows.Forms.MenuItem()
        Me.GrdRecibos = New System.Windows.Forms.DataGrid()
        Me.RecibosValesGasolina = New System.Windows.Forms.DataGridTableStyle()
        Me.FolioRecibo = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.No_Economico = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.Fec_Entrega = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.Folio_Inicial = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.Folio_Final = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.No_Vales = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.Valor_Vale = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.NoFactura = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.Id_Factura = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.Compañia = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.Uso = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.Recibio = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.Subfolio = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.Observaciones = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.KmAnterior = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.KmActual = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.GpbDatosVales = New System.Windows.Forms.GroupBox()
        Me.BtnEliminarVale = New System.Windows.Forms.Button()
        Me.BtnAgregarVales = New System.Windows.Forms.Button()
        Me.TxtValor_Vale = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtNo_Vales = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtFolio_Final = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtFolio_Inicial = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DtpFec_Entrega = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LvwVales = New System.Windows.Forms.ListView()
        Me.LvwFolio_Inicial = New System.Windows.Forms.ColumnHeader()
        Me.LvwFolio_Final = New System.Windows.Forms.ColumnHeader()
        Me.LvwNo_Vales = New System.Windows.Forms.ColumnHeader()
        Me.LvwValor_Vale = New System.Windows.Forms.ColumnHeader()
        Me.LvwTotal = New System.Windows.Forms.ColumnHeader()
        Me.LvwNoFactura = New System.Windows.Forms.ColumnHeader()
        Me.PnlDatosGrals = New System.Windows.Forms.Panel()
        Me.TxtTotalenVales = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtMontoDisponible = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtFolioRecibo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnAgregarFactura = New System.Windows.Forms.Button()
        Me.CmbNoFactura = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtNo_Economico = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtObservaciones = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtResguardante = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtRecibio = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtUso = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtKmActual = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtKmAnterior = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        CType(Me.GrdRecibos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GpbDatosVales.SuspendLayout()
        Me.PnlDatosGrals.SuspendLayout()
        Me.SuspendLayout()
        '
        'ElMenu
        '
        Me.ElMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Archivo, Me.Reportes})
        '
        'Archivo
        '
        Me.Archivo.Index = 0
        Me.Archivo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Agregar, Me.Modificar, Me.Eliminar, Me.MenuItem1, Me.Buscar, Me.MenuItem2, Me.Grabar, Me.Cancelar, Me.MenuItem3, Me.Imprimir, Me.MenuItem4, Me.Actualizar, Me.MenuItem6, Me.Salir})
        Me.Archivo.Text = "Archivo"
        '
        'Agregar
        '
        Me.Agregar.Index = 0
        Me.Agregar.Text = "Agregar"
        '
        'Modificar
        '
        Me.Modificar.Index = 1
        Me.Modificar.Text = "Modificar"
        '
        'Eliminar
        '
        Me.Eliminar.Index = 2
        Me.Eliminar.Text = "Eliminar"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        Me.MenuItem1.Text = "-"
        '
        'Buscar
        '
        Me.Buscar.Index = 4
        Me.Buscar.Text = "Buscar"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 5
        Me.MenuItem2.Text = "-"
        '
        'Grabar
        '
        Me.Grabar.Index = 6
        Me.Grabar.Text = "Grabar"
        '
        'Cancelar
        '
        Me.Cancelar.Index = 7
        Me.Cancelar.Text = "Cancelar"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 8
        Me.MenuItem3.Text = "-"
        '
        'Imprimir
        '
        Me.Imprimir.Index = 9
        Me.Imprimir.Text = "Imprimir vale"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 10
        Me.MenuItem4.Text = "-"
        '
        'Actualizar
        '
        Me.Actualizar.Index = 11
        Me.Actualizar.Text = "Actualizar"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 12
        Me.MenuItem6.Text = "-"
        '
        'Salir
        '
        Me.Salir.Index = 13
        Me.Salir.Text = "Salir"
        '
        'Reportes
        '
        Me.Reportes.Index = 1
        Me.Reportes.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ReporteValesGasGeneral, Me.ReporteValesGasNoEconomico, Me.ReporteValesGasUbicacion, Me.ReporteValesGasNoFolio, Me.ReporteValesGasDotacionSem, Me.ReporteValesGasDotacionMen, Me.SubMenBitacora, Me.ReporteValesGasolina, Me.ReporteListadoFacturas})
        Me.Reportes.Text = "Reportes"
        '
        'ReporteValesGasGeneral
        '
        Me.ReporteValesGasGeneral.Index = 0
        Me.ReporteValesGasGeneral.Text = "General"
        '
        'ReporteValesGasNoEconomico
        '
        Me.ReporteValesGasNoEconomico.Index = 1
        Me.ReporteValesGasNoEconomico.Text = "No. Económico"
        '
        'ReporteValesGasUbicacion
        '
        Me.ReporteValesGasUbicacion.Index = 2
        Me.ReporteValesGasUbicacion.Text = "Ubicación"
        '
        'ReporteValesGasNoFolio
        '
        Me.ReporteValesGasNoFolio.Index = 3
        Me.ReporteValesGasNoFolio.Text = "Consecutivo de Folios"
        '
        'ReporteValesGasDotacionSem
        '
        Me.ReporteValesGasDotacionSem.Index = 4
        Me.ReporteValesGasDotacionSem.Text = "Dotación Semanal"
        '
        'ReporteValesGasDotacionMen
        '
        Me.ReporteValesGasDotacionMen.Index = 5
        Me.ReporteValesGasDotacionMen.Text = "Dotación Mensual"
        '
        'SubMenBitacora
        '
        Me.SubMenBitacora.Index = 6
        Me.SubMenBitacora.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.BitacoraFactura, Me.BitacoraFecha})
        Me.SubMenBitacora.Text = "Bitacora"
        '
        'BitacoraFactura
        '
        Me.BitacoraFactura.Index = 0
        Me.BitacoraFactura.Text = "Por Factura"
        '
        'BitacoraFecha
        '
        Me.BitacoraFecha.Index = 1
        Me.BitacoraFecha.Text = "Por Fecha de Entrega"
        '
        'ReporteValesGasolina
        '
        Me.ReporteValesGasolina.Index = 7
        Me.ReporteValesGasolina.Text = "Imprimir Vale"
        '
        'ReporteListadoFacturas
        '
        Me.ReporteListadoFacturas.Index = 8
        Me.ReporteListadoFacturas.Text = "Listado de Facturas"
        '
        'GrdRecibos
        '
        Me.GrdRecibos.CaptionText = "RECIBOS DE VALES"
        Me.GrdRecibos.DataMember = ""
        Me.GrdRecibos.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdRecibos.Location = New System.Drawing.Point(16, 328)
        Me.GrdRecibos.Name = "GrdRecibos"
        Me.GrdRecibos.ReadOnly = True
        Me.GrdRecibos.Size = New System.Drawing.Size(616, 128)
        Me.GrdRecibos.TabIndex = 15
        Me.GrdRecibos.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.RecibosValesGasolina})
        '
        'RecibosValesGasolina
        '
        Me.RecibosValesGasolina.DataGrid = Me.GrdRecibos
        Me.RecibosValesGasolina.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.FolioRecibo, Me.No_Economico, Me.Fec_Entrega, Me.Folio_Inicial, Me.Folio_Final, Me.No_Vales, Me.Valor_Vale, Me.NoFactura, Me.Id_Factura, Me.Compañia, Me.Uso, Me.Recibio, Me.Subfolio, Me.Observaciones, Me.KmAnterior, Me.KmActual})
        Me.RecibosValesGasolina.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.RecibosValesGasolina.MappingName = "Tbl_ValesGasolina"
        '
        'FolioRecibo
        '
        Me.FolioRecibo.Format = ""
        Me.FolioRecibo.FormatInfo = Nothing
        Me.FolioRecibo.HeaderText = "No. recibo"
        Me.FolioRecibo.MappingName = "FolioRecibo"
        Me.FolioRecibo.NullText = ""
        Me.FolioRecibo.Width = 60
        '
        'No_Economico
        '
        Me.No_Economico.Format = ""
        Me.No_Economico.FormatInfo = Nothing
        Me.No_Economico.HeaderText = "No. economico"
        Me.No_Economico.MappingName = "No_Economico"
        Me.No_Economico.NullText = ""
        Me.No_Economico.Width = 85
        '
        'Fec_Entrega
        '
        Me.Fec_Entrega.Format = ""
        Me.Fec_Entrega.FormatInfo = Nothing
        Me.Fec_Entrega.HeaderText = "Fec. entrega"
        Me.Fec_Entrega.MappingName = "Fec_Entrega"
        Me.Fec_Entrega.NullText = ""
        Me.Fec_Entrega.Width = 70
        '
        'Folio_Inicial
        '
        Me.Folio_Inicial.Format = ""
        Me.Folio_Inicial.FormatInfo = Nothing
        Me.Folio_Inicial.HeaderText = "Folio inicial"
        Me.Folio_Inicial.MappingName = "Folio_Inicial"
        Me.Folio_Inicial.NullText = ""
        Me.Folio_Inicial.Width = 65
        '
        'Folio_Final
        '
        Me.Folio_Final.Format = ""
        Me.Folio_Final.FormatInfo = Nothing
        Me.Folio_Final.HeaderText = "Folio final"
        Me.Folio_Final.MappingName = "Folio_Final"
        Me.Folio_Final.NullText = ""
        Me.Folio_Final.Width = 65
        '
        'No_Vales
        '
        Me.No_Vales.Format = ""
        Me.No_Vales.FormatInfo = Nothing
        Me.No_Vales.HeaderText = "No. vales"
        Me.No_Vales.MappingName = "No_Vales"
        Me.No_Vales.NullText = ""
        Me.No_Vales.Width = 55
        '
        'Valor_Vale
        '
        Me.Valor_Vale.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.Valor_Vale.Format = "#,##0.#0"
        Me.Valor_Vale.FormatInfo = Nothing
        Me.Valor_Vale.HeaderText = "Valor del vale"
        Me.Valor_Vale.MappingName = "Valor_Vale"
        Me.Valor_Vale.NullText = "0"
        Me.Valor_Vale.Width = 75
        '
        'NoFactura
        '
        Me.NoFactura.Format = ""
        Me.NoFactura.FormatInfo = Nothing
        Me.NoFactura.HeaderText = "No. Factura"
        Me.NoFactura.MappingName = "NoFactura"
        Me.NoFactura.NullText = ""
        Me.NoFactura.Width = 65
        '
        'Id_Factura
        '
        Me.Id_Factura.Format = ""
        Me.Id_Factura.FormatInfo = Nothing
        Me.Id_Factura.HeaderText = "Id"
        Me.Id_Factura.MappingName = "Id_Factura"
        Me.Id_Factura.NullText = ""
        Me.Id_Factura.Width = 20
        '
        'Compañia
        '
        Me.Compañia.Format = ""
        Me.Compañia.FormatInfo = Nothing
        Me.Compañia.HeaderText = "Compañia"
        Me.Compañia.MappingName = "Compañia"
        Me.Compañia.NullText = ""
        Me.Compañia.Width = 300
        '
        'Uso
        '
        Me.Uso.Format = ""
        Me.Uso.FormatInfo = Nothing
        Me.Uso.HeaderText = "Tipo de uso"
        Me.Uso.MappingName = "Uso"
        Me.Uso.NullText = ""
        Me.Uso.Width = 150
        '
        'Recibio
        '
        Me.Recibio.Format = ""
        Me.Recibio.FormatInfo = Nothing
        Me.Recibio.HeaderText = "Recibe"
        Me.Recibio.MappingName = "Recibio"
        Me.Recibio.NullText = ""
        Me.Recibio.Width = 150
        '
        'Subfolio
        '
        Me.Subfolio.Format = ""
        Me.Subfolio.FormatInfo = Nothing
        Me.Subfolio.HeaderText = "Subfolio"
        Me.Subfolio.MappingName = "Subfolio"
        Me.Subfolio.NullText = ""
        Me.Subfolio.Width = 65
        '
        'Observaciones
        '
        Me.Observaciones.Format = ""
        Me.Observaciones.FormatInfo = Nothing
        Me.Observaciones.HeaderText = "Observaciones"
        Me.Observaciones.MappingName = "Observaciones"
        Me.Observaciones.NullText = ""
        Me.Observaciones.Width = 95
        '
        'KmAnterior
        '
        Me.KmAnterior.Format = "#,##0.#0"
        Me.KmAnterior.FormatInfo = Nothing
        Me.KmAnterior.HeaderText = "Km. Anterior"
        Me.KmAnterior.MappingName = "KmAnterior"
        Me.KmAnterior.NullText = ""
        Me.KmAnterior.Width = 85
        '
        'KmActual
        '
        Me.KmActual.Format = "#,##0.#0"
        Me.KmActual.FormatInfo = Nothing
        Me.KmActual.HeaderText = "Km. Actual"
        Me.KmActual.MappingName = "KmActual"
        Me.KmActual.NullText = ""
        Me.KmActual.Width = 75
        '
        'GpbDatosVales
        '
        Me.GpbDatosVales.Controls.Add(Me.BtnEliminarVale)
        Me.GpbDatosVales.Controls.Add(Me.BtnAgregarVales)
        Me.GpbDatosVales.Controls.Add(Me.TxtValor_Vale)
        Me.GpbDatosVales.Controls.Add(Me.Label11)
        Me.GpbDatosVales.Controls.Add(Me.TxtNo_Vales)
        Me.GpbDatosVales.Controls.Add(Me.Label10)
        Me.GpbDatosVales.Controls.Add(Me.TxtFolio_Final)
        Me.GpbDatosVales.Controls.Add(Me.Label9)
        Me.GpbDatosVales.Controls.Add(Me.TxtFolio_Inicial)
        Me.GpbDatosVales.Controls.Add(Me.Label8)
        Me.GpbDatosVales.Controls.Add(Me.DtpFec_Entrega)
        Me.GpbDatosVales.Controls.Add(Me.Label7)
        Me.GpbDatosVales.Controls.Add(Me.LvwVales)
        Me.GpbDatosVales.Location = New System.Drawing.Point(16, 56)
        Me.GpbDatosVales.Name = "GpbDatosVales"
        Me.GpbDatosVales.Size = New System.Drawing.Size(616, 162)
        Me.GpbDatosVales.TabIndex = 0
        Me.GpbDatosVales.TabStop = False
        Me.GpbDatosVales.Text = " Vales de Gasolina "
        '
        'BtnEliminarVale
        '
        Me.BtnEliminarVale.Location = New System.Drawing.Point(264, 129)
        Me.BtnEliminarVale.Name = "BtnEliminarVale"
        Me.BtnEliminarVale.Size = New System.Drawing.Size(64, 21)
        Me.BtnEliminarVale.TabIndex = 8
        Me.BtnEliminarVale.Text = "&Eliminar"
        '
        'BtnAgregarVales
        '
        Me.BtnAgregarVales.Location = New System.Drawing.Point(200, 129)
        Me.BtnAgregarVales.Name = "BtnAgregarVales"
        Me.BtnAgregarVales.Size = New System.Drawing.Size(64, 21)
        Me.BtnAgregarVales.TabIndex = 7
        Me.BtnAgregarVales.Text = "&Agregar"
        '
        'TxtValor_Vale
        '
        Me.TxtValor_Vale.Location = New System.Drawing.Point(104, 129)
        Me.TxtValor_Vale.Name = "TxtValor_Vale"
        Me.TxtValor_Vale.Size = New System.Drawing.Size(64, 20)
        Me.TxtValor_Vale.TabIndex = 6
        Me.TxtValor_Vale.Text = ""
        Me.TxtValor_Vale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(104, 113)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 16)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "Valor de c/vale:"
        '
        'TxtNo_Vales
        '
        Me.TxtNo_Vales.Location = New System.Drawing.Point(16, 129)
        Me.TxtNo_Vales.Name = "TxtNo_Vales"
        Me.TxtNo_Vales.ReadOnly = True
        Me.TxtNo_Vales.Size = New System.Drawing.Size(64, 20)
        Me.TxtNo_Vales.TabIndex = 18
        Me.TxtNo_Vales.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 113)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 16)
        Me.Label10.TabIndex = 35
        Me.Label10.Text = "No. Vales:"
        '
        'TxtFolio_Final
        '
        Me.TxtFolio_Final.Location = New System.Drawing.Point(104, 81)
        Me.TxtFolio_Final.Name = "TxtFolio_Final"
        Me.TxtFolio_Final.Size = New System.Drawing.Size(64, 20)
        Me.TxtFolio_Final.TabIndex = 5
        Me.TxtFolio_Final.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(104, 65)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "al folio:"
        '
        'TxtFolio_Inicial
        '
        Me.TxtFolio_Inicial.Location = New System.Drawing.Point(16, 81)
        Me.TxtFolio_Inicial.Name = "TxtFolio_Inicial"
        Me.TxtFolio_Inicial.Size = New System.Drawing.Size(64, 20)
        Me.TxtFolio_Inicial.TabIndex = 4
        Me.TxtFolio_Inicial.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 16)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Del folio:"
        '
        'DtpFec_Entrega
        '
        Me.DtpFec_Entrega.CustomFormat = "dd/MM/aaaa"
        Me.DtpFec_Entrega.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpFec_Entrega.Location = New System.Drawing.Point(16, 33)
        Me.DtpFec_Entrega.Name = "DtpFec_Entrega"
        Me.DtpFec_Entrega.Size = New System.Drawing.Size(112, 20)
        Me.DtpFec_Entrega.TabIndex = 3
        Me.DtpFec_Entrega.Value = New Date(2005, 10, 7, 16, 29, 5, 861)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 16)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "Fecha de Entrega:"
        '
        'LvwVales
        '
        Me.LvwVales.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LvwFolio_Inicial, Me.LvwFolio_Final, Me.LvwNo_Vales, Me.LvwValor_Vale, Me.LvwTotal, Me.LvwNoFactura})
        Me.LvwVales.FullRowSelect = True
        Me.LvwVales.GridLines = True
        Me.LvwVales.Location = New System.Drawing.Point(200, 15)
        Me.LvwVales.MultiSelect = False
        Me.LvwVales.Name = "LvwVales"
        Me.LvwVales.Size = New System.Drawing.Size(408, 107)
        Me.LvwVales.TabIndex = 9
        '
        'LvwFolio_Inicial
        '
        Me.LvwFolio_Inicial.Text = "Folio inicial"
        Me.LvwFolio_Inicial.Width = 65
        '
        'LvwFolio_Final
        '
        Me.LvwFolio_Final.Text = "Folio final"
        Me.LvwFolio_Final.Width = 65
        '
        'LvwNo_Vales
        '
        Me.LvwNo_Vales.Text = "No. vales"
        Me.LvwNo_Vales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LvwValor_Vale
        '
        Me.LvwValor_Vale.Text = "Valor"
        Me.LvwValor_Vale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LvwValor_Vale.Width = 75
        '
        'LvwTotal
        '
        Me.LvwTotal.Text = "Total"
        Me.LvwTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LvwTotal.Width = 75
        '
        'LvwNoFactura
        '
        Me.LvwNoFactura.Text = "Id factura"
        Me.LvwNoFactura.Width = 64
        '
        'PnlDatosGrals
        '
        Me.PnlDatosGrals.Controls.Add(Me.TxtTotalenVales)
        Me.PnlDatosGrals.Controls.Add(Me.Label5)
        Me.PnlDatosGrals.Controls.Add(Me.TxtMontoDisponible)
        Me.PnlDatosGrals.Controls.Add(Me.Label3)
        Me.PnlDatosGrals.Controls.Add(Me.TxtFolioRecibo)
        Me.PnlDatosGrals.Controls.Add(Me.Label6)
        Me.PnlDatosGrals.Controls.Add(Me.BtnAgregarFactura)
        Me.PnlDatosGrals.Controls.Add(Me.CmbNoFactura)
        Me.PnlDatosGrals.Controls.Add(Me.Label2)
        Me.PnlDatosGrals.Controls.Add(Me.TxtNo_Economico)
        Me.PnlDatosGrals.Controls.Add(Me.Label1)
        Me.PnlDatosGrals.Controls.Add(Me.TxtObservaciones)
        Me.PnlDatosGrals.Controls.Add(Me.Label16)
        Me.PnlDatosGrals.Controls.Add(Me.TxtResguardante)
        Me.PnlDatosGrals.Controls.Add(Me.Label17)
        Me.PnlDatosGrals.Controls.Add(Me.TxtRecibio)
        Me.PnlDatosGrals.Controls.Add(Me.Label15)
        Me.PnlDatosGrals.Controls.Add(Me.TxtUso)
        Me.PnlDatosGrals.Controls.Add(Me.Label14)
        Me.PnlDatosGrals.Controls.Add(Me.TxtKmActual)
        Me.PnlDatosGrals.Controls.Add(Me.Label13)
        Me.PnlDatosGrals.Controls.Add(Me.TxtKmAnterior)
        Me.PnlDatosGrals.Controls.Add(Me.Label12)
        Me.PnlDatosGrals.Location = New System.Drawing.Point(8, 0)
        Me.PnlDatosGrals.Name = "PnlDatosGrals"
        Me.PnlDatosGrals.Size = New System.Drawing.Size(632, 320)
        Me.PnlDatosGrals.TabIndex = 0
        '
        'TxtTotalenVales
        '
        Me.TxtTotalenVales.Location = New System.Drawing.Point(531, 24)
        Me.TxtTotalenVales.Name = "TxtTotalenVales"
        Me.TxtTotalenVales.ReadOnly = True
        Me.TxtTotalenVales.Size = New System.Drawing.Size(93, 20)
        Me.TxtTotalenVales.TabIndex = 17
        Me.TxtTotalenVales.Text = ""
        Me.TxtTotalenVales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(531, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = "Total en Vales:"
        '
        'TxtMontoDisponible
        '
        Me.TxtMontoDisponible.Location = New System.Drawing.Point(436, 24)
        Me.TxtMontoDisponible.Name = "TxtMontoDisponible"
        Me.TxtMontoDisponible.ReadOnly = True
        Me.TxtMontoDisponible.Size = New System.Drawing.Size(93, 20)
        Me.TxtMontoDisponible.TabIndex = 16
        Me.TxtMontoDisponible.Text = ""
        Me.TxtMontoDisponible.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(436, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 16)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "Disponible:"
        '
        'TxtFolioRecibo
        '
        Me.TxtFolioRecibo.Enabled = False
        Me.TxtFolioRecibo.Location = New System.Drawing.Point(8, 24)
        Me.TxtFolioRecibo.MaxLength = 10
        Me.TxtFolioRecibo.Name = "TxtFolioRecibo"
        Me.TxtFolioRecibo.Size = New System.Drawing.Size(48, 20)
        Me.TxtFolioRecibo.TabIndex = 0
        Me.TxtFolioRecibo.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 16)
        Me.Label6.TabIndex = 76
        Me.Label6.Text = "No. Folio:"
        '
        'BtnAgregarFactura
        '
        Me.BtnAgregarFactura.Location = New System.Drawing.Point(408, 24)
        Me.BtnAgregarFactura.Name = "BtnAgregarFactura"
        Me.BtnAgregarFactura.Size = New System.Drawing.Size(22, 21)
        Me.BtnAgregarFactura.TabIndex = 75
        Me.BtnAgregarFactura.Text = "..."
        '
        'CmbNoFactura
        '
        Me.CmbNoFactura.DropDownWidth = 421
        Me.CmbNoFactura.Location = New System.Drawing.Point(168, 24)
        Me.CmbNoFactura.Name = "CmbNoFactura"
        Me.CmbNoFactura.Size = New System.Drawing.Size(240, 21)
        Me.CmbNoFactura.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(168, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 16)
        Me.Label2.TabIndex = 70
        Me.Label2.Text = "No. Factura:"
        '
        'TxtNo_Economico
        '
        Me.TxtNo_Economico.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNo_Economico.Location = New System.Drawing.Point(64, 24)
        Me.TxtNo_Economico.MaxLength = 11
        Me.TxtNo_Economico.Name = "TxtNo_Economico"
        Me.TxtNo_Economico.Size = New System.Drawing.Size(96, 20)
        Me.TxtNo_Economico.TabIndex = 1
        Me.TxtNo_Economico.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(64, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 16)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "No. Ecocómico:"
        '
        'TxtObservaciones
        '
        Me.TxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtObservaciones.Location = New System.Drawing.Point(432, 296)
        Me.TxtObservaciones.Name = "TxtObservaciones"
        Me.TxtObservaciones.Size = New System.Drawing.Size(192, 20)
        Me.TxtObservaciones.TabIndex = 14
        Me.TxtObservaciones.Text = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(432, 280)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(83, 16)
        Me.Label16.TabIndex = 64
        Me.Label16.Text = "Observaciones:"
        '
        'TxtResguardante
        '
        Me.TxtResguardante.Location = New System.Drawing.Point(232, 296)
        Me.TxtResguardante.Name = "TxtResguardante"
        Me.TxtResguardante.ReadOnly = True
        Me.TxtResguardante.Size = New System.Drawing.Size(192, 20)
        Me.TxtResguardante.TabIndex = 19
        Me.TxtResguardante.Text = ""
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(232, 280)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 16)
        Me.Label17.TabIndex = 63
        Me.Label17.Text = "Resguardado por:"
        '
        'TxtRecibio
        '
        Me.TxtRecibio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRecibio.Location = New System.Drawing.Point(432, 248)
        Me.TxtRecibio.Name = "TxtRecibio"
        Me.TxtRecibio.Size = New System.Drawing.Size(192, 20)
        Me.TxtRecibio.TabIndex = 13
        Me.TxtRecibio.Text = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(432, 232)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 16)
        Me.Label15.TabIndex = 62
        Me.Label15.Text = "Recibe:"
        '
        'TxtUso
        '
        Me.TxtUso.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtUso.Location = New System.Drawing.Point(232, 248)
        Me.TxtUso.Name = "TxtUso"
        Me.TxtUso.Size = New System.Drawing.Size(192, 20)
        Me.TxtUso.TabIndex = 12
        Me.TxtUso.Text = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(232, 232)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 61
        Me.Label14.Text = "Utilizados en:"
        '
        'TxtKmActual
        '
        Me.TxtKmActual.Location = New System.Drawing.Point(120, 248)
        Me.TxtKmActual.Name = "TxtKmActual"
        Me.TxtKmActual.Size = New System.Drawing.Size(93, 20)
        Me.TxtKmActual.TabIndex = 11
        Me.TxtKmActual.Text = ""
        Me.TxtKmActual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(120, 232)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(97, 16)
        Me.Label13.TabIndex = 60
        Me.Label13.Text = "Kilometraje actual:"
        '
        'TxtKmAnterior
        '
        Me.TxtKmAnterior.Location = New System.Drawing.Point(8, 248)
        Me.TxtKmAnterior.Name = "TxtKmAnterior"
        Me.TxtKmAnterior.Size = New System.Drawing.Size(93, 20)
        Me.TxtKmAnterior.TabIndex = 10
        Me.TxtKmAnterior.Text = ""
        Me.TxtKmAnterior.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 232)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(106, 16)
        Me.Label12.TabIndex = 59
        Me.Label12.Text = "Kilometraje anterior:"
        '
        'FrmValesGasolina
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(648, 465)
        Me.Controls.Add(Me.GpbDatosVales)
        Me.Controls.Add(Me.GrdRecibos)
        Me.Controls.Add(Me.PnlDatosGrals)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.ElMenu
        Me.Name = "FrmValesGasolina"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Control de Vales de Gasolina"
        CType(Me.GrdRecibos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GpbDatosVales.ResumeLayout(False)
        Me.PnlDatosGrals.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
