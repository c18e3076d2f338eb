Option Strict Off
Option Explicit On
Imports System.Data.OleDb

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
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As New OleDbCommand("Select * From Cat_Titulares", Conexion)
        Dim Lector As OleDbDataReader
        Try
            Conexion.Open()
            Lector = Comando.ExecuteReader()
            If Lector.Read() Then
                Forma.TxtTitular.Text = Trim(Lector("Profesion_TitularDep") & " " & Lector("Nom_TitularDep") & " " & Lector("App_TitularDep") & " " & Lector("Apm_TitularDep"))
                Forma.TxtJefe.Text = Trim(Lector("Profesion_TitularUaa") & " " & Lector("Nom_TitularUaa") & " " & Lector("App_TitularUaa") & " " & Lector("Apm_TitularUaa"))
            End If
            Lector.Close()
        Catch Er As OleDbException
            MsgBox(Er.ToString)
        Finally
            Conexion.Close()
        End Try
    End Sub

    ' Puesto, RFC y area del empleado que resguarda; la clave del area queda en TxtUbicacion
    Public Sub ObtieneEmpleado(ByVal Forma As FrmAltas, ByVal IdEmpleado As Integer)
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As New OleDbCommand("Select P.Puesto, P.RFC, P.Cve_Area, A.Descripcion_Area From Cat_Personal P Left Join Cat_Areas A On P.Cve_Area=A.Cve_Area Where P.Id_Empleado=?", Conexion)
        Dim Lector As OleDbDataReader
        Comando.Parameters.AddWithValue("?", IdEmpleado)
        Try
            Conexion.Open()
            Lector = Comando.ExecuteReader()
            If Lector.Read() Then
                Forma.TxtPuesto.Text = Lector("Puesto") & ""
                Forma.TxtRFC.Text = Lector("RFC") & ""
                Forma.TxtUbicacion.Text = Lector("Cve_Area") & ""
                Forma.LblArea.Text = Lector("Descripcion_Area") & ""
            End If
            Lector.Close()
        Catch Er As OleDbException
            MsgBox(Er.ToString)
        Finally
            Conexion.Close()
        End Try
    End Sub

End Module
