' Delegates for the completion events of asynchronous web service calls, one for each operation,
' each taking the sender and that operation's event arguments.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetLatestProductVersionCompletedEventHandler(ByVal sender As Object, ByVal e As GetLatestProductVersionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetUserContactCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserContactCompletedEventArgs)
    
    ''' <summary>
    ''' Uses the base AsyncCompletedEventArgs, which carries error, cancellation and user state but
    ''' has no Result, so handlers of this operation get no return value; the other three handlers
    ''' take arguments named after their own operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub UpdateUserContactCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub UserInfoDataSetCompletedEventHandler(ByVal sender As Object, ByVal e As UserInfoDataSetCompletedEventArgs)
    
End Namespace
