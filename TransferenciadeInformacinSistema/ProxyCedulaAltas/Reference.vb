' Client-side SOAP proxies for four remote operations. Two send a DataSet and two send a single
' string; two return a DataSet and two return an untyped object. Two classes expose identical
' operations: one derives from the WSE 2 client protocol, so callers can attach SOAP headers such
' as security tokens through its request context, and the other derives from plain
' SoapHttpClientProtocol. A synchronous method passes its arguments to Invoke, which sends a
' document/literal wrapped request and returns the reply as an object array whose first slot is
' the return value. Begin/End pairs run the same exchange asynchronously, and End needs the
' IAsyncResult that its Begin returned.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports Microsoft.Web.Services2

Namespace ProxyCedulaAltas
    
    ''' <summary>
    ''' Proxy variant built on the WSE 2 base class, which carries outgoing and incoming messages
    ''' through a SOAP context, so tokens or other headers can be set on RequestSoapContext before a
    ''' call. The binding name and namespace tie it to the service's CedulaAltasSoap binding.
    ''' DebuggerStepThrough makes the debugger step over these wrappers.
    ''' </summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="CedulaAltasSoap", [Namespace]:="http://tempuri.org/VehiculosServices/Service1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CedulaAltasWse
        Inherits Microsoft.Web.Services2.WebServicesClientProtocol
        
        Public Sub New()
            MyBase.New
            ' New instances start at a hard-coded default endpoint, and nothing else in the class
            ' changes it. Assign Url after construction to reach another server.
            Me.Url = "http://localhost/vehiculosservices/cedulaaltas.asmx"
        End Sub
        
        ''' <summary>
        ''' The SOAPAction and the request and response namespaces go into the message header and
        ''' XML element namespaces, so they must stay equal to the service's declared values. With
        ''' wrapped literal style, the body is an element named after the operation whose child is
        ''' named DstEnvio, so renaming the parameter changes the message on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/Service1/EnvioCedulaAlta", RequestNamespace:="http://tempuri.org/VehiculosServices/Service1", ResponseNamespace:="http://tempuri.org/VehiculosServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnvioCedulaAlta(ByVal DstEnvio As System.Data.DataSet) As System.Data.DataSet
            ' Invoke finds this method's SOAP metadata through the name string, so the literal
            ' must stay identical to the method name, and the array order follows the parameter
            ' list. The call blocks until the reply arrives and surfaces a SOAP fault as a
            ' SoapException.
            Dim results() As Object = Me.Invoke("EnvioCedulaAlta", New Object() {DstEnvio})
            ' The first array element is the reply's return value. CType raises
            ' InvalidCastException if that value is not a DataSet, while Nothing passes through
            ' unchanged.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginEnvioCedulaAlta(ByVal DstEnvio As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke uses the same name lookup, so this call is shaped by the attribute on
            ' EnvioCedulaAlta. It returns at once; the callback, if given, runs when the reply is
            ' in, and asyncState stays available on the IAsyncResult.
            Return Me.BeginInvoke("EnvioCedulaAlta", New Object() {DstEnvio}, callback, asyncState)
        End Function
        
        Public Function EndEnvioCedulaAlta(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' EndInvoke waits for completion if the exchange is still running and rethrows any
            ' fault. It expects the IAsyncResult from BeginEnvioCedulaAlta on this same instance.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/Service1/EstadoCedula", RequestNamespace:="http://tempuri.org/VehiculosServices/Service1", ResponseNamespace:="http://tempuri.org/VehiculosServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstadoCedula(ByVal CveCedula As String) As System.Data.DataSet
            ' The key string is the only child of the wrapped request element, named CveCedula.
            ' The reply is cast to DataSet exactly as in the send operation.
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
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/Service1/EliminarCedula", RequestNamespace:="http://tempuri.org/VehiculosServices/Service1", ResponseNamespace:="http://tempuri.org/VehiculosServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EliminarCedula(ByVal Id_Cedula As String) As Object
            Dim results() As Object = Me.Invoke("EliminarCedula", New Object() {Id_Cedula})
            ' Unlike the DataSet operations, the return value is handed back uncast, so callers
            ' get whatever object the deserializer produced and must check its type themselves.
            Return results(0)
        End Function
        
        Public Function BeginEliminarCedula(ByVal Id_Cedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EliminarCedula", New Object() {Id_Cedula}, callback, asyncState)
        End Function
        
        Public Function EndEliminarCedula(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return results(0)
        End Function
        
        ''' <summary>
        ''' Follows the send pattern of EnvioCedulaAlta, with the DataSet carried under the element
        ''' name Dst, but declares an Object result, so no cast is applied.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/Service1/ActualizarVehiculos", RequestNamespace:="http://tempuri.org/VehiculosServices/Service1", ResponseNamespace:="http://tempuri.org/VehiculosServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizarVehiculos(ByVal Dst As System.Data.DataSet) As Object
            Dim results() As Object = Me.Invoke("ActualizarVehiculos", New Object() {Dst})
            Return results(0)
        End Function
        
        Public Function BeginActualizarVehiculos(ByVal Dst As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ActualizarVehiculos", New Object() {Dst}, callback, asyncState)
        End Function
        
        Public Function EndActualizarVehiculos(ByVal asyncResult As System.IAsyncResult) As Object
            ' As in the synchronous form, the first slot is returned uncast.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return results(0)
        End Function
    End Class
    
    ''' <summary>
    ''' Same contract as CedulaAltasWse without WSE, for calls that need no SOAP context or security
    ''' headers. The attributes and name strings are duplicated between the two classes, so a change
    ''' to one operation must be made in both to keep their messages identical.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CedulaAltasSoap", [Namespace]:="http://tempuri.org/VehiculosServices/Service1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CedulaAltas
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Public Sub New()
            MyBase.New
            ' Same default endpoint as the WSE variant; override Url per instance when needed.
            Me.Url = "http://localhost/vehiculosservices/cedulaaltas.asmx"
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/Service1/EnvioCedulaAlta", RequestNamespace:="http://tempuri.org/VehiculosServices/Service1", ResponseNamespace:="http://tempuri.org/VehiculosServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnvioCedulaAlta(ByVal DstEnvio As System.Data.DataSet) As System.Data.DataSet
            ' Same name-string lookup as the WSE class: the literal must match the method name for
            ' Invoke to find the attribute above.
            Dim results() As Object = Me.Invoke("EnvioCedulaAlta", New Object() {DstEnvio})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginEnvioCedulaAlta(ByVal DstEnvio As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EnvioCedulaAlta", New Object() {DstEnvio}, callback, asyncState)
        End Function
        
        Public Function EndEnvioCedulaAlta(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/Service1/EstadoCedula", RequestNamespace:="http://tempuri.org/VehiculosServices/Service1", ResponseNamespace:="http://tempuri.org/VehiculosServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstadoCedula(ByVal CveCedula As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("EstadoCedula", New Object() {CveCedula})
            ' A non-DataSet reply raises InvalidCastException here; Nothing is returned as is.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginEstadoCedula(ByVal CveCedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EstadoCedula", New Object() {CveCedula}, callback, asyncState)
        End Function
        
        Public Function EndEstadoCedula(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/Service1/EliminarCedula", RequestNamespace:="http://tempuri.org/VehiculosServices/Service1", ResponseNamespace:="http://tempuri.org/VehiculosServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EliminarCedula(ByVal Id_Cedula As String) As Object
            Dim results() As Object = Me.Invoke("EliminarCedula", New Object() {Id_Cedula})
            ' No cast is applied, so the caller receives the raw deserialized value.
            Return results(0)
        End Function
        
        Public Function BeginEliminarCedula(ByVal Id_Cedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EliminarCedula", New Object() {Id_Cedula}, callback, asyncState)
        End Function
        
        Public Function EndEliminarCedula(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return results(0)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/Service1/ActualizarVehiculos", RequestNamespace:="http://tempuri.org/VehiculosServices/Service1", ResponseNamespace:="http://tempuri.org/VehiculosServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizarVehiculos(ByVal Dst As System.Data.DataSet) As Object
            Dim results() As Object = Me.Invoke("ActualizarVehiculos", New Object() {Dst})
            ' Returned uncast, as with EliminarCedula.
            Return results(0)
        End Function
        
        Public Function BeginActualizarVehiculos(ByVal Dst As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ActualizarVehiculos", New Object() {Dst}, callback, asyncState)
        End Function
        
        Public Function EndActualizarVehiculos(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Call only with the IAsyncResult from BeginActualizarVehiculos on this instance; any
            ' fault is rethrown here.
            Return results(0)
        End Function
    End Class
    
End Namespace
