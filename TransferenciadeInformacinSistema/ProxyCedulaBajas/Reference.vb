' Client-side SOAP proxies for three remote operations: one sends a DataSet and one sends a
' string, and both get a DataSet back, while a third sends a string and gets an untyped object. As
' in the altas proxies, one class derives from the WSE 2 client protocol for SOAP context and
' headers, and the other derives from SoapHttpClientProtocol with identical operations.
' Synchronous calls go through Invoke and read the first slot of the returned array. Begin/End
' pairs do the same asynchronously, with End taking Begin's IAsyncResult. These operations use
' their own XML namespace, so they differ from same-named operations in the altas proxies.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports Microsoft.Web.Services2

Namespace ProxyCedulaBajas
    
    ''' <summary>
    ''' WSE 2 variant: RequestSoapContext on the base class can carry security tokens or other
    ''' headers for the next call. The binding attribute ties it to CedulaBajasSoap in the
    ''' CedulaBajas namespace.
    ''' </summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="CedulaBajasSoap", [Namespace]:="http://tempuri.org/VehiculosServices/CedulaBajas"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CedulaBajasWse
        Inherits Microsoft.Web.Services2.WebServicesClientProtocol
        
        Public Sub New()
            MyBase.New
            ' Hard-coded default endpoint, the same for both classes in this file; set Url after
            ' construction to target another host.
            Me.Url = "http://www.services.example/vehiculosservices/cedulaBajas.asmx"
        End Sub
        
        ''' <summary>
        ''' The SOAPAction and namespaces use the CedulaBajas namespace rather than the altas one,
        ''' so messages built here differ from the altas proxy's even where an operation name is
        ''' shared. Wrapped literal style names the request child element DstEnvio, after the
        ''' parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/CedulaBajas/EnvioCedulaBaja", RequestNamespace:="http://tempuri.org/VehiculosServices/CedulaBajas", ResponseNamespace:="http://tempuri.org/VehiculosServices/CedulaBajas", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnvioCedulaBaja(ByVal DstEnvio As System.Data.DataSet) As System.Data.DataSet
            ' The name string drives Invoke's metadata lookup and must match the method name. The
            ' call blocks and raises SoapException on a fault.
            Dim results() As Object = Me.Invoke("EnvioCedulaBaja", New Object() {DstEnvio})
            ' CType throws InvalidCastException on a non-DataSet result; Nothing passes through.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginEnvioCedulaBaja(ByVal DstEnvio As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns immediately; the optional callback fires when the reply is in. The matching
            ' End method must still be called to collect the result or the error.
            Return Me.BeginInvoke("EnvioCedulaBaja", New Object() {DstEnvio}, callback, asyncState)
        End Function
        
        Public Function EndEnvioCedulaBaja(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' EndInvoke blocks if the exchange is still running and rethrows any failure. Pass the
            ' IAsyncResult from BeginEnvioCedulaBaja on this instance.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/CedulaBajas/EstadoCedula", RequestNamespace:="http://tempuri.org/VehiculosServices/CedulaBajas", ResponseNamespace:="http://tempuri.org/VehiculosServices/CedulaBajas", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstadoCedula(ByVal CveCedula As String) As System.Data.DataSet
            ' The key string is sent as the wrapped request's only child, named CveCedula, and the
            ' reply is cast as in the send operation.
            Dim results() As Object = Me.Invoke("EstadoCedula", New Object() {CveCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginEstadoCedula(ByVal CveCedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Async form of EstadoCedula; the name string selects that method's attribute.
            Return Me.BeginInvoke("EstadoCedula", New Object() {CveCedula}, callback, asyncState)
        End Function
        
        Public Function EndEstadoCedula(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast rules as the synchronous call: non-DataSet raises, Nothing passes through.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/CedulaBajas/EliminarCedula", RequestNamespace:="http://tempuri.org/VehiculosServices/CedulaBajas", ResponseNamespace:="http://tempuri.org/VehiculosServices/CedulaBajas", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EliminarCedula(ByVal Id_Cedula As String) As Object
            Dim results() As Object = Me.Invoke("EliminarCedula", New Object() {Id_Cedula})
            ' The result is returned uncast, so the caller must check its runtime type.
            Return results(0)
        End Function
        
        Public Function BeginEliminarCedula(ByVal Id_Cedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Async form of EliminarCedula using the same name lookup.
            Return Me.BeginInvoke("EliminarCedula", New Object() {Id_Cedula}, callback, asyncState)
        End Function
        
        Public Function EndEliminarCedula(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returned uncast, matching the synchronous form.
            Return results(0)
        End Function
    End Class
    
    ''' <summary>
    ''' Same operations and wire format as CedulaBajasWse, but on the plain SOAP client base without
    ''' WSE context. Edits to an operation must be mirrored in both classes so their messages stay
    ''' identical.
    ''' </summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="CedulaBajasSoap", [Namespace]:="http://tempuri.org/VehiculosServices/CedulaBajas"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CedulaBajas
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Public Sub New()
            MyBase.New
            ' Same default endpoint as the WSE class above.
            Me.Url = "http://www.services.example/vehiculosservices/cedulaBajas.asmx"
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/CedulaBajas/EnvioCedulaBaja", RequestNamespace:="http://tempuri.org/VehiculosServices/CedulaBajas", ResponseNamespace:="http://tempuri.org/VehiculosServices/CedulaBajas", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnvioCedulaBaja(ByVal DstEnvio As System.Data.DataSet) As System.Data.DataSet
            ' Invoke locates the attribute above by this name string, so the two must stay in
            ' step.
            Dim results() As Object = Me.Invoke("EnvioCedulaBaja", New Object() {DstEnvio})
            ' A non-DataSet reply raises InvalidCastException here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginEnvioCedulaBaja(ByVal DstEnvio As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EnvioCedulaBaja", New Object() {DstEnvio}, callback, asyncState)
        End Function
        
        Public Function EndEnvioCedulaBaja(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/CedulaBajas/EstadoCedula", RequestNamespace:="http://tempuri.org/VehiculosServices/CedulaBajas", ResponseNamespace:="http://tempuri.org/VehiculosServices/CedulaBajas", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstadoCedula(ByVal CveCedula As String) As System.Data.DataSet
            ' Blocks until the reply arrives; a SOAP fault comes back as SoapException.
            Dim results() As Object = Me.Invoke("EstadoCedula", New Object() {CveCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginEstadoCedula(ByVal CveCedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EstadoCedula", New Object() {CveCedula}, callback, asyncState)
        End Function
        
        Public Function EndEstadoCedula(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/CedulaBajas/EliminarCedula", RequestNamespace:="http://tempuri.org/VehiculosServices/CedulaBajas", ResponseNamespace:="http://tempuri.org/VehiculosServices/CedulaBajas", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EliminarCedula(ByVal Id_Cedula As String) As Object
            ' The id is sent as the wrapped request's only child, named Id_Cedula.
            Dim results() As Object = Me.Invoke("EliminarCedula", New Object() {Id_Cedula})
            ' No cast is applied; the raw deserialized value goes to the caller.
            Return results(0)
        End Function
        
        Public Function BeginEliminarCedula(ByVal Id_Cedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns immediately; finish with EndEliminarCedula to obtain the result or the
            ' fault.
            Return Me.BeginInvoke("EliminarCedula", New Object() {Id_Cedula}, callback, asyncState)
        End Function
        
        Public Function EndEliminarCedula(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returned uncast, as in the synchronous EliminarCedula.
            Return results(0)
        End Function
    End Class
    
End Namespace
