Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_LecturasBD

    ' Abre la solicitud de transferencia con los datos de la cedula
    Public Sub Inicializa_Transferencia(ByVal NombreDep As String, ByVal IdCedula As String, ByVal Fecha As Date)
        Dim Forma As New FrmSolicitudTransferencia
        Forma.TxtDependencia.Text = NombreDep
        Forma.TxtCedula.Text = IdCedula
        Forma.DtFechaCedula.Value = Fecha
        Forma.ShowDialog()
    End Sub

    ' Abre la solicitud de baja con los datos de la cedula
    Public Sub Inicializa_Baja(ByVal NombreDep As String, ByVal IdCedula As String, ByVal Fecha As Date)
        Dim Forma As New FrmSolicitudBaja
        Forma.TxtDependencia.Text = NombreDep
        Forma.TxtCedula.Text = IdCedula
        Forma.DtFechaCedula.Value = Fecha
        Forma.ShowDialog()
    End Sub

    ' Vehiculos ya solicitados en la cedula (de baja si la lista es de FrmSolicitudBaja), con las columnas de la lista
    Public Sub LlenarListaSolicitudTransferencia(ByVal IdCedula As String, ByVal Lista As ListView)
        Llenar_Lista(Lista, "Select s.No_Economico, m.Descripcion_Mar, v.Modelo, v.Serie, s.Observaciones From (Tbl_VehiculosSolicitud s Inner Join Tbl_Vehiculos v On v.No_Economico=s.No_Economico) Left Join Cat_VehMarca m On m.Cve_Marca=v.Cve_Marca Where s.ClaseCedula=? And s.Id_Cedula=? Order By s.No_Economico", IIf(TypeOf Lista.FindForm() Is FrmSolicitudBaja, "B", "T"), IdCedula)
    End Sub

    Public Function ExisteEconomico(ByVal NoEconomico As String) As Boolean
        ExisteEconomico = Obtiene_Valor("Select No_Economico From Tbl_Vehiculos Where No_Economico=? And TipMov<>'X'", NoEconomico) & "" <> ""
    End Function

    ' Tipo de la cedula de alta del vehiculo: D dependencia, P patrimonio
    Public Function ObtenerTipoVehiculo(ByVal NoEconomico As String) As Char
        ObtenerTipoVehiculo = Obtiene_Valor("Select c.Tipo From Tbl_Vehiculos v Inner Join Tbl_CedulaAlta c On c.Id_Cedula=v.Id_Cedula Where v.No_Economico=?", NoEconomico) & ""
    End Function

    Public Function ObtenerStatusVehiculo(ByVal NoEconomico As String) As Char
        ObtenerStatusVehiculo = Obtiene_Valor("Select TipMov From Tbl_Vehiculos Where No_Economico=?", NoEconomico) & ""
    End Function

    ' Marca, modelo y serie del vehiculo en la solicitud; False si no se encuentra
    Public Function ObtieneVehiculoPatrimonioTransferencia(ByVal Forma As FrmSolicitudTransferencia, ByVal NoEconomico As String) As Boolean
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As OleDbCommand = Instruccion("Select m.Descripcion_Mar, v.Modelo, v.Serie From Tbl_Vehiculos v Left Join Cat_VehMarca m On m.Cve_Marca=v.Cve_Marca Where v.No_Economico=?", NoEconomico)
        Dim Lector As OleDbDataReader
        Comando.Connection = Conexion
        Try
            Conexion.Open()
            Lector = Comando.ExecuteReader()
            If Lector.Read() Then
                Forma.TxtMarca.Text = Lector.Item(0) & ""
                Forma.TxtModelo.Text = Lector.Item(1) & ""
                Forma.TxtSerie.Text = Lector.Item(2) & ""
                ObtieneVehiculoPatrimonioTransferencia = True
            End If
            Lector.Close()
        Catch Er As OleDbException
            MsgBox(Er.Message, MsgBoxStyle.Critical, "Mensaje del Sistema")
        Finally
            Conexion.Close()
        End Try
    End Function

End Module
