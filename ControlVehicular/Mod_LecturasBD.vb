Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_LecturasBD

    ''' <summary>
    ''' Llena un ComboBox o ListBox según su nombre (FrmValesGasolina renombra uno antes de llamar).
    ''' Cada consulta da primero el valor y después el texto que se muestra.
    ''' </summary>
    Public Sub Selecciona_Combo(ByVal Control As ListControl)
        Dim Sql As String
        Select Case Control.Name
            Case "CmbEjercicio"
                ' Años como texto, como la lista del diseñador. Llenar Items no selecciona ninguno, así
                ' que SelectedValueChanged no corre antes de que la forma termine de iniciar.
                Dim Combo As ComboBox = CType(Control, ComboBox)
                Combo.Items.Clear()
                For lnEjercicio As Integer = 2005 To Today.Year
                    Combo.Items.Add(CStr(lnEjercicio))
                Next
                Exit Sub
            Case "CmbDepReceptora"
                Sql = "Select Cve_Dep, Descripcion_Dep From Cat_Dependencias Order By Descripcion_Dep"
            Case "CmbTipoBaja"
                Sql = "Select Cve_TipoBaja, Descripcion_TipoBaja From Cat_TipoBaja Order By Descripcion_TipoBaja"
            Case "CmbId_Area", "CmbAreas"
                Sql = "Select Cve_Area, Descripcion_Area From Cat_Areas Order By Cve_Area"
            Case "LsbTipo"
                Sql = "Select Tipo, Grupo From Cat_GruposUsuarios Order By Tipo"
            Case "CmbMarca"
                Sql = "Select Cve_Marca, Descripcion_Mar From Cat_VehMarca Order By Descripcion_Mar"
            Case "CmbClase"
                Sql = "Select Cve_Clase, Descripcion_Clase From Cat_VehClase Order By Descripcion_Clase"
            Case "CmbCapacidad"
                Sql = "Select Cve_Capacidad, Descripcion_Cap From Cat_VehCapacidad Order By Descripcion_Cap"
            Case "CmbMunicipio"
                Sql = "Select Cve_Municipio, Descripcion_Mun From Cat_Municipio Order By Descripcion_Mun"
            Case "CmbModelo"
                Sql = "Select Modelo, Modelo As Descripcion_Modelo From vModelos Order By Modelo Desc"
            Case "CmbClasificacion", "CmbClasificacionvehicular"
                Sql = "Select Id_Clasificacion, Descripcion_Clasif From Cat_Clasificacion Order By Descripcion_Clasif"
            Case "CmbNoPuertas"
                Sql = "Select NoPuertas, Descripcion_Puertas From Cat_VehPuertas Order By NoPuertas"
            Case "CmbNoCilindros"
                Sql = "Select NoCilindros, Descripcion_Cil From Cat_VehCilindros Order By NoCilindros"
            Case "CmbProveedor"
                Sql = "Select Cve_Proveedor, Descripcion_Prov From Cat_Proveedores Order By Descripcion_Prov"
            Case "CmbEmpleado"
                Sql = "Select Id_Empleado, (Trim(Nombre) & ' ' & Trim(Apellido_Paterno) & ' ' & Trim(Apellido_Materno)) As Empleado From Cat_Personal Where Activo<>0 Order By Nombre, Apellido_Paterno"
            Case "CmbTipMov"
                Sql = "Select TipMov, Descripcion_Mov From Cat_TipoMovimiento Order By Descripcion_Mov"
            Case "CmbTaller"
                Sql = "Select Cve_Taller, Nombre From Cat_Taller Order By Nombre"
            Case "CmbNoFactura"
                ' Todas las facturas, aun sin saldo: un vale guardado puede apuntar a cualquiera.
                Sql = "Select Id_Factura, (NoFactura & ' - ' & Compañia) As Factura From Tbl_FacturaValesGasolina Order By NoFactura"
            Case Else
                Exit Sub
        End Select
        LlenarCombo(Control, Sql, Control.Name)
    End Sub

    ''' <summary>
    ''' Enlaza el control a la tabla que da Sql (con sus valores como parametros ?): la primera columna
    ''' es el valor, la segunda el texto.
    ''' </summary>
    Public Sub LlenarCombo(ByVal Combo As ListControl, ByVal Sql As String, ByVal Tabla As String, ByVal ParamArray Valores() As Object)
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Adaptador As New OleDbDataAdapter
        Dim Datos As New DataSet
        Try
            Conexion.Open()
            Adaptador.SelectCommand = Instruccion(Sql, Valores)
            Adaptador.SelectCommand.Connection = Conexion
            Adaptador.Fill(Datos, Tabla)
            Conexion.Close()
            ' Los miembros van antes del origen, para que los eventos de cambio que dispara el enlace
            ' ya lean el texto y el valor de cada renglón.
            Combo.DisplayMember = Datos.Tables(Tabla).Columns(1).ColumnName
            Combo.ValueMember = Datos.Tables(Tabla).Columns(0).ColumnName
            Combo.DataSource = Datos.Tables(Tabla)
        Catch Er As OleDbException
            MsgBox(Er.Message, MsgBoxStyle.Critical, "Mensaje del Sistema")
        End Try
    End Sub

    ''' <summary>
    ''' True cuando la consulta devuelve al menos un renglón.
    ''' </summary>
    Public Function Si_ExisteRegistro(ByVal Sql As String) As Boolean
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As New OleDbCommand(Sql, Conexion)
        Dim Lector As OleDbDataReader
        Try
            Conexion.Open()
            Lector = Comando.ExecuteReader()
            Si_ExisteRegistro = Lector.HasRows
            Lector.Close()
            Conexion.Close()
        Catch Er As OleDbException
            MsgBox(Er.Message, MsgBoxStyle.Critical, "Mensaje del Sistema")
        End Try
    End Function


    ' Primer valor de la consulta, con sus valores como parametros ? (DBNull o Nothing si no hay)
    Public Function Obtiene_Valor(ByVal Sql As String, ByVal ParamArray Valores() As Object) As Object
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As OleDbCommand = Instruccion(Sql, Valores)
        Comando.Connection = Conexion
        Try
            Conexion.Open()
            Obtiene_Valor = Comando.ExecuteScalar()
        Catch Er As OleDbException
            MsgBox(Er.ToString)
        Finally
            Conexion.Close()
        End Try
    End Function

    ' Nombre con profesion del titular de la dependencia ("Dep") o de la UAA ("Uaa")
    Public Function Nombre_Titular(ByVal Titular As String) As String
        Nombre_Titular = Trim(Obtiene_Valor("Select Profesion_Titular" & Titular & " & ' ' & Nom_Titular" & Titular & " & ' ' & App_Titular" & Titular & " & ' ' & Apm_Titular" & Titular & " From Cat_Titulares") & "")
    End Function

    ' RFC, puesto, clave y nombre del area del empleado ("" si no existe)
    Public Function Datos_Empleado(ByVal IdEmpleado As Integer) As String()
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As OleDbCommand = Instruccion("Select p.RFC, p.Puesto, p.Cve_Area, a.Descripcion_Area From Cat_Personal p Left Join Cat_Areas a On p.Cve_Area=a.Cve_Area Where p.Id_Empleado=?", IdEmpleado)
        Dim Lector As OleDbDataReader
        Dim Datos() As String = {"", "", "", ""}
        Comando.Connection = Conexion
        Try
            Conexion.Open()
            Lector = Comando.ExecuteReader()
            If Lector.Read() Then
                For i As Integer = 0 To 3
                    Datos(i) = Lector.Item(i) & ""
                Next
            End If
            Lector.Close()
        Catch Er As OleDbException
            MsgBox(Er.ToString)
        Finally
            Conexion.Close()
        End Try
        Datos_Empleado = Datos
    End Function

    ' Titulos del encabezado de los reportes
    Public Function GetTitulo1() As String
        GetTitulo1 = Obtiene_Valor("Select TituloUnidad From Cat_Encabezado") & ""
    End Function

    Public Function GetTitulo2() As String
        GetTitulo2 = Obtiene_Valor("Select TituloArea From Cat_Encabezado") & ""
    End Function

    ' Llena la lista con el resultado de la consulta (valores como parametros ?), una columna por subelemento
    Public Sub Llenar_Lista(ByVal Lista As ListView, ByVal Sql As String, ByVal ParamArray Valores() As Object)
        Dim Conexion As New OleDbConnection(Conectar)
        Dim Comando As OleDbCommand = Instruccion(Sql, Valores)
        Comando.Connection = Conexion
        Dim Lector As OleDbDataReader
        Dim Elemento As ListViewItem
        Lista.View = View.Details
        Lista.Items.Clear()
        Try
            Conexion.Open()
            Lector = Comando.ExecuteReader()
            While Lector.Read()
                Elemento = Lista.Items.Add(Lector.Item(0) & "")
                For i As Integer = 1 To Lector.FieldCount - 1
                    Elemento.SubItems.Add(Lector.Item(i) & "")
                Next
            End While
            Lector.Close()
        Catch Er As OleDbException
            MsgBox(Er.ToString)
        Finally
            Conexion.Close()
        End Try
    End Sub

End Module
