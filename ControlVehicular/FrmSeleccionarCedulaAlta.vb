' Lists registration ("Cédula de Alta") records for selection and acts on the chosen row: it
' opens, prints or edits the record, or uses it for a transfer intake of vehicles. The two radio
' buttons refill ListViewCedula through Selecciona_Cedula and Llenar_Cedula. Every action reads
' the record's id from the first column of the selected row. The transfer path collects the staged
' rows of Tmp_Vehiculos and builds five SQL statements. Grabar_Vehiculos then runs those
' statements as one transaction on a separate connection.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb.OleDbDataAdapter
Imports System.Data.OleDb.OleDbException
Imports System.Data.OleDb.OleDbCommand
Imports System.Data.OleDb.OleDbDataReader
Imports System.Data.OleDb

Public Class FrmSeleccionarCedulaAlta

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires when the button is checked and when it is unchecked, so the list is
    ''' refilled on both events.
    ''' </summary>
    Private Sub BtnPatrimonio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPatrimonio.CheckedChanged
        Dim Instruccion_SQL As String
        ' The two radio handlers differ only in the second character passed to Selecciona_Cedula.
        Instruccion_SQL = Selecciona_Cedula("A"c, "S"c)
        Llenar_Cedula((ListViewCedula), Instruccion_SQL)
    End Sub

    Private Sub BtnDependencia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDependencia.CheckedChanged
        Dim Instruccion_SQL As String
        Instruccion_SQL = Selecciona_Cedula("A"c, "D"c)
        Llenar_Cedula((ListViewCedula), Instruccion_SQL)
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        ' When the list is empty, the click does nothing and shows no message.
        If ListViewCedula.Items.Count > 0 Then
            If ListViewCedula.SelectedItems.Count = 1 Then
                ' Passes the id (column 0) and columns 4 and 6 of the selected row, so the list
                ' must have at least seven columns.
                Inicializa_Alta(NombreDep, ListViewCedula.SelectedItems(0).SubItems(0).Text, ListViewCedula.SelectedItems(0).SubItems(4).Text, ListViewCedula.SelectedItems(0).SubItems(6).Text)
            Else
                MessageBox.Show("Seleccione una Cédula", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub BtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimir.Click
        If ListViewCedula.Items.Count > 0 Then
            ' Unlike the other buttons, this one accepts several selected rows and prints only the
            ' first.
            If ListViewCedula.SelectedItems.Count > 0 Then
                ImprimeCedula(0, ListViewCedula.SelectedItems(0).SubItems(0).Text)

            Else
                MessageBox.Show("Debe seleccionar una Cédula de Alta", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End If
        End If
    End Sub

    Private Sub BtnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModificar.Click
        If ListViewCedula.Items.Count > 0 Then
            If ListViewCedula.SelectedItems.Count = 1 Then
                Obtiene_DatosCedula(ListViewCedula.SelectedItems(0).SubItems(0).Text, "A")
            Else
                MessageBox.Show("Seleccione un No. de Cédula", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gathers the staged vehicles, takes the area from Cat_Dependencia and builds the statements.
    ''' Nothing is written until Grabar_Vehiculos commits them all.
    ''' </summary>
    Private Sub BtnAgregarTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregarTrans.Click
        Dim Conexion As System.Data.OleDb.OleDbConnection
        Conexion = New OleDbConnection(Conectar)
        Conexion.Open()
        Dim Comando1 As OleDbCommand
        Dim Comando2 As OleDbCommand

        Dim CedulaSQL, VehiculoSQL, ActualizaSQL, DetalleBitacoraSQL, EliminaSQL As String
        Dim IdCedula, CveArea, TodosVehiculos As String

        Comando1 = New OleDbCommand("Select * From Tmp_Vehiculos Order by No_Economico", Conexion)
        Comando2 = New OleDbCommand("Select Cve_Dep From Cat_Dependencia", Conexion)
        Try
            Dim EnlazaTabla1 As OleDbDataReader = Comando1.ExecuteReader()
            ' Junta los números económicos de los vehículos temporales
            If EnlazaTabla1.HasRows Then
                While EnlazaTabla1.Read
                    TodosVehiculos = TodosVehiculos & EnlazaTabla1.Item("No_Economico") & ","
                End While
            End If
            EnlazaTabla1.Close()
            If TodosVehiculos = "" Then
                MessageBox.Show("No existen registros para agregar")
            ElseIf ListViewCedula.SelectedItems.Count = 0 Then
                MessageBox.Show("Seleccione una Cédula", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                IdCedula = ListViewCedula.SelectedItems(0).SubItems(0).Text
                ' Obtiene el área de la dependencia
                Dim EnlazaTabla2 As OleDbDataReader = Comando2.ExecuteReader()
                If EnlazaTabla2.HasRows Then
                    EnlazaTabla2.Read()
                    ' Reads only the first row returned and pads it with ten zeros. For example, a
                    ' Cve_Dep of "12" gives "120000000000".
                    CveArea = EnlazaTabla2.Item("Cve_Dep") & "0000000000"
                End If
                EnlazaTabla2.Close()
                ' Closes the connection here because Grabar_Vehiculos opens its own. Calling Close
                ' again in Finally on a closed connection does no harm.
                Conexion.Close()
                ' Actualiza los vehículos temporales con la cédula y el área
                ActualizaSQL = "Update Tmp_Vehiculos Set Id_Cedula='" & Replace(IdCedula, "'", "''") & "', Cve_Area='" & Replace(CveArea, "'", "''") & "', TipMov='A', Historial='Alta por Transferencia'"
                ' Copies the rows by column position, so Tmp_Vehiculos and Tbl_Vehiculos must have
                ' matching column order.
                VehiculoSQL = "Insert Into Tbl_Vehiculos Select * From Tmp_Vehiculos"
                ' Cambiar a Status "P"
                CedulaSQL = "Update Tbl_CedulaAlta Set Status='P' Where Id_Cedula='" & Replace(IdCedula, "'", "''") & "'"
                ' Grabar detalle de la bitacora
                DetalleBitacoraSQL = Bitacora_Detalle(Login, Sesion, Date.Now, "Alta a Económicos en base a Transferencia: " & TodosVehiculos)
                ' Empties the staging table only as the last statement of the transaction, so a
                ' failure leaves the staged rows in place.
                EliminaSQL = "Delete From Tmp_Vehiculos"
                ' The function returns Nothing on failure, and with Option Strict Off, Nothing =
                ' True evaluates to False.
                If Grabar_Vehiculos(ActualizaSQL, VehiculoSQL, CedulaSQL, DetalleBitacoraSQL, EliminaSQL) = True Then
                    MessageBox.Show("Alta de Vehículos por Transferencia", "Proceso Completo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("No se pudo grabar los Registros")
                End If
            End If

        Catch ex As InvalidCastException
            ' Only cast and OleDb errors are caught here. Any other exception propagates after
            ' Finally has run.
            MsgBox(ex.ToString)
        Catch ex As OleDbException
            MsgBox(ex.ToString)
        Finally
            ' Closes the connection, and with it a reader left open by an error.
            Conexion.Close()
        End Try
    End Sub
    'Rutina que pasa los vehiculos de la Tabla Temporal al Sistema dentro de una transaccion
    Private Function Grabar_Vehiculos(ByVal ActualizaSQL As String, ByVal VehiculoSQL As String, ByVal CedulaSQL As String, ByVal DetalleBitacoraSQL As String, ByVal EliminaSQL As String)
        Dim Conexion As System.Data.OleDb.OleDbConnection
        Conexion = New OleDbConnection(Conectar)
        Conexion.Open()
        Dim comando As System.Data.OleDb.OleDbCommand
        Dim Transaccion As System.Data.OleDb.OleDbTransaction
        ' Comienza la transaccion
        Transaccion = Conexion.BeginTransaction
        comando = Conexion.CreateCommand
        comando.Transaction = Transaccion
        Try
            ' Actualiza datos temporales
            comando.CommandText = ActualizaSQL
            comando.ExecuteNonQuery()
            ' Inserta los datos a la tabla del Sistema de Control Vehicular
            comando.CommandText = VehiculoSQL
            comando.ExecuteNonQuery()
            ' Actualiza el Status de la cedula del Alta para indicar que ya se utilizo
            comando.CommandText = CedulaSQL
            comando.ExecuteNonQuery()
            ' Datos de la Bitacora del Sistema
            comando.CommandText = DetalleBitacoraSQL
            comando.ExecuteNonQuery()
            ' Termina alta, borrar datos temporales
            comando.CommandText = EliminaSQL
            comando.ExecuteNonQuery()
            ' commit la transaccion
            Transaccion.Commit()
            Grabar_Vehiculos = True
        Catch ex As Exception
            Try
                Transaccion.Rollback()
            Catch ex2 As OleDbException
                ' Shows the rollback error only while the transaction still has a connection.
                If Transaccion.Connection IsNot Nothing Then
                    MessageBox.Show("An exception of type " _
                        & ex2.GetType.ToString() _
                        & " was encountered while attempting to roll back the transaction.")
                End If
            End Try
            MessageBox.Show("An exception of type " _
                & ex.GetType.ToString & "was encountered while inserting the data.")
            MessageBox.Show("Neither record was written to database.")
        Finally
            Conexion.Close()
        End Try
    End Function

End Class
