Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Module Mod_ValesGasolina

    ' Texto del periodo que los reportes reciben como parametro
    Public Function Periodo(ByVal Fec_Inicial As DateTimePicker, ByVal Fec_Final As DateTimePicker) As String
        Periodo = "DEL " & Format(Fec_Inicial.Value, "dd/MM/yyyy") & " AL " & Format(Fec_Final.Value, "dd/MM/yyyy")
    End Function

    ' El vale, el saldo de su factura y la bitacora, en una transaccion
    Public Function Graba_ValesGasolina(ByVal sqlVale As String, ByVal sqlFactura As String, ByVal sqlBitacora As String) As Boolean
        Graba_ValesGasolina = Ejecuta_Transaccion(sqlVale, sqlFactura, sqlBitacora)
    End Function

    ' Reportes de vales por tipo: 0 recibo, 1 vales (P2: 0 general, 1 por no. economico, 2 por ubicacion),
    ' 2 consecutivo de folios, 3 dotacion semanal, 4 dotacion mensual, 5 bitacora (P2: 0 por factura,
    ' 1 por fecha de entrega), 6 listado de facturas
    Public Sub ImprimirReportes(ByVal Tipo As Integer, ByVal P1 As Object, ByVal P2 As Object, ByVal P3 As Object, ByVal P4 As Object, ByVal P5 As Object)
        Dim Reportes() As String = {"ReciboValesGasolina", "ValesGasolina", "ConsecutivoFolios", "DotacionSemanal", "DotacionMensual", "BitacoraValesGasolina", "ListadoFacturas"}
        Dim frmVisor As New FrmReportes
        Dim Seleccion As String = ""
        Dim lsPeriodo As String = ""
        LiberaReporteAnterior()
        miReporte = New ReportDocument
        miReporte.Load(sRuta & Reportes(Tipo) & ".rpt")
        miReporte.SetDatabaseLogon("Admin", sPassword)
        ConectaTablas(miReporte, sRuta & sbase, sRuta & sbase, sPassword)
        miReporte.SetParameterValue(0, GetTitulo1)
        Select Case Tipo
            Case 0
                Seleccion = "{Tbl_ValesGasolina.FolioRecibo}=" & P1
                ' La fecha llega de FrmValesGasolina ya dispuesta para escribirse como texto entre #
                If TypeOf P2 Is Date Then Seleccion = Seleccion & " And {Tbl_ValesGasolina.Fec_Entrega}=# " & P2 & " #"
            Case 1
                If P2 = 1 Then Seleccion = "{Tbl_ValesGasolina.No_Economico}='" & Replace(P1, "'", "''") & "' And " & Fechas(P3, P4)
                If P2 = 2 Then Seleccion = "{Tbl_Vehiculos.Cve_Area}='" & P1 & "' And " & Fechas(P3, P4)
                lsPeriodo = P5
            Case 3
                Seleccion = "{Tbl_ValesGasolina.Id_Factura}=" & P1
            Case 4
                Seleccion = Fechas(P1, P2)
                lsPeriodo = P3
            Case 5
                If P2 = 0 Then
                    Seleccion = "{Tbl_ValesGasolina.Id_Factura}=" & P1
                Else
                    Seleccion = Fechas(P1, P3)
                    lsPeriodo = P4
                End If
        End Select
        If Tipo = 1 Or Tipo = 4 Or Tipo = 5 Then miReporte.SetParameterValue(1, lsPeriodo)
        miReporte.RecordSelectionFormula = Seleccion
        frmVisor.CrwVistaPreliminar.ReportSource = miReporte
        frmVisor.ShowDialog()
        frmVisor.Dispose()
    End Sub

    ' Rango de fechas de entrega, ambas incluidas
    Private Function Fechas(ByVal FecIni As Date, ByVal FecFin As Date) As String
        Fechas = "{Tbl_ValesGasolina.Fec_Entrega} In (# " & Format(FecIni, "MM/dd/yyyy") & " #) To (# " & Format(FecFin, "MM/dd/yyyy") & " #)"
    End Function

    ' Solo digitos, retroceso y un punto decimal
    Public Sub ValidaCampoMoneda(ByVal Objeto As Object, ByVal e As KeyPressEventArgs)
        Select Case Asc(e.KeyChar)
            Case 8, 48 To 57
            Case 46
                e.Handled = InStr(Objeto.Text, ".") > 0
            Case Else
                e.Handled = True
        End Select
    End Sub

    ' Solo digitos y retroceso
    Public Sub ValidaCampoEntero(ByVal e As KeyPressEventArgs)
        Select Case Asc(e.KeyChar)
            Case 8, 48 To 57
            Case Else
                e.Handled = True
        End Select
    End Sub

End Module
