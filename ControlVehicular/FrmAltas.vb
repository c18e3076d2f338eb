' Builds a Windows Forms window whose fields hold tab controls, tab pages, group boxes, text
' boxes, date pickers, radio buttons, a list view, buttons and labels for data entry. The
' constructor runs the base Form constructor and then InitializeComponent. Dispose releases the
' components container before handing off to the base class. Because the fields are declared
' WithEvents, any handler bound with a Handles clause follows whichever control instance the field
' currently holds.
Imports System.Drawing.Printing

Partial Public Class FrmAltas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend makes these fields reachable from any code in the same assembly. WithEvents means
    ''' that assigning a new control to a field detaches Handles-bound handlers from the old
    ''' instance and attaches them to the new one. Assigning Nothing leaves them detached.
    ''' </summary>
    Friend WithEvents TabAltas As System.Windows.Forms.TabControl
    Friend WithEvents TabCondiciones As System.Windows.Forms.TabPage
    Friend WithEvents TabEmpleado As System.Windows.Forms.TabPage
    Friend WithEvents TabDetalleResguardo As System.Windows.Forms.TabControl
    Friend WithEvents LblArea As System.Windows.Forms.Label
    Friend WithEvents RbSuspAmortR As System.Windows.Forms.RadioButton
    Friend WithEvents RbSuspAmortM As System.Windows.Forms.RadioButton
    Friend WithEvents TxtHerramientas As System.Windows.Forms.TextBox
    Friend WithEvents DtFechaResguardo As System.Windows.Forms.DateTimePicker
    Friend WithEvents TabVehiculo As System.Windows.Forms.TabPage
    Friend WithEvents TxtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents DtFechaFactura As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtEconomico As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents GpoResguardo As System.Windows.Forms.GroupBox
    Friend WithEvents GpoSistElec As System.Windows.Forms.GroupBox
    Friend WithEvents TabAdquisicion As System.Windows.Forms.TabPage
    Friend WithEvents TabResguardo As System.Windows.Forms.TabPage
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GpoEmpleado As System.Windows.Forms.GroupBox
    Friend WithEvents GpoTitulares As System.Windows.Forms.GroupBox
    Friend WithEvents TxtFactura As System.Windows.Forms.TextBox
    Friend WithEvents TxtImporte As System.Windows.Forms.TextBox
    Friend WithEvents GpoFactura As System.Windows.Forms.GroupBox
    Friend WithEvents TxtPedido As System.Windows.Forms.TextBox
    Friend WithEvents TxtRequisicion As System.Windows.Forms.TextBox
    Friend WithEvents GpoPedido As System.Windows.Forms.GroupBox
    Friend WithEvents TxtSerie As System.Windows.Forms.TextBox
    Friend WithEvents TxtColor As System.Windows.Forms.TextBox
    Friend WithEvents TxtMotor As System.Windows.Forms.TextBox
    Friend WithEvents TxtPlacas As System.Windows.Forms.TextBox
    Friend WithEvents TxtUbicacion As System.Windows.Forms.TextBox
    Friend WithEvents TxtPuesto As System.Windows.Forms.TextBox
    Friend WithEvents TxtRFC As System.Windows.Forms.TextBox
    Friend WithEvents TxtTitular As System.Windows.Forms.TextBox
    Friend WithEvents TxtJefe As System.Windows.Forms.TextBox
    Friend WithEvents LblNombreImagen As System.Windows.Forms.Label
    Friend WithEvents BtnAtras As System.Windows.Forms.Button
    Friend WithEvents BtnAdelante As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnAgregar As System.Windows.Forms.Button
    Friend WithEvents TxtVidrios As System.Windows.Forms.TextBox
    Friend WithEvents TxtCarrocerias As System.Windows.Forms.TextBox
    Friend WithEvents TxtManijas As System.Windows.Forms.TextBox
    Friend WithEvents TxtVestiduras As System.Windows.Forms.TextBox
    Friend WithEvents TxtEquipadoCon As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label

    ''' <summary>
    ''' Holds non-control components owned by the form. It stays Nothing unless something assigns
    ''' it, which is why Dispose checks it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The base Form is constructed first, so the form object exists before InitializeComponent
    ''' runs and fills the fields above.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' This follows the standard dispose pattern. disposing is True when called through Dispose()
    ''' or Close, and False when called from the finalizer, where managed objects such as the
    ''' components container must not be touched.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' Skips a form whose container was never created, because calling Dispose on Nothing
            ' would throw a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs whether disposing is True or False, so the base Form's own cleanup happens on
        ' both paths.
        MyBase.Dispose(disposing)
    End Sub
End Class
