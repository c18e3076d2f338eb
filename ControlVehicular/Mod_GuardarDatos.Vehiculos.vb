Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_GuardarDatos

    ' Cambios al vehiculo y a su resguardo, con su bitacora
    Public Function ActualizaVehiculo(ByVal SqlVehiculo As String, ByVal SqlResguardo As String, ByVal SqlBitacora As String) As Boolean
        Return Ejecuta_Transaccion(SqlVehiculo, SqlResguardo, SqlBitacora)
    End Function

    ' Placas, observaciones y estado fisico; SqlActualizacion (lo que va a Patrimonio) puede ser Nothing
    Public Function Graba_VehiculoAct(ByVal SqlVehiculo As String, ByVal SqlActualizacion As String, ByVal SqlBitacora As String) As Boolean
        Return Ejecuta_Transaccion(SqlVehiculo, SqlActualizacion, SqlBitacora)
    End Function

    ' El vehiculo queda con TipMov 'X' (su movimiento anterior pasa al historial) y sin resguardo
    Public Function EliminaVehiculo(ByVal NoEconomico As String, ByVal SqlVehiculo As String, ByVal SqlBitacora As String) As Boolean
        Return Ejecuta_Transaccion(Inserta_VehiculoHistorial(NoEconomico), SqlVehiculo, EliminaReg_Resguardo(NoEconomico), SqlBitacora)
    End Function

    ' La cedula de alta queda con Status 'B' y cada vehiculo de la lista se elimina como en EliminaVehiculo
    Public Function EliminaCedula(ByVal ListaVehiculos As ListView, ByVal IdCedula As String, ByVal SqlBitacora As String) As Boolean
        Dim Instrucciones As New Collections.Generic.List(Of String)
        Instrucciones.Add(Elimina_Cedula(IdCedula))
        For Each Vehiculo As ListViewItem In ListaVehiculos.Items
            Instrucciones.Add(Inserta_VehiculoHistorial(Vehiculo.Text))
            Instrucciones.Add(Delete_Vehiculo(Vehiculo.Text, "Eliminado con la Cédula"))
            Instrucciones.Add(EliminaReg_Resguardo(Vehiculo.Text))
        Next
        Instrucciones.Add(SqlBitacora)
        Return Ejecuta_Transaccion(Instrucciones.ToArray())
    End Function

End Module
