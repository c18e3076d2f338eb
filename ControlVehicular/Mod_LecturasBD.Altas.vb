Option Strict Off
Option Explicit On

Partial Module Mod_LecturasBD

    ' Abre la captura de vehiculos con los datos de la cedula de alta
    Public Sub Inicializa_Alta(ByVal NombreDep As String, ByVal IdCedula As String, ByVal Fecha As Date, ByVal Tipo As Char)
        Dim Forma As New FrmAltas
        Forma.TxtDependencia.Text = NombreDep
        Forma.TxtCedula.Text = IdCedula
        Forma.DtFechaCedula.Value = Fecha
        Forma.ChkTipoCedula.Checked = (Tipo = "P"c)
        Forma.ShowDialog()
    End Sub

    ' Siguiente numero economico de la clave (dependencia, año y tipo de cedula); 0 si no hay contador
    Public Function Obtiene_NoEconomico(ByVal Clave As String) As Integer
        Obtiene_NoEconomico = Val(Obtiene_Valor("Select UltimoNumero From Tbl_NoEconomicos Where Clave=?", Clave) & "")
    End Function

    ' Titular de la dependencia y jefe de la UAA
    Public Sub ObtieneTitulares(ByVal Forma As FrmAltas)
        Forma.TxtTitular.Text = Nombre_Titular("Dep")
        Forma.TxtJefe.Text = Nombre_Titular("Uaa")
    End Sub

    ' Puesto, RFC y area del empleado que resguarda; la clave del area queda en TxtUbicacion
    Public Sub ObtieneEmpleado(ByVal Forma As FrmAltas, ByVal IdEmpleado As Integer)
        Dim Datos() As String = Datos_Empleado(IdEmpleado)
        Forma.TxtRFC.Text = Datos(0)
        Forma.TxtPuesto.Text = Datos(1)
        Forma.TxtUbicacion.Text = Datos(2)
        Forma.LblArea.Text = Datos(3)
    End Sub

End Module
