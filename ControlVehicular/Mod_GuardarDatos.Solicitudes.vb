Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_GuardarDatos

    ' Guarda una vez cada vehiculo de la lista en la solicitud de la cedula y lo marca en solicitud
    ' (E transferencia, S baja); los ya guardados se reemplazan, no se repiten
    Public Function GuardarSolicitudTransferencia(ByVal Lista As ListView, ByVal IdCedula As String, ByVal InstruccionBitacora As String) As Boolean
        Dim Clase As String = IIf(TypeOf Lista.FindForm() Is FrmSolicitudBaja, "B", "T")
        Dim Instrucciones As New ArrayList
        For Each Elemento As ListViewItem In Lista.Items
            Instrucciones.Add(Instruccion("Delete From Tbl_VehiculosSolicitud Where ClaseCedula=? And Id_Cedula=? And No_Economico=?", Clase, IdCedula, Elemento.Text))
            Instrucciones.Add(Instruccion("Insert Into Tbl_VehiculosSolicitud (ClaseCedula,Id_Cedula,No_Economico,Observaciones) Values (?,?,?,?)", Clase, IdCedula, Elemento.Text, Elemento.SubItems(4).Text))
            Instrucciones.Add(Instruccion("Update Tbl_Vehiculos Set TipMov=? Where No_Economico=?", IIf(Clase = "B", "S", "E"), Elemento.Text))
        Next
        Instrucciones.Add(InstruccionBitacora)
        GuardarSolicitudTransferencia = Ejecuta_Transaccion(Instrucciones.ToArray())
    End Function

    ' Cambia el estado del vehiculo; disponible (A) deja de estar en toda solicitud
    Public Function ActualizaEstadoVehiculo(ByVal NoEconomico As String, ByVal Estado As Char) As Boolean
        ActualizaEstadoVehiculo = Ejecuta_Transaccion( _
            Instruccion("Update Tbl_Vehiculos Set TipMov=? Where No_Economico=?", CStr(Estado), NoEconomico), _
            IIf(Estado = "A"c, Instruccion("Delete From Tbl_VehiculosSolicitud Where No_Economico=?", NoEconomico), ""))
    End Function

End Module
