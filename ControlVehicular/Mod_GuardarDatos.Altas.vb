Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_GuardarDatos

    ' Estado fisico general del vehiculo (B, R o M) del promedio de las calificaciones 3, 2 y 1
    Public Function DeterminaEstadoVehiculo(ByVal Motor As Integer, ByVal Frenos As Integer, ByVal SuspAmort As Integer, ByVal SistElect As Integer) As Char
        Dim Promedio As Double = (Motor + Frenos + SuspAmort + SistElect) / 4
        If Promedio >= 2.5 Then
            DeterminaEstadoVehiculo = "B"c
        ElseIf Promedio >= 1.5 Then
            DeterminaEstadoVehiculo = "R"c
        Else
            DeterminaEstadoVehiculo = "M"c
        End If
    End Function

    ' Graba el vehiculo, su resguardo y la bitacora, y avanza el contador de economicos de la clave
    Public Function Graba_Vehiculo(ByVal InsertVehiculo As String, ByVal InsertResguardo As String, ByVal InstruccionBitacora As String, ByVal ClaveNoEconomico As String) As Boolean
        Graba_Vehiculo = Ejecuta_Transaccion(InsertVehiculo, InsertResguardo, InstruccionBitacora, _
            Instruccion("Update Tbl_NoEconomicos Set UltimoNumero=UltimoNumero+1 Where Clave=?", ClaveNoEconomico))
    End Function

End Module
