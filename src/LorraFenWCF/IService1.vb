Option Strict Off
Option Explicit On

Imports System
Imports System.ServiceModel
Imports System.Threading.Tasks


Namespace LorraFenWCF
    
    ''' <summary>
    ''' Contract of the usage-data service that Service1Client calls, with WCF's defaults: the
    ''' tempuri.org namespace and the actions http://tempuri.org/IService1/Operation. Each
    ''' operation is declared blocking and with the Async suffix; both carry the same Action.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="LorraFenWCF.IService1", Namespace:="http://tempuri.org/")>  _
    Public Interface IService1
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetData", ReplyAction:="http://tempuri.org/IService1/GetDataResponse")>  _
        Function GetData(ByVal value As Integer) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetData", ReplyAction:="http://tempuri.org/IService1/GetDataResponse")>  _
        Function GetDataAsync(ByVal value As Integer) As System.Threading.Tasks.Task(Of String)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetDataUsingDataContract", ReplyAction:="http://tempuri.org/IService1/GetDataUsingDataContractResponse")>  _
        Function GetDataUsingDataContract(ByVal composite As CodeBase.LorraFenWCF.CompositeType) As CodeBase.LorraFenWCF.CompositeType
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetDataUsingDataContract", ReplyAction:="http://tempuri.org/IService1/GetDataUsingDataContractResponse")>  _
        Function GetDataUsingDataContractAsync(ByVal composite As CodeBase.LorraFenWCF.CompositeType) As System.Threading.Tasks.Task(Of CodeBase.LorraFenWCF.CompositeType)
        
        ''' <summary>
        ''' Runs the SQL text on the service's database and returns the result as a DataSet.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetDataTable", ReplyAction:="http://tempuri.org/IService1/GetDataTableResponse")>  _
        Function GetDataTable(ByVal SQL As String) As System.Data.DataSet
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetDataTable", ReplyAction:="http://tempuri.org/IService1/GetDataTableResponse")>  _
        Function GetDataTableAsync(ByVal SQL As String) As System.Threading.Tasks.Task(Of System.Data.DataSet)
    End Interface
    
End Namespace
