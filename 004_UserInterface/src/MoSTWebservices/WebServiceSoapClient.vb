' Wraps a SOAP web service as a typed WCF client: each public function passes its arguments
' unchanged to the channel that ClientBase builds for the chosen endpoint, and returns the
' service's reply. Every operation carries a Username and Password pair, so callers supply
' credentials on each call rather than once per client. The constructors only decide how the
' endpoint is found, either from configuration or from an explicit binding and address.
Namespace MoSTWebservices


    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
    Public Class WebServiceSoapClient
        Inherits System.ServiceModel.ClientBase(Of WebServiceSoap)
        Implements WebServiceSoap

        ''' <summary>
        ''' Reads the single configured endpoint for the WebServiceSoap contract; ClientBase throws
        ''' if none or more than one such endpoint is configured.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Skips configuration entirely, so the given binding and address alone define the
        ''' connection.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        Public Function Schema(ByVal Username As String, ByVal Password As String) As System.Data.DataSet Implements WebServiceSoap.Schema
            ' The channel opens on first use; once it faults, this client can't recover and a new
            ' instance is needed.
            Return MyBase.Channel.Schema(Username, Password)
        End Function

        Public Function Regions(ByVal Username As String, ByVal Password As String, ByVal Country As String) As System.Data.DataSet Implements WebServiceSoap.Regions
            Return MyBase.Channel.Regions(Username, Password, Country)
        End Function

        ''' <summary>
        ''' Columns and Conditions are sent as they are, and the service decides what Conditions may
        ''' contain.
        ''' </summary>
        Public Function [Select](ByVal Username As String, ByVal Password As String, ByVal Columns() As String, ByVal Conditions As String) As System.Data.DataSet Implements WebServiceSoap.Select
            Return MyBase.Channel.Select(Username, Password, Columns, Conditions)
        End Function

        Public Function Insert(ByVal Username As String, ByVal Password As String, ByVal Columns() As String, ByVal Values() As String) As Integer Implements WebServiceSoap.Insert
            Return MyBase.Channel.Insert(Username, Password, Columns, Values)
        End Function

        ''' <summary>
        ''' Update and Delete each target one record by ProfileID, and their Integer reply is passed
        ''' back without interpretation.
        ''' </summary>
        Public Function Update(ByVal Username As String, ByVal Password As String, ByVal Columns() As String, ByVal Values() As String, ByVal ProfileID As Integer) As Integer Implements WebServiceSoap.Update
            Return MyBase.Channel.Update(Username, Password, Columns, Values, ProfileID)
        End Function

        Public Function Delete(ByVal Username As String, ByVal Password As String, ByVal ProfileID As Integer) As Integer Implements WebServiceSoap.Delete
            Return MyBase.Channel.Delete(Username, Password, ProfileID)
        End Function
    End Class

End Namespace
