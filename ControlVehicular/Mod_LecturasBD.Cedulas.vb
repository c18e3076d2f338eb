Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_LecturasBD

    ' Lista de cédulas (Selecciona_Cedula): IdCedula, Año, NoCédula, Observaciones, Fecha, Status y Tipo
    Public Sub Llenar_Cedula(ByVal Lista As ListView, ByVal Sql As String)
        ' The caller's query runs with no parameters, so it must return its columns in the order
        ' given above.
        Llenar_Lista(Lista, Sql)
    End Sub

    ' Siguiente número de cédula del año para la clase (A, B o T) y, en las altas, para el tipo (D o P)
    Public Function ObtenerNoCedula(ByVal Ejercicio As String, ByVal Clase As Char, ByVal Tipo As Char) As Integer
        ' InStr gives the position of Clase in "ABT" and Choose picks the table suffix: "B" gives
        ' 2, so the query reads Tbl_CedulaBaja. If the highest NoCedula for that year and Tipo is
        ' 14, the result is 15. With no rows Max is Null, Val("") is 0, and the result is 1.
        ObtenerNoCedula = Val(Obtiene_Valor("Select Max(NoCedula) From Tbl_Cedula" & Choose(InStr("ABT", Clase), "Alta", "Baja", "Transferencia") & _
            " Where YearGenerado=? And Tipo=?", Val(Ejercicio), CStr(Tipo)) & "") + 1
    End Function

    ' Abre la cédula en FrmCrearCedulas para modificarla
    Public Sub Obtiene_DatosCedula(ByVal IdCedula As String, ByVal Clase As Char)
        Dim Forma As New FrmCrearCedulas
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As OleDbCommand = Instruccion("Select * From Tbl_Cedula" & Choose(InStr("ABT", Clase), "Alta", "Baja", "Transferencia") & _
            " Where Id_Cedula=?", IdCedula)
        Dim Lector As OleDbDataReader
        Comando.Connection = Conexion
        Try
            Conexion.Open()
            Lector = Comando.ExecuteReader()
            If Lector.Read() Then
                With Forma
                    ' Besides putting the form in modify mode, pnOperacion=2 is the flag checked
                    ' before ShowDialog, so the form opens only when a row was read.
                    .pnOperacion = 2
                    .ClaseCedula = Clase
                    .TxtDependencia.Text = Lector("Cve_Dep") & ""
                    ' The dependency name comes from NombreDep, not from the row.
                    .LblDependencia.Text = NombreDep
                    .LblNoCedula.Text = Lector("Id_Cedula")
                    .TxtNoCedula.Text = Lector("NoCedula") & ""
                    ' The year list is filled before the stored year is selected; an empty combo
                    ' would have no item to match.
                    Selecciona_Combo(.CmbEjercicio)
                    .CmbEjercicio.SelectedItem = Lector("YearGenerado") & ""
                    .DtFecha.Value = Lector("Fecha_Mov")
                    .TxtDescripcion.Text = Lector("Observaciones") & ""
                    .TxtNombreR.Text = Lector("NombreResponsable") & ""
                    .TxtPuestoR.Text = Lector("CargoResponsable") & ""
                    .TxtNombreE.Text = Lector("NombreElaboro") & ""
                    .TxtPuestoE.Text = Lector("CargoElaboro") & ""
                    .RbBaja.Checked = (Clase = "B")
                    .RbTransferencia.Checked = (Clase = "T")
                    ' Only "D" marks a dependency cedula; any other Tipo checks RbPatrimonio.
                    .RbDependencia.Checked = (Lector("Tipo") = "D")
                    .RbPatrimonio.Checked = Not .RbDependencia.Checked
                    Select Case Clase
                        Case "B"
                            .GpoTipoBaja.Visible = True
                            ' The baja types are bound before SelectedValue is set, so the stored
                            ' TipoCedula can be matched.
                            Selecciona_Combo(.CmbTipoBaja)
                            .CmbTipoBaja.SelectedValue = Lector("TipoCedula") & ""
                            .ChkIngresaAlmacenes.Checked = Lector("IngresoAlmacenes")
                        Case "T"
                            ' The receiving dependencies are bound first so CveDepReceptora can be
                            ' selected.
                            Selecciona_Combo(.CmbDepReceptora)
                            .CmbDepReceptora.SelectedValue = Lector("CveDepReceptora") & ""
                            .LblDepReceptora.Visible = True
                            .CmbDepReceptora.Visible = True
                    End Select
                    ' La clase, el tipo y el año no cambian al modificar (un clic renumeraría la cédula)
                    .GpoClaseCed.Enabled = False
                    .GpoTipoCedula.Enabled = False
                    .CmbEjercicio.Enabled = False
                End With
            End If
            Lector.Close()
            Conexion.Close()
            ' The dialog opens only after the reader and connection are closed, so no connection
            ' stays open while the user edits.
            If Forma.pnOperacion = 2 Then Forma.ShowDialog()
        Catch Er As OleDbException
            ' The whole exception text is shown, and the form is not opened.
            MsgBox(Er.ToString)
        End Try
    End Sub

End Module
