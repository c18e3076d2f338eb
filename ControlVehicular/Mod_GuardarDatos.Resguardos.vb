Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_GuardarDatos

    ''' <summary>
    ''' Instrucción que deja el vehículo con su estado físico, movimiento, área y la nota de su historial.
    ''' </summary>
    Public Function Actualiza_EstadoVehiculo(ByVal NoEcon As String, ByVal EdoFisico As Char, ByVal TipMov As Char, ByVal Area As String, ByVal Historial As String) As String
        Actualiza_EstadoVehiculo = "Update Tbl_Vehiculos Set EstadoFisico='" & EdoFisico & "', TipMov='" & TipMov & "', Cve_Area='" & Replace(Area, "'", "''") & _
            "', Fecha_Mov=# " & Format(Date.Now, "MM/dd/yyyy") & " #, Historial='" & Replace(Historial, "'", "''") & "' Where No_Economico='" & Replace(NoEcon, "'", "''") & "'"
    End Function

    ' Los historiales copian lo vigente, por eso van antes de las instrucciones que lo cambian o lo borran

    Public Function Graba_Resguardo(ByVal SqlResguardo As String, ByVal SqlVehiculo As String, ByVal SqlHistorial As String, ByVal SqlBitacora As String) As Boolean
        Graba_Resguardo = Ejecuta_Transaccion(SqlResguardo, SqlHistorial, SqlVehiculo, SqlBitacora)
    End Function

    Public Function Modifica_Resguardo(ByVal SqlResguardoHist As String, ByVal SqlResguardo As String, ByVal SqlVehiculo As String, ByVal SqlHistorial As String, ByVal SqlBitacora As String) As Boolean
        Modifica_Resguardo = Ejecuta_Transaccion(SqlResguardoHist, SqlResguardo, SqlHistorial, SqlVehiculo, SqlBitacora)
    End Function

    Public Function Baja_Resguardo(ByVal SqlBaja As String, ByVal SqlVehiculo As String, ByVal SqlResguardoHist As String, ByVal SqlHistorial As String, ByVal SqlBitacora As String) As Boolean
        Baja_Resguardo = Ejecuta_Transaccion(SqlResguardoHist, SqlBaja, SqlHistorial, SqlVehiculo, SqlBitacora)
    End Function

End Module
