Option Strict Off
Option Explicit On 
''' <summary>
''' Hidden rather than closed (DialogResult ends ShowDialog and hides the form; under Mono, Hide would leave
''' the caller disabled), so the caller can still read pubSeleccionarMantto and the chosen row afterwards.
''' </summary>
Public Class FrmBuscarMantto

    ''' <summary>
    ''' Set True only by Select or double-click; Cancel leaves it unchanged.
    ''' </summary>
    Public pubSeleccionarMantto As Boolean

    Public Sub New()
        MyBase.New()
        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        'Agregar cualquier código de inicialización después de la llamada a InitializeComponent

    End Sub

    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub BtnSeleccionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeleccionar.Click
        pubSeleccionarMantto = True
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub lvwMantto_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwMantto.DoubleClick
        pubSeleccionarMantto = True
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Blank or space-only text lists every record. The left join keeps records with no matching
    ''' vehicle, showing empty plates.
    ''' </summary>
    Private Sub BtnBuscarVeh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarVeh.Click
        '****************************************************************
        ' BUSCAR VEHICULO
        '****************************************************************

        If Len(Trim(txtNumEcon.Text)) <> 0 Then
            ' Quotes are doubled, so A'1 is sent as 'A''1'. With no wildcard typed, only that
            ' exact fleet number matches.
            LlenarlistViewMantenimientos(Me.lvwMantto, "SELECT " _
                                & "a.Cve_Mantenimiento, " _
                                & "a.No_Economico, " _
                                & "a.Factura, " _
                                & "b.Placas " _
                                & "FROM Tbl_Mantenimiento a LEFT JOIN Tbl_Vehiculos b " _
                                & "ON a.No_Economico = b.No_Economico " _
                                & "WHERE a.No_Economico Like '" & Replace(txtNumEcon.Text, "'", "''") & "'")

        Else
            LlenarlistViewMantenimientos(Me.lvwMantto, "SELECT " _
                                & "a.Cve_Mantenimiento, " _
                                & "a.No_Economico, " _
                                & "a.Factura, " _
                                & "b.Placas " _
                                & "FROM Tbl_Mantenimiento a LEFT JOIN Tbl_Vehiculos b " _
                                & "ON a.No_Economico = b.No_Economico " _
                                & "WHERE a.No_Economico Like '%'")

        End If
    End Sub


End Class
