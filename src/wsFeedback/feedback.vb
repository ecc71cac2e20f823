' SOAP client proxy for a feedback web service: it sends a DataSet and a user name to the remote
' InsertFeedback operation and returns its Boolean reply. The inherited SoapHttpClientProtocol
' serializes the arguments, posts them to Url and deserializes the response. The synchronous call
' blocks the caller, while the Begin/End pair splits it in two, with EndInsertFeedback taking the
' IAsyncResult that BeginInsertFeedback returned.
Option Strict On
Option Explicit On 


Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace wsFeedback
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="feedbackSoap", [Namespace]:="http://tempuri.org/feedback/feedback")>  _
    Public Class feedback
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        <System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Sub New()
            MyBase.New
            ' Default endpoint set at construction; callers can reassign Url before any call to
            ' reach a different server.
            Me.Url = "http://192.168.0.100/feedback/feedback.asmx"
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/feedback/feedback/InsertFeedback", RequestNamespace:="http://tempuri.org/feedback/feedback", ResponseNamespace:="http://tempuri.org/feedback/feedback", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertFeedback(ByVal ds As System.Data.DataSet, ByVal username As String) As Boolean
            ' Arguments must follow the order the service declares, and element zero of the result
            ' holds the return value.
            Dim results() As Object = Me.Invoke("InsertFeedback", New Object() {ds, username})
            Return CType(results(0),Boolean)
        End Function
        
        <System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Function BeginInsertFeedback(ByVal ds As System.Data.DataSet, ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("InsertFeedback", New Object() {ds, username}, callback, asyncState)
        End Function
        
        <System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Function EndInsertFeedback(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits for the call to finish and rethrows any fault the service raised.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
    End Class
    
End Namespace
