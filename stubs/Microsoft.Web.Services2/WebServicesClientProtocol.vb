' Stand-in for Microsoft Web Services Enhancements 2.0 (Microsoft.Web.Services2.dll), which is not served
' anywhere. The proxies of the sender only inherit its client base class and use nothing else of WSE, so
' here it is the plain SOAP client: the same messages go out, without WSE's security and addressing headers.
' Compiled into the sender itself, so that it starts from any folder.
Namespace Global.Microsoft.Web.Services2

    Public Class WebServicesClientProtocol
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    End Class

End Namespace
