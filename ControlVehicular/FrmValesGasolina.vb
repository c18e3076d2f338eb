' Declares the controls and per-instance state of a Windows Forms window. The constructor builds
' the base form and then the controls through InitializeComponent. Dispose releases the components
' container before the base form disposes itself.
Imports System.Data.OleDb

Partial Public Class FrmValesGasolina
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' In Visual Basic, field initializers such as the connection below run after MyBase.New and
    ''' before InitializeComponent.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The container is only released when disposing is True, meaning an explicit Dispose call
    ''' rather than finalization; the Nothing check covers a form with no container, and the base
    ''' class is disposed in every case.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events, and assigning a
    ''' new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ElMenu As System.Windows.Forms.MainMenu
    Friend WithEvents Archivo As System.Windows.Forms.MenuItem
    Friend WithEvents Agregar As System.Windows.Forms.MenuItem
    Friend WithEvents Eliminar As System.Windows.Forms.MenuItem
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Salir As System.Windows.Forms.MenuItem
    Friend WithEvents Buscar As System.Windows.Forms.MenuItem
    Friend WithEvents Reportes As System.Windows.Forms.MenuItem
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents GrdRecibos As System.Windows.Forms.DataGrid
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DtpFec_Entrega As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LvwVales As System.Windows.Forms.ListView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtFolio_Inicial As System.Windows.Forms.TextBox
    Friend WithEvents TxtFolio_Final As System.Windows.Forms.TextBox
    Friend WithEvents TxtNo_Vales As System.Windows.Forms.TextBox
    Friend WithEvents TxtValor_Vale As System.Windows.Forms.TextBox
    Friend WithEvents TxtResguardante As System.Windows.Forms.TextBox
    Friend WithEvents TxtRecibio As System.Windows.Forms.TextBox
    Friend WithEvents TxtUso As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' The connection is created once per form instance from the value Conectar returns, and it is
    ''' not opened here.
    ''' </summary>
    Private Conexion As New OleDb.OleDbConnection(Conectar)
    Private pnOperacion As Byte
    Private pbAvanza As Boolean
    Private pnId_Factura As Integer
    Private pnId_FacturaOriginal as Integer
    ''' <summary>
    ''' Double keeps the cents, so the invoice gets back the amount it was charged.
    ''' </summary>
    Private pnTotalOriginal As Double
    Private pnContador As Short
    Private pbLlenandoDataSet As Boolean
    ''' <summary>
    ''' CreateInstance with lengths 100 and 2 gives zero-based String indices (0 to 99, 0 to 1),
    ''' with every element starting as Nothing.
    ''' </summary>
    Private aFacturas As Array = Array.CreateInstance(GetType(String), 100, 2)

End Class
