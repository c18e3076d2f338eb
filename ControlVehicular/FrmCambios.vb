' Declares the state behind a Windows Forms form that holds vehicle-related inputs: two public
' string fields, the designer's component container, and many WithEvents control fields such as
' text boxes, combo boxes, radio buttons, date pickers, tab pages, a list view and a main menu.
' The constructor runs the base form setup and then InitializeComponent, and only after that
' should the control fields be used. Dispose releases the component container before handing off
' to the base form. Option Strict Off permits late binding and implicit narrowing conversions in
' this class, while Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On 
Imports System.Data.SqlClient
Partial Public Class FrmCambios
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Public, so any code holding the form instance can set it; until assigned it is Nothing.
    ''' </summary>
    Public psTipMov As String
    ''' <summary>
    ''' Like psTipMov, this is a public string with no initializer, so it reads as Nothing until a
    ''' caller assigns it.
    ''' </summary>
    Public psCveDep As String
#Region " Código generado por el Diseñador de Windows Forms "
	
	''' <summary>
	''' The base constructor must run before InitializeComponent, and the WithEvents fields below
	''' stay Nothing until they are assigned, so setup code that touches controls belongs after that
	''' call.
	''' </summary>
	Public Sub New()
		MyBase.New()
		
		'El Diseñador de Windows Forms requiere esta llamada.
		InitializeComponent()
		
		'Agregar cualquier inicialización después de la llamada a InitializeComponent()
		
	End Sub
	
	'Form reemplaza a Dispose para limpiar la lista de componentes.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' disposing is True only on an explicit Dispose call and not during finalization, so
		' managed components are released only on that path.
		If disposing Then
			' The container can be Nothing when no non-control component was ever placed in it, so
			' it is checked before use.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' This runs on both paths, letting the base Form release its window handle and child
		' controls whatever the value of disposing.
		MyBase.Dispose(disposing)
	End Sub
	
	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer
	
	''' <summary>
	''' WithEvents lets methods with Handles clauses bind to these fields, and assigning a new
	''' object to a field moves those handlers to it.
	''' </summary>
	Friend WithEvents ListView1 As System.Windows.Forms.ListView
	Friend WithEvents BtnAgregar As System.Windows.Forms.Button
	''' <summary>
	''' MainMenu and MenuItem are the older Windows Forms menu classes, not MenuStrip.
	''' </summary>
	Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
	Friend WithEvents MnuGuardar As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
	Friend WithEvents MnuSalir As System.Windows.Forms.MenuItem
	Friend WithEvents Label27 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents LblNombreImagen As System.Windows.Forms.Label
	Friend WithEvents TxtEconomico As System.Windows.Forms.TextBox
	Friend WithEvents BtnAdelante As System.Windows.Forms.Button
	Friend WithEvents CmbClasificacion As System.Windows.Forms.ComboBox
	Friend WithEvents BtnDelete As System.Windows.Forms.Button
	''' <summary>
	''' TabAltas and TabControl1 are two separate tab controls, each owning its own set of TabPage
	''' fields.
	''' </summary>
	Friend WithEvents TabAltas As System.Windows.Forms.TabControl
	Friend WithEvents TabVehiculo As System.Windows.Forms.TabPage
	Friend WithEvents TxtObservaciones As System.Windows.Forms.TextBox
	Friend WithEvents LblObservaciones As System.Windows.Forms.Label
	Friend WithEvents GpBoxDatosVehiculos1 As System.Windows.Forms.GroupBox
	Friend WithEvents TxtPlacas As System.Windows.Forms.TextBox
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents TxtMotor As System.Windows.Forms.TextBox
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents CmbEmpleado As System.Windows.Forms.ComboBox
	Friend WithEvents CmbProveedor As System.Windows.Forms.ComboBox
	Friend WithEvents CmbNoCilindros As System.Windows.Forms.ComboBox
	Friend WithEvents Label34 As System.Windows.Forms.Label
	Friend WithEvents Label35 As System.Windows.Forms.Label
	Friend WithEvents Label36 As System.Windows.Forms.Label
	Friend WithEvents Label37 As System.Windows.Forms.Label
	Friend WithEvents TxtKilometrajeInicial As System.Windows.Forms.TextBox
	Friend WithEvents GpoLlantas As System.Windows.Forms.GroupBox
	''' <summary>
	''' RadioButtons clear each other only among siblings in the same parent container, so these
	''' three act as one choice only while they share GpoLlantas or another single parent.
	''' </summary>
	Friend WithEvents RbLlantasM As System.Windows.Forms.RadioButton
	Friend WithEvents RbLlantasR As System.Windows.Forms.RadioButton
	Friend WithEvents RbLlantasB As System.Windows.Forms.RadioButton
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents GpoFrenos As System.Windows.Forms.GroupBox
	Friend WithEvents Label33 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label40 As System.Windows.Forms.Label
	Friend WithEvents RbFrenosM As System.Windows.Forms.RadioButton
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label30 As System.Windows.Forms.Label
	Friend WithEvents Label29 As System.Windows.Forms.Label
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents Label25 As System.Windows.Forms.Label
	Friend WithEvents Label24 As System.Windows.Forms.Label
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents TabResguardo As System.Windows.Forms.TabPage
	Friend WithEvents TabAdquisicion As System.Windows.Forms.TabPage
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents TxtJefe As System.Windows.Forms.TextBox
	Friend WithEvents LblArea As System.Windows.Forms.Label
	Friend WithEvents TxtTitular As System.Windows.Forms.TextBox
	Friend WithEvents TxtRFC As System.Windows.Forms.TextBox
	''' <summary>
	''' A DateTimePicker always holds a date value, so an unset date cannot be told apart unless its
	''' check box is enabled.
	''' </summary>
	Friend WithEvents DtFechaResguardo As System.Windows.Forms.DateTimePicker
	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents TxtPuesto As System.Windows.Forms.TextBox
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Friend WithEvents TxtUbicacion As System.Windows.Forms.TextBox
	Friend WithEvents GpoSistElect As System.Windows.Forms.TabPage
	Friend WithEvents DtFechaFactura As System.Windows.Forms.DateTimePicker
	Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents GpoEmpleado As System.Windows.Forms.GroupBox
	Friend WithEvents GpoTitulares As System.Windows.Forms.GroupBox
	Friend WithEvents TxtFactura As System.Windows.Forms.TextBox
	Friend WithEvents TxtImporte As System.Windows.Forms.TextBox
	Friend WithEvents GpoFactura As System.Windows.Forms.GroupBox
	Friend WithEvents TxtColor As System.Windows.Forms.TextBox
	Friend WithEvents TxtPedido As System.Windows.Forms.TextBox
	Friend WithEvents GpBoxDatosVehiculo2 As System.Windows.Forms.GroupBox
	Friend WithEvents CmbMunicipio As System.Windows.Forms.ComboBox
	Friend WithEvents CmbNoPuertas As System.Windows.Forms.ComboBox
	Friend WithEvents CmbModelo As System.Windows.Forms.ComboBox
	Friend WithEvents CmbClase As System.Windows.Forms.ComboBox
	Friend WithEvents CmbCapacidad As System.Windows.Forms.ComboBox
	Friend WithEvents CmbTipo As System.Windows.Forms.ComboBox
	Friend WithEvents TxtSerie As System.Windows.Forms.TextBox
	Friend WithEvents GpoPedido As System.Windows.Forms.GroupBox
	Friend WithEvents CmbMarca As System.Windows.Forms.ComboBox
	Friend WithEvents CmbLinea As System.Windows.Forms.ComboBox
	Friend WithEvents TxtRequisicion As System.Windows.Forms.TextBox
#End Region
	
End Class
