Option Strict Off
Option Explicit On 
''' <summary>
''' Hidden rather than closed (DialogResult ends ShowDialog and hides the form; under Mono, Hide would
''' leave the caller disabled), so the caller can read pubSeleccionar and the selected row afterwards.
''' </summary>
Public Class FrmBuscarVehiculo

    Public pubSeleccionar As Boolean

    Public Sub New()
        MyBase.New()
        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        'Agregar cualquier código de inicialización después de la llamada a InitializeComponent
    End Sub

    ''' <summary>
    ''' Load fires only on the first showing, so a reused instance keeps its first list. Left joins
    ''' keep vehicles that lack a type or make.
    ''' </summary>
    Private Sub FrmBuscarVehiculo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '*****************************************************************
        ' Eventos de carga
        '*****************************************************************

        LlenarlistViewVehiculos(Me.lvwVehiculos, "SELECT " _
                            & "a.No_Economico, " _
                            & "c.Descripcion_Mar,a.Modelo, " _
                            & "a.Serie, " _
                            & "b.Descripcion_Tipo " _
                            & " FROM (Tbl_Vehiculos a LEFT JOIN Cat_VehTipo  b " _
                            & "ON a.Cve_Tipo = b.Cve_Tipo) LEFT JOIN Cat_VehMarca c ON a.Cve_Marca = c.Cve_Marca")

    End Sub

    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub BtnSeleccionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeleccionar.Click
        pubSeleccionar = True
        Me.DialogResult = DialogResult.OK
    End Sub
    Private Sub lvwVehiculos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwVehiculos.DoubleClick
        pubSeleccionar = True
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
