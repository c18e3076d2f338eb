Option Explicit On
Public Class FrmConsultas

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    Private pnEjercicio As Integer
    Private pbActualizar As Boolean = True

    Private Sub CmdDatos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDatos.Click

        If LvwVehiculos.Items.Count > 0 Then

            If LvwVehiculos.SelectedItems.Count = 1 Then

                ' Vehicles are listed only while exactly one certificate is selected, because
                ' every selection change refills or clears LvwVehiculos, so SelectedItems(0) of
                ' LvwCedula exists here. SubItems(4) is the movement date as shown, formatted
                ' dd/MMM/yyyy.
                Call Obtiene_DatosVehiculo(LvwVehiculos.SelectedItems(0).SubItems(0).Text, "C"c, LvwCedula.SelectedItems(0).SubItems(4).Text)            'NOTA NO USO B POR LA COMPARACION DE ABAJO, USO C POR QUE TAL VEZ LO HARE CON MENSAJES

            Else

                MessageBox.Show("Seleccione un No. Económico", "Proceso Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        End If

    End Sub

#Region "Metodos de la Forma"

    '------------------METODOS DE LA FORMA------------------

    Private Sub FrmConsultas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Selecciona_Combo(CmbEjercicio)  'LLENO EL COMBO CON LOS DEL AÑO DE EJERCICIO

        'SELECCIONO VALORES PREDETERMINADOS PARA EL FILTRADO DE LOS LISTVIEWS

        Me.RbAlta.Checked = True                            'Alta es la predeterminada

        Me.RbPatrimonio.Checked = True                      'Patrimonio es la predeterminada
        ' Setting the year selects it in the combo and fires CmbEjercicio_SelectedValueChanged,
        ' which does the first load. The radio defaults above must be set before this line because
        ' the load reads them.
        Me.CmbEjercicio.Text = CStr(DateTime.Today.Year)    'Es el ultimo año en el que esta

    End Sub

    Private Sub FiltrarCedulas()

        Dim lsClaseCedula As String
        Dim lsTipoCedula As String
        Dim lsComando As String

        ' The first checked class wins. Baja and Transferencia always query type "S" whatever
        ' GbTipoCedula shows.
        Select Case True             'Select para la clase de cedula

            Case RbAlta.Checked                'ES ALTA
                lsClaseCedula = "A"

                If RbPatrimonio.Checked Then                    'ES PATRIMONIO
                    lsTipoCedula = "S"
                Else                                            'ES DEPENDENCIA
                    lsTipoCedula = "D"
                End If

            Case RbBaja.Checked                    'ES BAJA
                lsClaseCedula = "B"
                lsTipoCedula = "S"                              'ES PATRIMONIO

            Case RbTransferencia.Checked           'ES TRANSFERENCIA
                lsClaseCedula = "T"
                lsTipoCedula = "S"                              'ES PATRIMONIO

        End Select

        lsComando = Selecciona_Cedula(lsClaseCedula, lsTipoCedula, pnEjercicio) 'Recupero la cadena SQL

        Call Llenar_MiCedula(LvwCedula, lsComando)

        LvwCedula.Refresh()
        LvwCedula.Focus()

    End Sub

#End Region

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    Private Sub RbAlta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbAlta.Click
        GbTipoCedula.Enabled = True
        Call ActualizaListviews()
    End Sub

    Private Sub RbBaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbBaja.Click
        ' Disabling the group keeps the radio it had checked, but FiltrarCedulas ignores that
        ' choice for Baja.
        GbTipoCedula.Enabled = False            'Inhabilito el tipo de cedula ya que solo Baja (Siniestro) no es patrimonio o de dependencia
        ActualizaListviews()
    End Sub

    Private Sub RbTransferencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbTransferencia.Click
        GbTipoCedula.Enabled = False                ' JUST LIKE BAJA
        ActualizaListviews()
    End Sub

    Private Sub RbPatrimonio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbPatrimonio.Click
        ActualizaListviews()
    End Sub

    Private Sub RbDependencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbDependencia.Click
        ActualizaListviews()
    End Sub

    ''' <summary>
    ''' Maps a certificate status letter to its display text. Unknown letters give "Estado no
    ''' Definido".
    ''' </summary>
    Private Function ObtenerStatusCedula(ByVal Estado As Char) As String

        Select Case Estado

            Case "A"c
                Return "Aceptada"
            Case "B"c
                Return "Borrada"
            Case "D"c
                Return "Dependencia"
            Case "P"c
                Return "Procesada"
            Case "R"c
                Return "Recibida"
            Case "S"c
                Return "En Proceso"
            Case "X"c
                Return "Rechazad"
            Case Else
                Return "Estado no Definido"

        End Select

    End Function

    ''' <summary>
    ''' Maps a vehicle status letter to its display text. Unknown letters give "Estado no Definido".
    ''' </summary>
    Private Function ObtenerStatusVehicular(ByVal Estado As Char) As String

        Select Case Estado

            Case "R"
                Return "Resguardado"
            Case "A"
                Return "Activo"
            Case "D"
                Return "Donado"
            Case "E"
                Return "Solicitud de Transferencia"
            Case "S"
                Return "Solicitud de Baja"
            Case "T"
                Return "Transferido"
            Case "V"
                Return "Vendido"
            Case "X"
                Return "Eliminado por Error"
            Case "Z"
                Return "Subastado"
            Case Else
                Return "Estado no Definido"

        End Select

    End Function

    ''' <summary>
    ''' Fills ListaCedula with the certificates returned by CadenaSQL, one row per record, in the
    ''' column order of LvwCedula.
    ''' </summary>
    Public Sub Llenar_MiCedula(ByVal ListaCedula As System.Windows.Forms.ListView, ByVal CadenaSQL As String)

        With ListaCedula
            Dim ObjConsulta As System.Data.OleDb.OleDbCommand
            Dim ConexionBD As New System.Data.OleDb.OleDbConnection(Conectar)
            Dim Item As New ListViewItem
            'OBTENGO LOS DATOS DE LA BASE DE DATOS -------------------------------	

            ObjConsulta = New System.Data.OleDb.OleDbCommand(CadenaSQL, ConexionBD)
            Dim nCont As Integer = 0

            Try
                ConexionBD.Open()                       'ABRO LA CONEXION
                Dim ObjConsulta_BD As System.Data.OleDb.OleDbDataReader = ObjConsulta.ExecuteReader()

                nCont = 0
                ' The list is cleared only after the query has run, so a failing query leaves the
                ' previous certificates on screen.
                ListaCedula.Items.Clear()               'BORRO TODOS LOS ELEMENTOS DE LA LISTVIEW
                ListaCedula.View = View.Details         'ASIGNO LA VISTA A UN ESTILO APROPIADO

                Do While ObjConsulta_BD.Read()                        'Recorro todos los campos de la tabla

                    ' The columns are added in the same order as the LvwCedula headers. The id
                    ' must stay at index 0 and the date at index 4, because the buttons read them
                    ' by position.
                    ListaCedula.Items.Add(ObjConsulta_BD("Id_Cedula"))
                    ' nCont always equals the index of the item just added, because the list was
                    ' cleared before the loop.
                    ListaCedula.Items(nCont).SubItems.Add(ObjConsulta_BD("YearGenerado"))
                    ListaCedula.Items(nCont).SubItems.Add(ObtenerStatusCedula(ObjConsulta_BD("Status")))
                    ListaCedula.Items(nCont).SubItems.Add(ObjConsulta_BD("Observaciones").ToString())
                    ' The month abbreviation follows the current culture. For example, 5 March
                    ' 2014 shows as 05/Mar/2014 in English.
                    ListaCedula.Items(nCont).SubItems.Add(Format(ObjConsulta_BD("Fecha_Mov"), "dd/MMM/yyyy"))
                    ListaCedula.Items(nCont).SubItems.Add(ObjConsulta_BD("NoCedula"))
                    ListaCedula.Items(nCont).SubItems.Add(ObjConsulta_BD("Tipo"))
                    nCont += 1

                Loop

                ObjConsulta_BD.Close()      'CIERRO EL OBJETO

            Catch errConexion As OleDb.OleDbException
                MsgBox(errConexion.ToString)
            Finally
                ConexionBD.Close()                              'CIERRO LA CONEXION SIEMPRE
            End Try

        End With

    End Sub

    ''' <summary>
    ''' Lists the vehicles of one certificate from the view that matches its class (A, B or T).
    ''' </summary>
    Private Function LlenarMiListaVehiculos(ByVal Lista As System.Windows.Forms.ListView, ByVal lsClaseCedula As String, ByVal lsId_Cedula As String) As Boolean

        Dim ConexionBD As New System.Data.OleDb.OleDbConnection(Conectar)
        Dim ComandoSql As System.Data.OleDb.OleDbCommand
        Dim lnCont As Integer
        Dim lsVista As String

        Try

            'OBTENGO LOS DATOS DE LA BASE DE DATOS -------------------------------------------------------------------------

            Select Case lsClaseCedula           'Verifico cual es la Clase (Alta, Baja, Transferencia) de la Cedula

                Case "A"

                    lsVista = "vCedulaAlta"
                Case "B"

                    lsVista = "vCedulaBaja"
                Case "T"

                    lsVista = "vCedulaTransferencia"
            End Select

            ' The view name comes only from the fixed A/B/T choices above. The certificate id goes
            ' in as the positional "?" parameter, and OLE DB binds it by order, not by the
            ' "@Id_Cedula" name.
            ComandoSql = New System.Data.OleDb.OleDbCommand("Select * From " & lsVista & " Where Id_Cedula=?", ConexionBD)
            ComandoSql.Parameters.AddWithValue("@Id_Cedula", lsId_Cedula)
            ConexionBD.Open()            'ABRO LA CONEXION
            Lista.Items.Clear()          'BORRO TODOS LOS ELEMENTOS DE LA LISTVIEW
            ' The detail boxes are emptied with the list so they never show a vehicle from the
            ' previous certificate.
            LimpiarCampos()

            Dim ObjConsulta As System.Data.OleDb.OleDbDataReader = ComandoSql.ExecuteReader()
            If ObjConsulta.HasRows Then

                lnCont = 0
                Lista.View = View.Details   'ASIGNO LA VISTA A UN ESTILO APROPIADO

                Do While ObjConsulta.Read

                    'Agrego un campo a la Lista y a partir de ahi le agrego Subitems

                    If IsDBNull(ObjConsulta("No_Economico")) = False Then

                        Lista.Items.Add(ObjConsulta("No_Economico"))         'AGREGO EL NUMERO ECONOMICO A LA LISTA
                        Lista.Items(lnCont).SubItems.Add(ObjConsulta("Descripcion_Mar"))    'LA MARCA DE EL VEHICULO
                        Lista.Items(lnCont).SubItems.Add(ObjConsulta("Descripcion_Lin"))    'LA LINEA
                        Lista.Items(lnCont).SubItems.Add(ObjConsulta("Descripcion_Tipo"))   'EL TIPO
                        Lista.Items(lnCont).SubItems.Add(ObjConsulta("Descripcion_Clase"))    'LA CLASE DEL VEHICULO
                        Lista.Items(lnCont).SubItems.Add(ObjConsulta("Modelo"))    'EL MODELO
                        Lista.Items(lnCont).SubItems.Add(ObjConsulta("Serie"))    'EL SERIE
                        Lista.Items(lnCont).SubItems.Add(ObjConsulta("Placas"))    'LAS PLACAS 
                        ' TipMov lands at SubItems(8). LvwVehiculos_SelectedIndexChanged reads
                        ' that index for the vehicle status.
                        Lista.Items(lnCont).SubItems.Add(ObjConsulta("TipMov"))    'EL TIPO DE MOVIMIENTO 
                        Lista.Items(lnCont).SubItems.Add(ObjConsulta("Id_Cedula"))    'EL NUMERO DE CEDULA
                        lnCont = lnCont + 1

                    End If

                Loop

            End If

        Catch errConexion As OleDb.OleDbException
            MsgBox(errConexion.ToString)
        Finally
            ConexionBD.Close()                              'CIERRO LA CONEXION SIEMPRE
        End Try

    End Function

    Private Sub FiltrarVehiculos(ByVal ListaCed As System.Windows.Forms.ListView, ByVal ListaVehi As System.Windows.Forms.ListView)

        Dim lsClaseCedula As String

        If Me.RbAlta.Checked Then
            lsClaseCedula = "A"
        ElseIf Me.RbBaja.Checked Then
            lsClaseCedula = "B"
        ElseIf Me.RbTransferencia.Checked Then
            lsClaseCedula = "T"
        End If

        ' Clearing first leaves the vehicle list empty when no certificate is selected.
        ListaVehi.Items.Clear()
        If ListaCed.Items.Count > 0 Then
            If ListaCed.SelectedItems.Count = 1 Then

                Dim lsId_Cedula As String = ListaCed.SelectedItems(0).SubItems(0).Text
                Call LlenarMiListaVehiculos(ListaVehi, lsClaseCedula, lsId_Cedula)

            End If
        End If

    End Sub

    Private Sub LimpiarCampos() 'LO PUEDE USAR LA TRANSFERENCIA, ALTA Y BAJA, TAL VEZ ME SIRVA EN OTRA PARTE
        TxtEconomico.Text = ""
        TxtEconomicoAnterior.Text = ""
        TxtEstado.Text = ""
    End Sub

    Private Sub ActualizaListviews()
        Call FiltrarCedulas()

        ' Selecting the first item fires LvwCedula_SelectedIndexChanged, which already loads its
        ' vehicles. The explicit call below still runs so the vehicle list is cleared when there
        ' are no certificates.
        If LvwCedula.Items.Count > 0 Then       'SELECCIONO EL PRIMER ITEM PARA ACTUALIZAR TANTO LA CEDULA COMO LA LISTA DE VEHICULOS
            LvwCedula.Items(0).Selected = True
        End If
        LimpiarCampos()

        Call FiltrarVehiculos(LvwCedula, LvwVehiculos)      'MANDO LLAMAR AL METODO QUE HACE EL FILTRADO
    End Sub

    Private Sub CmbEjercicio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEjercicio.SelectedValueChanged
        ' pnEjercicio must be updated before the refresh, since FiltrarCedulas builds its query
        ' from it.
        pnEjercicio = CInt(CmbEjercicio.Text)
        Call ActualizaListviews()
    End Sub

    Private Sub BtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimir.Click

        If LvwCedula.Items.Count > 0 Then

            If LvwCedula.SelectedItems.Count > 0 Then

                Select Case True

                    Case RbAlta.Checked                 'ES ALTA
                        ' The number passed tells the certificate class: 0 for Alta, 1 for Baja
                        ' and 2 for Transferencia.
                        ImprimeCedula(0, LvwCedula.SelectedItems(0).SubItems(0).Text)

                    Case RbBaja.Checked                 'ES BAJA
                        ImprimeCedula(1, LvwCedula.SelectedItems(0).SubItems(0).Text)

                    Case RbTransferencia.Checked        'ES TRANSFERENCIA
                        ImprimeCedula(2, LvwCedula.SelectedItems(0).SubItems(0).Text)

                End Select

            Else

                MessageBox.Show("Debe seleccionar una Cédula", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        End If

    End Sub

    Private Sub LvwCedula_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LvwCedula.SelectedIndexChanged
        Call FiltrarVehiculos(Me.LvwCedula, Me.LvwVehiculos)
    End Sub

    Private Sub LvwVehiculos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LvwVehiculos.SelectedIndexChanged
        Dim lvwCol As ListView.SelectedListViewItemCollection
        Dim lvwIte As ListViewItem

        lvwCol = LvwVehiculos.SelectedItems

        ' With several vehicles selected, the detail boxes keep their previous contents.
        If lvwCol.Count = 1 Then

            lvwIte = lvwCol(0)
            TxtEconomico.Text = lvwIte.SubItems(0).Text
            TxtEconomicoAnterior.Text = ObtieneNoAnterior(lvwIte.SubItems(0).Text)
            ' Only the first letter of the movement type is mapped to a status text.
            TxtEstado.Text = ObtenerStatusVehicular(CChar(lvwIte.SubItems(8).Text))
            lvwIte = Nothing                                'LIMPIO EL OBJETO

        End If

        lvwCol = Nothing

    End Sub
End Class
