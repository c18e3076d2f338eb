Option Strict Off
Option Explicit On

Partial Module Mod_ValesGasolina

    ' Texto del periodo que los reportes reciben como parametro
    Public Function Periodo(ByVal Fec_Inicial As DateTimePicker, ByVal Fec_Final As DateTimePicker) As String
        Periodo = "DEL " & Format(Fec_Inicial.Value, "dd/MM/yyyy") & " AL " & Format(Fec_Final.Value, "dd/MM/yyyy")
    End Function

End Module
