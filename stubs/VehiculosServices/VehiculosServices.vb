' Stand-in for the central "VehiculosServices" SOAP web service (ASMX, SOAP 1.1, document/literal) that the
' sender's proxies call: cedulaaltas.asmx, cedulaBajas.asmx and cedulatransferencias.asmx, each with all the
' operations of its proxy. It listens on 127.0.0.1 at the port given on its command line, keeps in memory
' what it is sent and answers from it: each received cédula is 'R' (Recibida).
Module VehiculosServices

    Const Soap As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Const Tempuri As String = "http://tempuri.org/VehiculosServices/"
    ' Renglón de cada cédula recibida (en el DataSet que llegó con ella), por "servicio/Id_Cedula"
    Private Cedulas As New Dictionary(Of String, DataRow)
    ' Transferencias ya entregadas a su dependencia receptora, y las recuperadas por cada dependencia
    Private Entregadas As New List(Of DataRow)
    Private Recuperadas As New Dictionary(Of String, List(Of DataRow))
    Private Cambios As New DataSet

    Sub Main(ByVal Args() As String)
        Dim Escucha As New HttpListener
        Escucha.Prefixes.Add("http://127.0.0.1:" & Args(0) & "/")
        Escucha.Start()
        Console.WriteLine("VehiculosServices en http://127.0.0.1:" & Args(0) & "/vehiculosservices/")
        Do
            ' Requests are served one at a time on this thread, and the next is accepted only
            ' after the reply is closed. An ASMX service under ASP.NET serves requests
            ' concurrently.
            Atiende(Escucha.GetContext())
        Loop
    End Sub

    Private Sub Atiende(ByVal Contexto As HttpListenerContext)
        Dim Servicio As String = Nothing
        Dim Operacion As XmlElement = Nothing
        Dim Resultado As Object = Nothing
        Dim Falla As String = Nothing
        Dim Doc As New XmlDocument
        Dim Ns As New XmlNamespaceManager(Doc.NameTable)

        Select Case LCase(IO.Path.GetFileName(Contexto.Request.Url.AbsolutePath))
            Case "cedulaaltas.asmx" : Servicio = "Service1"
            Case "cedulabajas.asmx" : Servicio = "CedulaBajas"
            Case "cedulatransferencias.asmx" : Servicio = "CedulaTransferencias"
            Case Else
                Contexto.Response.StatusCode = 404
                Contexto.Response.Close()
                Exit Sub
        End Select
        Try
            Doc.Load(Contexto.Request.InputStream)
            Ns.AddNamespace("soap", Soap)
            Operacion = Doc.SelectSingleNode("/soap:Envelope/soap:Body/*", Ns)
            If Operacion.NamespaceURI <> Tempuri & Servicio Or (Contexto.Request.Headers("SOAPAction") & "").Trim(""""c) <> Tempuri & Servicio & "/" & Operacion.LocalName Then
                Throw New ApplicationException("Server did not recognize the value of HTTP Header SOAPAction: " & Contexto.Request.Headers("SOAPAction"))
            End If
            Resultado = Ejecuta(Servicio, Operacion.LocalName, Operacion.FirstChild)
        Catch Er As Exception
            Falla = Er.Message
        End Try
        Responde(Contexto, Tempuri & Servicio, Operacion, Resultado, Falla)
    End Sub

    Private Function Ejecuta(ByVal Servicio As String, ByVal Operacion As String, ByVal Parametro As XmlNode) As Object
        Dim Respuesta As New DataSet("Respuesta")
        Dim Tabla As DataTable
        Dim Cedula As DataRow = Nothing

        Select Case Operacion
            Case "EnvioCedulaAlta", "EnvioCedulaBaja", "EnvioCedulaTransferencia"
                Tabla = Lee_DataSet(Parametro).Tables(0)
                Respuesta.Tables.Add(Tabla.TableName).Columns.Add("Id_Cedula")
                Respuesta.Tables(0).Columns.Add("Status")
                For Each Cedula In Tabla.Rows
                    Cedula("Status") = "R"
                    Cedulas(Servicio & "/" & Cedula("Id_Cedula")) = Cedula
                    Respuesta.Tables(0).Rows.Add(Cedula("Id_Cedula"), Cedula("Status"))
                Next
            Case "EstadoCedula"
                Respuesta.Tables.Add("Estado").Columns.Add("Id_Cedula")
                Respuesta.Tables(0).Columns.Add("Status")
                If Cedulas.TryGetValue(Servicio & "/" & Parametro.InnerText, Cedula) Then
                    Respuesta.Tables(0).Rows.Add(Cedula("Id_Cedula"), Cedula("Status"))
                End If
            Case "EliminarCedula"
                Return Cedulas.Remove(Servicio & "/" & Parametro.InnerText)
            Case "ActualizarVehiculos"
                Cambios.Merge(Lee_DataSet(Parametro))
                Return True
            Case "RecuperarVehiculosTransferidos"
                ' Vehículos de las transferencias recibidas para la dependencia que aún no se le entregan
                Respuesta.Tables.Add("Tbl_Vehiculos")
                Recuperadas(Parametro.InnerText) = New List(Of DataRow)
                For Each Cedula In Cedulas.Values
                    If Cedula.Table.Columns.Contains("CveDepReceptora") AndAlso Cedula("CveDepReceptora") & "" = Parametro.InnerText AndAlso Not Entregadas.Contains(Cedula) Then
                        Respuesta.Merge(Cedula.Table.DataSet.Tables("Tbl_Vehiculos"))
                        Recuperadas(Parametro.InnerText).Add(Cedula)
                    End If
                Next
            Case "ActualizarDepReceptora"
                If Recuperadas.ContainsKey(Parametro.InnerText) Then
                    Entregadas.AddRange(Recuperadas(Parametro.InnerText))
                    Recuperadas.Remove(Parametro.InnerText)
                End If
                Return True
            Case Else
                Throw New ApplicationException("Operación desconocida: " & Operacion)
        End Select
        Return Respuesta
    End Function

    ' Un DataSet llega como su esquema seguido de su diffgram
    Private Function Lee_DataSet(ByVal Parametro As XmlNode) As DataSet
        Dim Ds As New DataSet
        Ds.ReadXmlSchema(New XmlNodeReader(Parametro("schema", "http://www.w3.org/2001/XMLSchema")))
        Ds.ReadXml(New XmlNodeReader(Parametro("diffgram", "urn:schemas-microsoft-com:xml-diffgram-v1")), XmlReadMode.DiffGram)
        Return Ds
    End Function

    Private Sub Responde(ByVal Contexto As HttpListenerContext, ByVal Espacio As String, ByVal Operacion As XmlElement, ByVal Resultado As Object, ByVal Falla As String)
        Dim Texto As New IO.MemoryStream
        Dim W As XmlWriter = XmlWriter.Create(Texto, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})

        W.WriteStartElement("soap", "Envelope", Soap)
        W.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
        W.WriteAttributeString("xmlns", "xsd", Nothing, "http://www.w3.org/2001/XMLSchema")
        W.WriteStartElement("soap", "Body", Soap)
        If Falla Is Nothing Then
            W.WriteStartElement(Operacion.LocalName & "Response", Espacio)
            W.WriteStartElement(Operacion.LocalName & "Result", Espacio)
            If TypeOf Resultado Is DataSet Then
                Resultado.WriteXmlSchema(W)
                Resultado.WriteXml(W, XmlWriteMode.DiffGram)
            Else
                W.WriteAttributeString("type", "http://www.w3.org/2001/XMLSchema-instance", "xsd:boolean")
                W.WriteString(LCase(Resultado.ToString))
            End If
            W.WriteEndElement()
            W.WriteEndElement()
        Else
            Contexto.Response.StatusCode = 500
            W.WriteStartElement("soap", "Fault", Soap)
            ' Every failure, including an unknown operation or a mismatched SOAPAction, gets
            ' soap:Server with status 500. ASMX reports an unrecognized SOAPAction as soap:Client.
            W.WriteElementString("faultcode", "soap:Server")
            W.WriteElementString("faultstring", Falla)
            W.WriteEndElement()
        End If
        W.WriteEndElement()
        W.WriteEndElement()
        W.Close()
        Contexto.Response.ContentType = "text/xml; charset=utf-8"
        Contexto.Response.ContentLength64 = Texto.Length
        Contexto.Response.OutputStream.Write(Texto.ToArray(), 0, Texto.Length)
        Contexto.Response.Close()
    End Sub

End Module
