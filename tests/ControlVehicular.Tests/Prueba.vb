' Ayudas de las pruebas: una base nueva hecha del archivo SQL del programa, consultas directas, la llamada
' a los manejadores de eventos privados de las formas, y el cierre de los dialogos modales que se abran.
Public Module Prueba

    Public Mensajes As New List(Of String)
    ' Lo que se hace con cada forma modal que se abra (por nombre de su clase); sin entrada se cierra
    Public Dialogos As New Dictionary(Of String, Action(Of Form))
    Public Respuesta As DialogResult = DialogResult.OK
    Private WithEvents Reloj As Timer

    Public Function NuevaBase() As String
        Dim Carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "cv" & Guid.NewGuid().ToString("N")) & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(Carpeta)
        Dim Archivo As String = Carpeta & "BDControlVehic.mdb"
        Dim Sql As String = IO.File.ReadAllText(IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "ControlVehicular.sql"))
        Using Cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Archivo)
            Cn.Open()
            Using Cmd As New Mono.Data.Sqlite.SqliteCommand(Sql, Cn)
                Cmd.ExecuteNonQuery()
            End Using
        End Using
        sRuta = Carpeta
        sBase = "BDControlVehic.mdb"
        Assert.IsTrue(EstablecerConexion(Archivo, sPassword))
        ObtieneDep()
        Login = "ADMIN"
        Sesion = 1
        Mensajes.Clear()
        Dialogos.Clear()
        Respuesta = DialogResult.OK
        If Reloj Is Nothing Then
            Reloj = New Timer With {.Interval = 50}
            Reloj.Start()
        End If
        Return Archivo
    End Function

    Public Function Valor(ByVal Sql As String) As Object
        Return Obtiene_Valor(Sql)
    End Function

    Public Sub Ejecuta(ByVal Sql As String)
        Assert.IsTrue(Ejecuta_Transaccion(Sql), Sql)
    End Sub

    ' Corre la accion y devuelve lo que el visor de reportes mostro
    Public Function Visor(ByVal Accion As Action) As String
        Dim Texto As String = Nothing
        Dialogos("FrmReportes") = Sub(F As Form)
                                      Texto = CType(F, FrmReportes).CrwVistaPreliminar.Text
                                      F.Close()
                                  End Sub
        Accion()
        Return Texto
    End Function

    ' Llama un metodo (publico o privado) de la forma, como lo hace su evento
    Public Function Invoca(ByVal Objeto As Object, ByVal Metodo As String, ByVal ParamArray Argumentos() As Object) As Object
        Dim Info = Objeto.GetType().GetMethod(Metodo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
        Try
            Return Info.Invoke(Objeto, Argumentos)
        Catch Ex As Reflection.TargetInvocationException
            Throw Ex.InnerException
        End Try
    End Function

    Public Sub Clic(ByVal Forma As Object, ByVal Metodo As String)
        Invoca(Forma, Metodo, Forma, EventArgs.Empty)
    End Sub

    Private Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        ' La ultima forma abierta es la que espera respuesta
        For Each Forma As Form In Enumerable.Reverse(Application.OpenForms.Cast(Of Form)().ToList())
            If Not Forma.Modal OrElse Not Forma.Visible Then Continue For
            If Forma.GetType().Name = "MessageBoxForm" Then
                Mensajes.Add(Forma.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Forma))
                Forma.DialogResult = Respuesta
            ElseIf Dialogos.ContainsKey(Forma.GetType().Name) Then
                Dim Accion = Dialogos(Forma.GetType().Name)
                Dialogos.Remove(Forma.GetType().Name)
                Accion(Forma)
            Else
                Forma.Close()
            End If
            Exit For
        Next
    End Sub

End Module
