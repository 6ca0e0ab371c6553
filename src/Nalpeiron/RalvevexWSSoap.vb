' Declares the client-side WCF contract for a remote SOAP service whose operations all exchange
' plain strings. Nearly every operation sends an Auth string and a Data string and gets one string
' back; HelloWorld sends nothing, and GetRalvevexCompanyIDsandProducts sends only Auth. Each
' operation appears twice, as a blocking function and as an Async function returning Task(Of
' String), and the two share one Action, so WCF folds them into a single operation. Because the
' argument shapes repeat across almost all members, the Action string in the SOAP header is what
' tells the operations apart. Message bodies are written with XmlSerializer, and the interface
' holds no state and needs no call order of its own.
Option Strict Off
Option Explicit On

Imports System
Imports System.ServiceModel
Imports System.Threading.Tasks


Namespace Nalpeiron
    
    ''' <summary>
    ''' ConfigurationName is the value an endpoint's contract setting in the application
    ''' configuration must match to bind to this interface. Namespace sets the XML namespace of the
    ''' request and response elements. Every Action below is this same namespace followed by a slash
    ''' and the operation name, so changing the namespace here without changing every Action breaks
    ''' that agreement.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="Nalpeiron.RalvevexWSSoap", Namespace:="http://my.nalpeiron.com/V10WS")>  _
    Public Interface RalvevexWSSoap
        
        ''' <summary>
        ''' HelloWorld is the only operation with no arguments, so its wrapped request body is an
        ''' empty element named after the operation. ReplyAction "*" means the proxy does not
        ''' require a particular Action on the reply. SupportFaults makes XmlSerializer also handle
        ''' the detail of SOAP faults, which reach the caller as a FaultException.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/HelloWorld", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function HelloWorld() As String
        
        ''' <summary>
        ''' WCF pairs a Task-returning member named with the Async suffix with the synchronous
        ''' member of the same base name when both carry the same Action and parameters. This member
        ''' is therefore another way to call HelloWorld, not a second operation. Errors arrive when
        ''' the Task is awaited rather than at the call itself.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/HelloWorld", ReplyAction:="*")>  _
        Function HelloWorldAsync() As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The parameter names Auth and Data become element names inside the wrapped request, and
        ''' the method name becomes the wrapper's name. Renaming any of them in code changes the XML
        ''' sent, even though the explicit Action stays the same. This operation differs from
        ''' GetLicenseCodeByReference below only by the plural s, and each has its own Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetLicenseCodesByReference", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetLicenseCodesByReference(ByVal Auth As String, ByVal Data As String) As String
        
        ''' <summary>
        ''' This member carries no XmlSerializerFormat attribute. Its Action and parameter list
        ''' match GetLicenseCodesByReference exactly, and that match is what lets WCF treat the two
        ''' members as one operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetLicenseCodesByReference", ReplyAction:="*")>  _
        Function GetLicenseCodesByReferenceAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' This is a blocking call. The calling thread waits until the reply arrives or the
        ''' binding's send timeout passes; in the timeout case a TimeoutException is raised instead
        ''' of a string being returned.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetLicenseCodeByReference", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetLicenseCodeByReference(ByVal Auth As String, ByVal Data As String) As String
        
        ''' <summary>
        ''' Returns a Task at once. Awaiting it yields the same string the blocking form would,
        ''' without holding the calling thread while the reply is pending.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetLicenseCodeByReference", ReplyAction:="*")>  _
        Function GetLicenseCodeByReferenceAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Starts four group pairs: create, update, get and delete. All four use the same Auth and
        ''' Data shape. The contract puts no structure on Data, so what each operation expects
        ''' inside it is settled only between the caller and the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/CreateGroup", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CreateGroup(ByVal Auth As String, ByVal Data As String) As String
        
        ''' <summary>
        ''' Both members of this pair must keep the Action ending in CreateGroup; if only one is
        ''' edited, WCF no longer sees them as one operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/CreateGroup", ReplyAction:="*")>  _
        Function CreateGroupAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Only the Action separates this operation from CreateGroup. Passing a create payload to
        ''' UpdateGroup still compiles and is still sent, because both take two untyped strings.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/UpdateGroup", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function UpdateGroup(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/UpdateGroup", ReplyAction:="*")>  _
        Function UpdateGroupAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The reply string is read from the result element inside the response wrapper; under
        ''' WCF's default naming that element is GetGroupResult. The contract does no parsing of it,
        ''' so the caller must interpret the content.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetGroup", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetGroup(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetGroup", ReplyAction:="*")>  _
        Function GetGroupAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' This is a two-way operation, so the caller waits for a reply even when it ignores the
        ''' returned string. Discarding the result does not skip the round trip.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/DeleteGroup", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function DeleteGroup(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/DeleteGroup", ReplyAction:="*")>  _
        Function DeleteGroupAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Begins six group-user pairs: add, get, update, password update, authenticate and delete.
        ''' All six keep the two-string request.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/AddGroupUser", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function AddGroupUser(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/AddGroupUser", ReplyAction:="*")>  _
        Function AddGroupUserAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' A read that takes the same two inputs as the writes around it, so any selector it needs
        ''' has to travel inside Data.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetGroupUser", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetGroupUser(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetGroupUser", ReplyAction:="*")>  _
        Function GetGroupUserAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Its Action differs from UpdateGroupUserPassword below only by the trailing word, and the
        ''' two are matched as whole strings, never by prefix.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/UpdateGroupUser", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function UpdateGroupUser(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/UpdateGroupUser", ReplyAction:="*")>  _
        Function UpdateGroupUserAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Kept as its own operation with its own Action, so editing the UpdateGroupUser entries
        ''' does not change the request this one sends.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/UpdateGroupUserPassword", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function UpdateGroupUserPassword(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/UpdateGroupUserPassword", ReplyAction:="*")>  _
        Function UpdateGroupUserPasswordAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Its name breaks the GroupUser wording of its neighbours. The Action must still be kept
        ''' exactly as written, because the service matches the Action as a whole string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/AuthenticateUser", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function AuthenticateUser(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/AuthenticateUser", ReplyAction:="*")>  _
        Function AuthenticateUserAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The last of the group-user pairs, with the same Auth and Data shape as the rest.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/DeleteGroupUser", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function DeleteGroupUser(ByVal Auth As String, ByVal Data As String) As String
        
        ''' <summary>
        ''' The Task completes with the reply string, or faults with the same exception the blocking
        ''' DeleteGroupUser would throw.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/DeleteGroupUser", ReplyAction:="*")>  _
        Function DeleteGroupUserAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Starts three group license code pairs, in the order add, delete and get.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/AddGroupLicenseCode", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function AddGroupLicenseCode(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/AddGroupLicenseCode", ReplyAction:="*")>  _
        Function AddGroupLicenseCodeAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Sends through the same channel as every other operation. Nothing in the contract links
        ''' it to AddGroupLicenseCode, so the order of calls is left to the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/DeleteGroupLicenseCode", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function DeleteGroupLicenseCode(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/DeleteGroupLicenseCode", ReplyAction:="*")>  _
        Function DeleteGroupLicenseCodeAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Returns one string per call. Any list the service sends back comes inside that single
        ''' string rather than as a typed collection.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetGroupLicenseCode", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetGroupLicenseCode(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetGroupLicenseCode", ReplyAction:="*")>  _
        Function GetGroupLicenseCodeAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Its Action combines Group, User and License. Renaming the method alone changes the
        ''' wrapper element names but not the Action, so the two would then disagree.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/CreateGroupUserLicense", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CreateGroupUserLicense(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/CreateGroupUserLicense", ReplyAction:="*")>  _
        Function CreateGroupUserLicenseAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Like the other operations it returns a string rather than a Boolean, so success or
        ''' failure has to be read from the content of the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/SetLicenseStatusReturned", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function SetLicenseStatusReturned(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/SetLicenseStatusReturned", ReplyAction:="*")>  _
        Function SetLicenseStatusReturnedAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' ResetTrial and CheckTrial form a pair of trial operations. They are independent in the
        ''' contract, and neither call requires the other first.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/ResetTrial", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ResetTrial(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/ResetTrial", ReplyAction:="*")>  _
        Function ResetTrialAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The same request shape as ResetTrial; only the Action decides whether the check or the
        ''' reset runs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/CheckTrial", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CheckTrial(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/CheckTrial", ReplyAction:="*")>  _
        Function CheckTrialAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Its counterpart, GetLicenseCodeActivity, appears further down. The two differ in the
        ''' verb at the start of the Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/DeleteLicenseCodeActivity", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function DeleteLicenseCodeActivity(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/DeleteLicenseCodeActivity", ReplyAction:="*")>  _
        Function DeleteLicenseCodeActivityAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Takes Auth and Data like its neighbours. What identifies the system in question has to
        ''' be carried inside Data.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetSystemDetails", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetSystemDetails(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetSystemDetails", ReplyAction:="*")>  _
        Function GetSystemDetailsAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The capital A inside DeActivation is part of the Action. Because matching is exact,
        ''' changing the casing to Deactivation would produce an Action that no longer matches this
        ''' entry.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/OfflineDeActivation", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function OfflineDeActivation(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/OfflineDeActivation", ReplyAction:="*")>  _
        Function OfflineDeActivationAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' This name differs from OfflineDeActivation in both verb and stem. Do not mistake the
        ''' pair for an activate and deactivate pair with matching Actions.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetOfflineActivation", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetOfflineActivation(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetOfflineActivation", ReplyAction:="*")>  _
        Function GetOfflineActivationAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' GetNextLicenseCode, GetLicenseCode, GetLicenseCodeActivity and the two ByReference
        ''' operations near the top share a stem, but each is a separate Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetNextLicenseCode", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetNextLicenseCode(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetNextLicenseCode", ReplyAction:="*")>  _
        Function GetNextLicenseCodeAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The base form of the license code reads, with no qualifier after LicenseCode in its
        ''' Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetLicenseCode", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetLicenseCode(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetLicenseCode", ReplyAction:="*")>  _
        Function GetLicenseCodeAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Pairs by name with DeleteLicenseCodeActivity above. The contract does not require a read
        ''' before a delete.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetLicenseCodeActivity", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetLicenseCodeActivity(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetLicenseCodeActivity", ReplyAction:="*")>  _
        Function GetLicenseCodeActivityAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' GetProducts and GetProduct below differ by one letter. Each has its own Action and its
        ''' own wrapper element name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetProducts", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetProducts(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetProducts", ReplyAction:="*")>  _
        Function GetProductsAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Starts the consumer data pairs, create and then get, both with the same two strings.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/CreateConsumerData", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CreateConsumerData(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/CreateConsumerData", ReplyAction:="*")>  _
        Function CreateConsumerDataAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Reads what CreateConsumerData writes, as far as the names suggest. The contract itself
        ''' keeps no state between the two calls.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetConsumerData", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetConsumerData(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetConsumerData", ReplyAction:="*")>  _
        Function GetConsumerDataAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The singular product read. Any product selector must be carried inside Data, since there
        ''' is no other argument.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetProduct", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetProduct(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetProduct", ReplyAction:="*")>  _
        Function GetProductAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Completes the product operations with an update, using the same shape as GetProduct.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/UpdateProduct", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function UpdateProduct(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/UpdateProduct", ReplyAction:="*")>  _
        Function UpdateProductAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Apart from HelloWorld, this is the only operation without a Data argument, so its
        ''' request wrapper holds just the Auth element. The lowercase "and" in the name is part of
        ''' the Action and must stay as written.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetRalvevexCompanyIDsandProducts", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetRalvevexCompanyIDsandProducts(ByVal Auth As String) As String
        
        ''' <summary>
        ''' Also takes only Auth. Adding a Data parameter to just one member of this pair would stop
        ''' WCF from matching the two.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetRalvevexCompanyIDsandProducts", ReplyAction:="*")>  _
        Function GetRalvevexCompanyIDsandProductsAsync(ByVal Auth As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' GetRalvevexCompanyID shares a prefix with GetRalvevexCompanyIDsandProducts but is a
        ''' different operation that also takes Data.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetRalvevexCompanyID", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetRalvevexCompanyID(ByVal Auth As String, ByVal Data As String) As String
        
        ''' <summary>
        ''' The parameter list must stay identical to GetRalvevexCompanyID, with both Auth and Data,
        ''' not to the Auth-only operation above.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetRalvevexCompanyID", ReplyAction:="*")>  _
        Function GetRalvevexCompanyIDAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' CreateRalvevexProfile, UpdateRalvevexProfile and GetRalvevexProfile differ only in their verb.
        ''' The Action string alone decides which one runs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/CreateRalvevexProfile", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CreateRalvevexProfile(ByVal Auth As String, ByVal Data As String) As String
        
        ''' <summary>
        ''' The asynchronous form of the profile create. It shares the create Action and nothing
        ''' else ties it to the update or get forms.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/CreateRalvevexProfile", ReplyAction:="*")>  _
        Function CreateRalvevexProfileAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Second of the three profile operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/UpdateRalvevexProfile", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function UpdateRalvevexProfile(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/UpdateRalvevexProfile", ReplyAction:="*")>  _
        Function UpdateRalvevexProfileAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Third of the three profile operations, a read taking the same two strings.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetRalvevexProfile", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetRalvevexProfile(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetRalvevexProfile", ReplyAction:="*")>  _
        Function GetRalvevexProfileAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' GetRalvevexCompanyInfo is separate from GetRalvevexProfile and the company detail operations
        ''' further down, even though all take the same two strings.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetRalvevexCompanyInfo", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetRalvevexCompanyInfo(ByVal Auth As String, ByVal Data As String) As String
        
        ''' <summary>
        ''' The asynchronous form of GetRalvevexCompanyInfo, with the same Action and both
        ''' parameters.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetRalvevexCompanyInfo", ReplyAction:="*")>  _
        Function GetRalvevexCompanyInfoAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The plural Codes in the Action is exact. Callers pass whatever batch description the
        ''' service needs inside the single Data string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/AllocateImportCodes", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function AllocateImportCodes(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/AllocateImportCodes", ReplyAction:="*")>  _
        Function AllocateImportCodesAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Creates a license through the same untyped two-string request as the rest, so the
        ''' contract cannot check that Data suits this operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/CreateNetworkMasterLicense", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CreateNetworkMasterLicense(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/CreateNetworkMasterLicense", ReplyAction:="*")>  _
        Function CreateNetworkMasterLicenseAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' GetCompanyLicenseCodes and GetLicenseCodesForRalvevexCompany (below) are distinct
        ''' operations with the same argument shape. The Action string is the only thing that tells
        ''' them apart.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetCompanyLicenseCodes", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetCompanyLicenseCodes(ByVal Auth As String, ByVal Data As String) As String
        
        ''' <summary>
        ''' The asynchronous form of GetCompanyLicenseCodes. Its Action ends in
        ''' GetCompanyLicenseCodes, not in the similar GetLicenseCodesForRalvevexCompany.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetCompanyLicenseCodes", ReplyAction:="*")>  _
        Function GetCompanyLicenseCodesAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The second of the two company license code reads, whose names reorder the same words.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetLicenseCodesForRalvevexCompany", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetLicenseCodesForRalvevexCompany(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetLicenseCodesForRalvevexCompany", ReplyAction:="*")>  _
        Function GetLicenseCodesForRalvevexCompanyAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' UpdateRalvevexCompanyDetails and CreateRalvevexCompanyDetails (below) differ only in their
        ''' verb. Sending a create through the update Action compiles and runs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/UpdateRalvevexCompanyDetails", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function UpdateRalvevexCompanyDetails(ByVal Auth As String, ByVal Data As String) As String
        
        ''' <summary>
        ''' The asynchronous form of the update. Keep its Action on the update name, or it would
        ''' pair with nothing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/UpdateRalvevexCompanyDetails", ReplyAction:="*")>  _
        Function UpdateRalvevexCompanyDetailsAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The create counterpart of UpdateRalvevexCompanyDetails, reached only through its own
        ''' Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/CreateRalvevexCompanyDetails", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CreateRalvevexCompanyDetails(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/CreateRalvevexCompanyDetails", ReplyAction:="*")>  _
        Function CreateRalvevexCompanyDetailsAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Returns every activated code the service chooses to send back inside one string. The
        ''' contract applies no paging or limit.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetAllActivatedLicenseCodes", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetAllActivatedLicenseCodes(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/GetAllActivatedLicenseCodes", ReplyAction:="*")>  _
        Function GetAllActivatedLicenseCodesAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' A write to a license code through the shared two-string request. The reply string is the
        ''' only result the caller gets back.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/UpdateLicenseCode", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function UpdateLicenseCode(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/UpdateLicenseCode", ReplyAction:="*")>  _
        Function UpdateLicenseCodeAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Another create operation. It returns the reply string rather than a typed license
        ''' object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/CreatePassiveLicense", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CreatePassiveLicense(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/CreatePassiveLicense", ReplyAction:="*")>  _
        Function CreatePassiveLicenseAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The FS prefix is part of the operation name and the Action, and must be kept in both
        ''' when editing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/FSCheckLicenseCode", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function FSCheckLicenseCode(ByVal Auth As String, ByVal Data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/FSCheckLicenseCode", ReplyAction:="*")>  _
        Function FSCheckLicenseCodeAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The second FS operation. Any amount or target it acts on has to be carried inside Data,
        ''' since no numeric parameter exists.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/FSIncrementMaxClients", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function FSIncrementMaxClients(ByVal Auth As String, ByVal Data As String) As String
        
        ''' <summary>
        ''' The last pair in the contract. Its Task completes with the same reply string as
        ''' FSIncrementMaxClients.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://my.nalpeiron.com/V10WS/FSIncrementMaxClients", ReplyAction:="*")>  _
        Function FSIncrementMaxClientsAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String)
    End Interface
    
End Namespace
