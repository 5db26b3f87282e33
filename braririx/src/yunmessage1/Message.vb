Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace yunmessage1
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="MessageSoap", [Namespace]:="http://tempuri.org/YunService/Message")>  _
    Public Class Message
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Each new proxy reads the endpoint from the application settings, so changing that
            ' setting redirects later calls without rebuilding; an existing instance keeps the Url
            ' it was given.
            Me.Url = Global._braririx.My.MySettings.Default.braririx_yunmessage1_Message
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/YunService/Message/SendCode", RequestNamespace:="http://tempuri.org/YunService/Message", ResponseNamespace:="http://tempuri.org/YunService/Message", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendCode(ByVal mob As String, ByVal checkpwd As String) As Integer
            ' Invoke finds the SOAP attribute by looking up the method named in the string on this
            ' class, so that string must match the method's own name; the array must list the
            ' values in the order of the method's parameters.
            Dim results() As Object = Me.Invoke("SendCode", New Object() {mob, checkpwd})
            ' The service's return value is the first element of the results array. A SOAP fault
            ' makes Invoke throw before this line, so a failed call throws rather than returning a
            ' value.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginSendCode(ByVal mob As String, ByVal checkpwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once without waiting for the reply. The callback may run on a thread
            ' other than the caller's, so a form using it must marshal back before touching its
            ' controls.
            Return Me.BeginInvoke("SendCode", New Object() {mob, checkpwd}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSendCode(ByVal asyncResult As System.IAsyncResult) As Integer
            ' Pass the IAsyncResult that BeginSendCode returned. EndInvoke blocks until the reply
            ' arrives and throws any error the call raised.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/YunService/Message/CheckCode", RequestNamespace:="http://tempuri.org/YunService/Message", ResponseNamespace:="http://tempuri.org/YunService/Message", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckCode(ByVal mob As String, ByVal code As String, ByVal pwd As String) As Integer
            ' Same pattern as SendCode, with three values sent in parameter order.
            Dim results() As Object = Me.Invoke("CheckCode", New Object() {mob, code, pwd})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginCheckCode(ByVal mob As String, ByVal code As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Pair each BeginCheckCode with exactly one EndCheckCode to collect the result or the
            ' error.
            Return Me.BeginInvoke("CheckCode", New Object() {mob, code, pwd}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCheckCode(ByVal asyncResult As System.IAsyncResult) As Integer
            ' Waits for the call to finish if it has not already.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/YunService/Message/SendPwdCode", RequestNamespace:="http://tempuri.org/YunService/Message", ResponseNamespace:="http://tempuri.org/YunService/Message", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendPwdCode(ByVal mob As String, ByVal checkpwd As String) As Integer
            ' The method name string has to stay in step with this method's name, as with
            ' SendCode.
            Dim results() As Object = Me.Invoke("SendPwdCode", New Object() {mob, checkpwd})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginSendPwdCode(ByVal mob As String, ByVal checkpwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form of SendPwdCode; the result comes only from EndSendPwdCode.
            Return Me.BeginInvoke("SendPwdCode", New Object() {mob, checkpwd}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSendPwdCode(ByVal asyncResult As System.IAsyncResult) As Integer
            ' Takes the IAsyncResult from BeginSendPwdCode; a result from another Begin method
            ' does not belong here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/YunService/Message/CheckPwdCode", RequestNamespace:="http://tempuri.org/YunService/Message", ResponseNamespace:="http://tempuri.org/YunService/Message", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckPwdCode(ByVal mob As String, ByVal code As String, ByVal pwd As String) As Integer
            ' Three values, sent in the order mob, code, pwd.
            Dim results() As Object = Me.Invoke("CheckPwdCode", New Object() {mob, code, pwd})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginCheckPwdCode(ByVal mob As String, ByVal code As String, ByVal pwd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form of CheckPwdCode; failures surface only when EndCheckPwdCode is
            ' called.
            Return Me.BeginInvoke("CheckPwdCode", New Object() {mob, code, pwd}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCheckPwdCode(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The first element holds the service's return value, unboxed to Integer.
            Return CType(results(0),Integer)
        End Function
    End Class
End Namespace
