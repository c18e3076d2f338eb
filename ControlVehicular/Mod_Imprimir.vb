' Loads Crystal Reports layouts from disk and shows them in the modal FrmReportes preview. Each
' print routine takes the name of the Reporte member that matches the Byte it is given, loads that
' .rpt from sRuta, and points every table at the database with the password. It then sets the
' parameters and record selection that report needs. Before each new report, LiberaReporteAnterior
' closes and disposes the one ReportDocument held in miReporte, so only the latest report stays
' open.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Module Mod_Imprimir
    ''' <summary>
    ''' Shared by every print routine; it stays open after the preview closes and is released only
    ''' when the next report is printed.
    ''' </summary>
    Public WithEvents miReporte As ReportDocument
    ''' <summary>
    ''' Member order matters: the Byte passed to the print routines is matched against it, and each
    ''' name must equal an .rpt file name; for example 3 gives Resguardo, loading sRuta &amp;
    ''' "Resguardo.rpt".
    ''' </summary>
    Enum Reporte As Byte
        CedulaAlta
        CedulaBaja
        CedulaTransferencia
        Resguardo
        GeneralOrderNoEconomico
        GeneralOrderNoEconomicoConObserv
        GeneralOrderPlacas
        GeneralOrderPlacasConObserv
        GeneralAreas
        GeneralAreasSinFecha
        GeneralAreasSinUsuario
        GeneralAreasSinFechaSinUsuario
        GeneralMarca
        GeneralNoCilindros
        ResumenClasVehicular
        ResumenSinPlacas
        ResumenFechaResguardo
        Mantenimiento
        CatalogoPersonal
        CatalogoTalleres
        MantenimientoLista
        CedulaTransferenciaGeneral
    End Enum
    Public Sub ImprimeCedula(ByVal elReporte As Byte, ByVal NoCed As String)
        Dim frmVisor As New FrmReportes
        Dim sPapel As String
        LiberaReporteAnterior()
        miReporte = New ReportDocument
        sPapel = [Enum].GetName(GetType(ControlVehicular.Mod_Imprimir.Reporte), elReporte)
        miReporte.Load(sRuta & sPapel & ".rpt")
        miReporte.SetDatabaseLogon("Admin", sPassword)
        ConectaTablas(miReporte, sRuta & sbase, sRuta & sbase, sPassword)
        ' Only 0, 1, 2 and 21 get a filter on the cedula id, with NoCed placed inside single
        ' quotes of the formula; any other value shows every record.
        Select Case elReporte
            Case 0
                miReporte.RecordSelectionFormula = "{vCedulaAlta.Id_Cedula}='" & NoCed & "'"
            Case 1
                miReporte.RecordSelectionFormula = "{vCedulaBaja.Id_Cedula}='" & NoCed & "'"
            Case 2, 21
                ' Only CedulaTransferenciaGeneral takes a title parameter, while 2 filters the
                ' same view without one.
                If elReporte = 21 Then miReporte.SetParameterValue(0, GetTitulo1)
                miReporte.RecordSelectionFormula = "{vCedulaTransferencia.Id_Cedula}='" & NoCed & "'"
        End Select
        frmVisor.CrwVistaPreliminar.ReportSource = miReporte
        frmVisor.ShowDialog()
        frmVisor.Dispose()
    End Sub
    Public Sub LiberaReporteAnterior()
        If miReporte IsNot Nothing Then
            miReporte.Close()
            miReporte.Dispose()
        End If
    End Sub
    Public Sub ImprimeReporte(ByVal elReporte As Byte, ByVal Filtro As String, ByVal parametroA As String)
        Dim frmVisor As New FrmReportes
        Dim myLogOnInfo As New TableLogOnInfo
        Dim sPapel As String
        LiberaReporteAnterior()
        miReporte = New ReportDocument
        sPapel = [Enum].GetName(GetType(ControlVehicular.Mod_Imprimir.Reporte), elReporte)
        miReporte.Load(sRuta & sPapel & ".rpt")
        miReporte.SetDatabaseLogon("Admin", sPassword)
        ConectaTablas(miReporte, sRuta & sbase, sRuta & sbase, sPassword)
        miReporte.SetParameterValue(0, GetTitulo1)
        ' GetTitulo1 is always parameter 0 here; Filtro is applied only for 3, 14, 15 and 16, and
        ' parametroA is set as parameter 1 only for 16.
        Select Case elReporte
            Case 3
                miReporte.SetParameterValue(1, GetTitulo2)
                miReporte.RecordSelectionFormula = Filtro
            Case 14, 15, 16
                If elReporte = 16 Then miReporte.SetParameterValue(1, parametroA)
                miReporte.RecordSelectionFormula = Filtro
        End Select
        ' Values 4 to 16 are forced to legal landscape paper; the others keep the paper settings
        ' saved in the .rpt.
        Select Case elReporte
            Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16
                miReporte.PrintOptions.PaperSize = PaperSize.PaperLegal
                miReporte.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        End Select
        frmVisor.CrwVistaPreliminar.ReportSource = miReporte
        frmVisor.ShowDialog()
        frmVisor.Dispose()
    End Sub
    Public Sub ImprimeMantto(ByVal elReporte As Byte, ByVal Seleccion As String, ByVal Responsable As String)
        Dim frmVisor As New FrmReportes
        Dim sPapel As String
        LiberaReporteAnterior()
        miReporte = New ReportDocument
        sPapel = [Enum].GetName(GetType(ControlVehicular.Mod_Imprimir.Reporte), elReporte)
        miReporte.Load(sRuta & sPapel & ".rpt")
        miReporte.SetDatabaseLogon("Admin", sPassword)
        ConectaTablas(miReporte, sRuta & sbase, sRuta & sbase, sPassword)
        ' Unlike the other routines, subreport tables are redirected too, and four parameters are
        ' filled in order: two titles, the logged-in user's name and the responsible person.
        ConectaTablasSubReportes(miReporte, sRuta & sbase, sRuta & sbase, sPassword)
        miReporte.SetParameterValue(0, GetTitulo1)
        miReporte.SetParameterValue(1, GetTitulo2)
        miReporte.SetParameterValue(2, "FORMULO: " & TraeNombreUsuario(Mod_VariablesPublicas.Login))
        miReporte.SetParameterValue(3, "RESPONSABLE DEL AREA DE MANTTO.: " & Responsable)
        miReporte.RecordSelectionFormula = Seleccion
        frmVisor.CrwVistaPreliminar.ReportSource = miReporte
        frmVisor.ShowDialog()
        frmVisor.Dispose()
    End Sub
    ''' <summary>
    ''' Callers pass the same path as server and database name. Each table's existing log-on info is
    ''' read, these three fields are overwritten and the result is reapplied, so other settings
    ''' stored in the .rpt are kept.
    ''' </summary>
    Public Sub ConectaTablas(ByVal reporte As ReportDocument, ByVal Servidor As String, ByVal BaseDatos As String, ByVal Password As String)
        Dim myLogOnInfo As New TableLogOnInfo
        Dim aTable As Table
        For Each aTable In reporte.Database.Tables
            myLogOnInfo = aTable.LogOnInfo
            myLogOnInfo.ConnectionInfo.ServerName = Servidor
            myLogOnInfo.ConnectionInfo.DatabaseName = BaseDatos
            myLogOnInfo.ConnectionInfo.Password = Password
            aTable.ApplyLogOnInfo(myLogOnInfo)
        Next

    End Sub
    ''' <summary>
    ''' Only the main report's objects are walked; each subreport found is opened by name and its
    ''' tables are redirected through ConectaTablas.
    ''' </summary>
    Public Sub ConectaTablasSubReportes(ByVal Reporte As ReportDocument, ByVal Servidor As String, ByVal BaseDatos As String, ByVal Password As String)
        Dim item As ReportObject
        Dim op1 As IEnumerator
        Dim j As SubreportObject
        Dim Subreporte As New ReportDocument
        op1 = Reporte.ReportDefinition.ReportObjects.GetEnumerator
        op1.Reset()
        While op1.MoveNext
            item = CType(op1.Current, ReportObject)
            If TypeOf item Is SubreportObject Then
                j = CType(item, SubreportObject)
                Subreporte = Reporte.OpenSubreport(j.SubreportName)
                ConectaTablas(Subreporte, Servidor, BaseDatos, Password)
            End If
        End While
    End Sub
End Module
