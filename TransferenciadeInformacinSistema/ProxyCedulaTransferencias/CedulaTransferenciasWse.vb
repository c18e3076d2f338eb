Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports Microsoft.Web.Services2

Namespace ProxyCedulaTransferencias
    
    ''' <summary>
    ''' This file defines only the WSE client, so every caller needs the Microsoft.Web.Services2
    ''' assembly at runtime.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CedulaTransferenciasSoap", [Namespace]:="http://tempuri.org/VehiculosServices/CedulaTransferencias"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CedulaTransferenciasWse
        Inherits Microsoft.Web.Services2.WebServicesClientProtocol
        
        ''' <summary>
        ''' The base constructor runs before Url is set, so the address assigned here replaces
        ''' whatever default the base holds. Every synchronous and Begin/End call below then goes to
        ''' that one Url.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Calls go to this address unless Url is reassigned after construction.
            Me.Url = "http://www.services.example/vehiculosservices/cedulatransferencias.asmx"
        End Sub
        
        ''' <summary>
        ''' The SOAPAction and namespaces must match the CedulaTransferencias service. With Wrapped
        ''' parameters, DstEnvio is the element the server reads.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/CedulaTransferencias/EnvioCedulaTransferencia", RequestNamespace:="http://tempuri.org/VehiculosServices/CedulaTransferencias", ResponseNamespace:="http://tempuri.org/VehiculosServices/CedulaTransferencias", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnvioCedulaTransferencia(ByVal DstEnvio As System.Data.DataSet) As System.Data.DataSet
            ' Invoke uses this string to find the method's SOAP settings, so keep it equal to the
            ' function name.
            Dim results() As Object = Me.Invoke("EnvioCedulaTransferencia", New Object() {DstEnvio})
            ' Invoke returns the response values as an array whose first slot is the return value.
            ' CType gives Nothing when that slot is empty and throws InvalidCastException if it
            ' holds anything other than a DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This method has no SOAP attribute of its own. BeginInvoke looks up the settings of
        ''' EnvioCedulaTransferencia by the name passed, so the request is the same one the
        ''' synchronous call sends. The IAsyncResult returned must later be handed to
        ''' EndEnvioCedulaTransferencia.
        ''' </summary>
        Public Function BeginEnvioCedulaTransferencia(ByVal DstEnvio As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EnvioCedulaTransferencia", New Object() {DstEnvio}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke waits for the reply if it has not arrived yet, and rethrows any fault raised
        ''' while sending or reading. Pass it only the IAsyncResult returned by
        ''' BeginEnvioCedulaTransferencia.
        ''' </summary>
        Public Function EndEnvioCedulaTransferencia(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The request has one wrapped literal string element, CveCedula, under the service
        ''' namespace. The first response value is treated exactly as in EnvioCedulaTransferencia.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/CedulaTransferencias/EstadoCedula", RequestNamespace:="http://tempuri.org/VehiculosServices/CedulaTransferencias", ResponseNamespace:="http://tempuri.org/VehiculosServices/CedulaTransferencias", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstadoCedula(ByVal CveCedula As String) As System.Data.DataSet
            ' The array order must match the parameter order of the method, so adding a parameter
            ' means adding its value in the same position here.
            Dim results() As Object = Me.Invoke("EstadoCedula", New Object() {CveCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This reuses the EstadoCedula settings by name, as the other Begin methods do with
        ''' theirs. The asyncState object comes back unchanged on the IAsyncResult for the callback
        ''' to use.
        ''' </summary>
        Public Function BeginEstadoCedula(ByVal CveCedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EstadoCedula", New Object() {CveCedula}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke decodes the reply using the method the call was started with. Mixing this with
        ''' a Begin call for another operation therefore does not give an EstadoCedula result.
        ''' </summary>
        Public Function EndEstadoCedula(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The return is declared Object, so whatever the serializer builds from the response
        ''' element is handed back with no conversion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/CedulaTransferencias/EliminarCedula", RequestNamespace:="http://tempuri.org/VehiculosServices/CedulaTransferencias", ResponseNamespace:="http://tempuri.org/VehiculosServices/CedulaTransferencias", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EliminarCedula(ByVal Id_Cedula As String) As Object
            Dim results() As Object = Me.Invoke("EliminarCedula", New Object() {Id_Cedula})
            ' Unlike the DataSet methods there is no cast here, so this line cannot raise
            ' InvalidCastException. Any checking of the reply's type falls to the caller.
            Return results(0)
        End Function
        
        ''' <summary>
        ''' Id_Cedula goes out as the single wrapped element, using the settings EliminarCedula
        ''' declares.
        ''' </summary>
        Public Function BeginEliminarCedula(ByVal Id_Cedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EliminarCedula", New Object() {Id_Cedula}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Like the synchronous version, this hands back the raw first result without converting
        ''' it.
        ''' </summary>
        Public Function EndEliminarCedula(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return results(0)
        End Function
        
        ''' <summary>
        ''' Depend is sent as given, under the element name Depend, with no trimming or checking on
        ''' the client. A result of Nothing means the response held no DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/CedulaTransferencias/RecuperarVehiculosTransferidos", RequestNamespace:="http://tempuri.org/VehiculosServices/CedulaTransferencias", ResponseNamespace:="http://tempuri.org/VehiculosServices/CedulaTransferencias", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RecuperarVehiculosTransferidos(ByVal Depend As String) As System.Data.DataSet
            ' This follows the same Invoke path as EnvioCedulaTransferencia, with Depend as the
            ' only wrapped element and a cast of the first result to DataSet.
            Dim results() As Object = Me.Invoke("RecuperarVehiculosTransferidos", New Object() {Depend})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Exceptions from this request appear only in EndRecuperarVehiculosTransferidos. The
        ''' callback runs off the UI thread.
        ''' </summary>
        Public Function BeginRecuperarVehiculosTransferidos(ByVal Depend As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name string must match the synchronous method exactly, because BeginInvoke finds
            ' the SOAP settings by it.
            Return Me.BeginInvoke("RecuperarVehiculosTransferidos", New Object() {Depend}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' If the request has not finished, this blocks the calling thread until the reply is read.
        ''' The first result is then cast just as in the synchronous method.
        ''' </summary>
        Public Function EndRecuperarVehiculosTransferidos(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Only the Depend string is sent, with no record list. The reply is typed Object, so
        ''' callers must test it before using it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VehiculosServices/CedulaTransferencias/ActualizarDepReceptora", RequestNamespace:="http://tempuri.org/VehiculosServices/CedulaTransferencias", ResponseNamespace:="http://tempuri.org/VehiculosServices/CedulaTransferencias", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizarDepReceptora(ByVal Depend As String) As Object
            ' Depend is sent unchanged as the single wrapped element, and the first response value
            ' comes back as the serializer produced it.
            Dim results() As Object = Me.Invoke("ActualizarDepReceptora", New Object() {Depend})
            Return results(0)
        End Function
        
        ''' <summary>
        ''' Completion is reported through the callback. The outcome, or any fault, is only read by
        ''' passing the IAsyncResult to EndActualizarDepReceptora.
        ''' </summary>
        Public Function BeginActualizarDepReceptora(ByVal Depend As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ActualizarDepReceptora", New Object() {Depend}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' This returns the same uncast value the synchronous ActualizarDepReceptora would, once
        ''' EndInvoke has read the reply.
        ''' </summary>
        Public Function EndActualizarDepReceptora(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return results(0)
        End Function
    End Class
    
End Namespace
