' Declares the SOAP service contract for a remote data store with six operations. Every call
' passes Username and Password itself, so no session state is kept between calls. Schema, Regions
' and Select return a DataSet, while Insert, Update and Delete return an Integer. Each operation
' uses XmlSerializer formatting with fault support, and its Action is the contract namespace
' followed by the operation name.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MoSTWebservices
    
    ''' <summary>
    ''' The contract Namespace must match the service's namespace, because every operation Action is
    ''' built from it, and ConfigurationName is the key that client endpoint configuration uses to
    ''' find this contract.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="MoST.Clients.WebService", ConfigurationName:="MoSTWebservices.WebServiceSoap")>  _
    Public Interface WebServiceSoap
        
        ''' <summary>
        ''' ReplyAction "*" accepts a response whatever its action header is, and SupportFaults lets
        ''' SOAP fault replies be read through the XmlSerializer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="MoST.Clients.WebService/Schema", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Schema(ByVal Username As String, ByVal Password As String) As System.Data.DataSet
        
        <System.ServiceModel.OperationContractAttribute(Action:="MoST.Clients.WebService/Regions", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Regions(ByVal Username As String, ByVal Password As String, ByVal Country As String) As System.Data.DataSet
        
        ''' <summary>
        ''' The brackets are needed because Select is a Visual Basic keyword; the wire Action is
        ''' still plain "Select".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="MoST.Clients.WebService/Select", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function [Select](ByVal Username As String, ByVal Password As String, ByVal Columns() As String, ByVal Conditions As String) As System.Data.DataSet
        
        ''' <summary>
        ''' Columns and Values are separate arrays that are matched by position, so they should be
        ''' the same length and in the same order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="MoST.Clients.WebService/Insert", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Insert(ByVal Username As String, ByVal Password As String, ByVal Columns() As String, ByVal Values() As String) As Integer
        
        ''' <summary>
        ''' Unlike Insert, this call also names the row to change by ProfileID.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="MoST.Clients.WebService/Update", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Update(ByVal Username As String, ByVal Password As String, ByVal Columns() As String, ByVal Values() As String, ByVal ProfileID As Integer) As Integer
        
        ''' <summary>
        ''' Deletes by ProfileID alone, with no column data.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="MoST.Clients.WebService/Delete", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Delete(ByVal Username As String, ByVal Password As String, ByVal ProfileID As Integer) As Integer
    End Interface
End Namespace
