Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_GuardarDatos

    ' Graba la cédula nueva o modificada, su bitácora y, en la primera alta del año, el contador de económicos
    Public Function Grabar_Cedula(ByVal Instruccion As String, ByVal InstruccionBitacora As String, ByVal InstruccionInicial As String) As Boolean
        ' Sin clase elegida no hay instruccion y nada se graba
        If Instruccion = "" Then Return False
        Grabar_Cedula = Ejecuta_Transaccion(Instruccion, InstruccionBitacora, InstruccionInicial)
    End Function

    Public Function Graba_TitularesTrans(ByVal Instruccion As String, ByVal InstruccionBitacora As String) As Boolean
        Graba_TitularesTrans = Ejecuta_Transaccion(Instruccion, InstruccionBitacora)
    End Function

    ' Elimina la cédula de baja con sus vehículos, que vuelven a estar disponibles
    Public Function EliminarCedulaBaja(ByVal IdCedula As String, ByVal InstruccionBitacora As String) As Boolean
        EliminarCedulaBaja = Elimina_CedulaSolicitud(IdCedula, InstruccionBitacora, _
            "Update Tbl_Vehiculos Set TipMov='A' Where TipMov='S' And No_Economico In (Select No_Economico From Tbl_VehiculosSolicitud Where ClaseCedula='B' And Id_Cedula=?)", _
            "Delete From Tbl_VehiculosSolicitud Where ClaseCedula='B' And Id_Cedula=?", _
            "Delete From Tbl_CedulaBaja Where Id_Cedula=?")
    End Function

    ' Elimina la cédula de transferencia con sus vehículos, que vuelven a estar disponibles, y sus titulares
    Public Function EliminarCedulaTransferencia(ByVal IdCedula As String, ByVal InstruccionBitacora As String) As Boolean
        EliminarCedulaTransferencia = Elimina_CedulaSolicitud(IdCedula, InstruccionBitacora, _
            "Update Tbl_Vehiculos Set TipMov='A' Where TipMov='E' And No_Economico In (Select No_Economico From Tbl_VehiculosSolicitud Where ClaseCedula='T' And Id_Cedula=?)", _
            "Delete From Tbl_VehiculosSolicitud Where ClaseCedula='T' And Id_Cedula=?", _
            "Delete From Tbl_TitularesCedTrans Where Id_Cedula=?", _
            "Delete From Tbl_CedulaTransferencia Where Id_Cedula=?")
    End Function

    ' Ejecuta en una transaccion cada instruccion con la cédula como parametro, y despues la bitácora
    Private Function Elimina_CedulaSolicitud(ByVal IdCedula As String, ByVal InstruccionBitacora As String, ByVal ParamArray Instrucciones() As String) As Boolean
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As OleDbCommand
        Dim Transaccion As OleDbTransaction
        Try
            Conexion.Open()
            Transaccion = Conexion.BeginTransaction
            For Each Sql As String In Instrucciones
                Comando = New OleDbCommand(Sql, Conexion)
                Comando.Transaction = Transaccion
                Comando.Parameters.AddWithValue("?", IdCedula)
                Comando.ExecuteNonQuery()
            Next
            Comando = New OleDbCommand(InstruccionBitacora, Conexion)
            Comando.Transaction = Transaccion
            Comando.ExecuteNonQuery()
            Transaccion.Commit()
            Elimina_CedulaSolicitud = True
        Catch Er As OleDbException
            If Transaccion IsNot Nothing Then Transaccion.Rollback()
            MsgBox("No se pudo eliminar la Cédula: " & Er.Message, MsgBoxStyle.Critical, "Mensaje del Sistema")
            Elimina_CedulaSolicitud = False
        Finally
            Conexion.Close()
        End Try
    End Function

End Module
