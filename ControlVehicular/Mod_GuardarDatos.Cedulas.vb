Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_GuardarDatos

    ' Graba la cédula nueva o modificada, su bitácora y, en la primera alta del año, el contador de económicos
    Public Function Grabar_Cedula(ByVal Instruccion_SQL As String, ByVal InstruccionBitacora As String, ByVal InstruccionInicial As String) As Boolean
        ' Sin clase elegida no hay instruccion y nada se graba
        If Instruccion_SQL = "" Then Return False
        Grabar_Cedula = Ejecuta_Transaccion(Instruccion_SQL, InstruccionBitacora, InstruccionInicial)
    End Function

    Public Function Graba_TitularesTrans(ByVal Instruccion_SQL As String, ByVal InstruccionBitacora As String) As Boolean
        Graba_TitularesTrans = Ejecuta_Transaccion(Instruccion_SQL, InstruccionBitacora)
    End Function

    ' Elimina la cédula de baja con sus vehículos, que vuelven a estar disponibles
    Public Function EliminarCedulaBaja(ByVal IdCedula As String, ByVal InstruccionBitacora As String) As Boolean
        EliminarCedulaBaja = Ejecuta_Transaccion( _
            Instruccion("Update Tbl_Vehiculos Set TipMov='A' Where TipMov='S' And No_Economico In (Select No_Economico From Tbl_VehiculosSolicitud Where ClaseCedula='B' And Id_Cedula=?)", IdCedula), _
            Instruccion("Delete From Tbl_VehiculosSolicitud Where ClaseCedula='B' And Id_Cedula=?", IdCedula), _
            Instruccion("Delete From Tbl_CedulaBaja Where Id_Cedula=?", IdCedula), InstruccionBitacora)
    End Function

    ' Elimina la cédula de transferencia con sus vehículos, que vuelven a estar disponibles, y sus titulares
    Public Function EliminarCedulaTransferencia(ByVal IdCedula As String, ByVal InstruccionBitacora As String) As Boolean
        EliminarCedulaTransferencia = Ejecuta_Transaccion( _
            Instruccion("Update Tbl_Vehiculos Set TipMov='A' Where TipMov='E' And No_Economico In (Select No_Economico From Tbl_VehiculosSolicitud Where ClaseCedula='T' And Id_Cedula=?)", IdCedula), _
            Instruccion("Delete From Tbl_VehiculosSolicitud Where ClaseCedula='T' And Id_Cedula=?", IdCedula), _
            Instruccion("Delete From Tbl_TitularesCedTrans Where Id_Cedula=?", IdCedula), _
            Instruccion("Delete From Tbl_CedulaTransferencia Where Id_Cedula=?", IdCedula), InstruccionBitacora)
    End Function

End Module
