' SOAP client proxy for a web service with one operation, GetIpInfo, which takes no arguments and
' returns a string. The constructor reads the endpoint URL from application settings. GetIpInfo
' then makes the call synchronously, while BeginGetIpInfo and EndGetIpInfo split the same call
' into an asynchronous start and a later result fetch. EndGetIpInfo must receive the IAsyncResult
' returned by BeginGetIpInfo.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebPublicFunction
    
    <System.Web.Services.WebServiceBindingAttribute(Name:="PublicFunctionSoap", [Namespace]:="http://tempuri.org/ExInterface/PublicFunction"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PublicFunction
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        <System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Sub New()
            MyBase.New
            ' The endpoint comes from settings, so it can change through configuration; assigning
            ' Url afterwards redirects just this instance.
            Me.Url = Global._lanteFen.My.MySettings.Default.lanteFen_WebPublicFunction_PublicFunction
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ExInterface/PublicFunction/GetIpInfo", RequestNamespace:="http://tempuri.org/ExInterface/PublicFunction", ResponseNamespace:="http://tempuri.org/ExInterface/PublicFunction", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIpInfo() As String
            ' New Object(-1) {} is an empty argument array; the first element of the reply holds
            ' the returned string.
            Dim results() As Object = Me.Invoke("GetIpInfo", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetIpInfo(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetIpInfo", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetIpInfo(ByVal asyncResult As System.IAsyncResult) As String
            ' EndInvoke waits until the call started by BeginGetIpInfo completes and rethrows any
            ' exception that call raised.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
    End Class
End Namespace
