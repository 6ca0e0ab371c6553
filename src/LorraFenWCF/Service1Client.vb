' Client proxy for the IService1 contract, built on ClientBase. Each constructor only picks how
' the channel is configured, either by endpoint name from configuration, optionally with a new
' address, or by an explicit binding and address. Each operation forwards its arguments unchanged
' to the base class's Channel and returns the reply, with synchronous and Task-based forms of the
' same three operations.
Imports System.ServiceModel

Namespace LorraFenWCF
''' <summary>
''' Holds the WCF client
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
Public Class Service1Client
    Inherits System.ServiceModel.ClientBase(Of CodeBase.LorraFenWCF.IService1)
    Implements CodeBase.LorraFenWCF.IService1

    ''' <summary>
    ''' Uses the endpoint that configuration defines for this contract; ClientBase throws if none or
    ''' more than one matches.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub

    ''' <summary>
    ''' The named configuration gives the binding, and the string replaces its address.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub

    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub

    ''' <summary>
    ''' Needs no configuration file; binding and address are fully supplied here.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub

    ''' <summary>
    ''' Blocks until the service replies or the channel faults or times out.
    ''' </summary>
    Public Function [GetData](ByVal value As Integer) As String Implements CodeBase.LorraFenWCF.IService1.GetData
        Return MyBase.Channel.GetData(value)
    End Function

    ''' <summary>
    ''' Returns at once; communication errors surface when the Task is awaited.
    ''' </summary>
    Public Function GetDataAsync(ByVal value As Integer) As System.Threading.Tasks.Task(Of String) Implements CodeBase.LorraFenWCF.IService1.GetDataAsync
        Return MyBase.Channel.GetDataAsync(value)
    End Function

    Public Function [GetDataUsingDataContract](ByVal composite As CodeBase.LorraFenWCF.CompositeType) As CodeBase.LorraFenWCF.CompositeType Implements CodeBase.LorraFenWCF.IService1.GetDataUsingDataContract
        Return MyBase.Channel.GetDataUsingDataContract(composite)
    End Function

    Public Function GetDataUsingDataContractAsync(ByVal composite As CodeBase.LorraFenWCF.CompositeType) As System.Threading.Tasks.Task(Of CodeBase.LorraFenWCF.CompositeType) Implements CodeBase.LorraFenWCF.IService1.GetDataUsingDataContractAsync
        Return MyBase.Channel.GetDataUsingDataContractAsync(composite)
    End Function

    ''' <summary>
    ''' The SQL text is passed through unchanged, and the service's DataSet is returned as received.
    ''' </summary>
    Public Function [GetDataTable](ByVal SQL As String) As System.Data.DataSet Implements CodeBase.LorraFenWCF.IService1.GetDataTable
        Return MyBase.Channel.GetDataTable(SQL)
    End Function

    Public Function GetDataTableAsync(ByVal SQL As String) As System.Threading.Tasks.Task(Of System.Data.DataSet) Implements CodeBase.LorraFenWCF.IService1.GetDataTableAsync
        Return MyBase.Channel.GetDataTableAsync(SQL)
    End Function
End Class
End Namespace
