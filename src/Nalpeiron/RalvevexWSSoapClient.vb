Imports System.ServiceModel

Namespace Nalpeiron
''' <summary>
''' Provides the WCF client code for calling the Nalpeiron API
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
Public Class RalvevexWSSoapClient
    Inherits System.ServiceModel.ClientBase(Of CodeBase.Nalpeiron.RalvevexWSSoap)
    Implements CodeBase.Nalpeiron.RalvevexWSSoap

    ''' <summary>
    ''' Uses the single endpoint in configuration for RalvevexWSSoap. ClientBase throws if there is
    ''' none or more than one.
    ''' </summary>
    Public Sub New()
        ' Defers all setup to ClientBase, which looks up the single client endpoint element for
        ' this contract when the client is constructed. The channel itself is created only when
        ' one of the operation methods below first reads Channel, so a bad address or binding in
        ' configuration shows up then and not here.
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Selects the client endpoint element whose name attribute equals endpointConfigurationName. A
    ''' name with no matching element for this contract makes ClientBase throw
    ''' InvalidOperationException here in the constructor, so a misspelt name fails at once rather
    ''' than on the first request.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub

    ''' <summary>
    ''' remoteAddress replaces only the address of the named endpoint configuration. The binding and
    ''' behaviors still come from that configuration.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        ' ClientBase wraps the string in a new EndpointAddress, so a value that is not an absolute
        ' URI throws UriFormatException here, before any request is made. Because the binding
        ' still comes from configuration, the scheme of the new address has to suit that binding.
        ' For example, an https address needs a binding configured for transport security.
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub

    ''' <summary>
    ''' Differs from the string overload only in taking a ready-made EndpointAddress. That object
    ''' can also carry an endpoint identity or address headers, which a bare URI string cannot
    ''' express.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub

    ''' <summary>
    ''' Needs no configuration file, because the caller supplies both the binding and the address.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        ' No endpoint element is read at all, so endpoint behaviors that would come from
        ' configuration, such as client credential settings, are not applied. Any of them must be
        ' set in code through ClientCredentials or Endpoint before the first call. The binding's
        ' transport must also match the address scheme, or creating the channel on the first call
        ' fails.
        MyBase.New(binding, remoteAddress)
    End Sub

    ''' <summary>
    ''' HelloWorld and GetRalvevexCompanyIDsandProducts are the only operations here without a Data
    ''' argument.
    ''' </summary>
    Public Function [HelloWorld]() As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.HelloWorld
        ' Channel.HelloWorld has no parentheses, but it still invokes the remote operation and
        ' makes a full round trip. VB lets a parameterless function be called without its empty
        ' argument list. On a new client this first Channel access also creates the channel, and
        ' ClientBase opens it implicitly.
        Return MyBase.Channel.HelloWorld
    End Function

    ''' <summary>
    ''' Returns the channel's Task without awaiting it. No continuation is attached in this class,
    ''' and no synchronization context is captured here; that is left to whoever awaits the result.
    ''' </summary>
    Public Function HelloWorldAsync() As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.HelloWorldAsync
        Return MyBase.Channel.HelloWorldAsync
    End Function

    ''' <summary>
    ''' Every operation below takes two strings, Auth and Data, and returns one string. Data is an
    ''' XML document built by the caller, as in BuildComputerTableT. Nothing in this class encodes
    ''' it, so the caller must escape element values.
    ''' </summary>
    Public Function [GetLicenseCodesByReference](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetLicenseCodesByReference
        ' Auth is a separate argument on every operation, so the caller sends it again with each
        ' request. The class has no fields of its own and keeps nothing from one call to the next.
        Return MyBase.Channel.GetLicenseCodesByReference(Auth, Data)
    End Function

    ''' <summary>
    ''' Each Async form sends the same operation as its blocking partner without holding the calling
    ''' thread. Service faults surface when the Task is awaited.
    ''' </summary>
    Public Function GetLicenseCodesByReferenceAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetLicenseCodesByReferenceAsync
        ' MyBase.Channel is the one proxy object behind every method of this instance. Blocking
        ' and Task-based calls therefore share one channel and its communication state.
        Return MyBase.Channel.GetLicenseCodesByReferenceAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' A transport failure, as opposed to a SOAP fault the service sends deliberately, puts the
    ''' channel into the Faulted state, and every later call on this instance then fails. Recovery
    ''' means calling Abort on this client and constructing a new one. Reusing the instance does not
    ''' recover it.
    ''' </summary>
    Public Function [GetLicenseCodeByReference](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetLicenseCodeByReference
        ' Data is sent as one string parameter, so the serializer escapes it once more on the
        ' wire. For example, a value A&B must already appear as A&amp;B inside Data for the inner
        ' document to be well-formed, and it then travels as A&amp;amp;B.
        Return MyBase.Channel.GetLicenseCodeByReference(Auth, Data)
    End Function

    ''' <summary>
    ''' The binding's SendTimeout bounds each call, whether blocking or Task-based. When it runs
    ''' out, a TimeoutException is raised in place of a reply string; for the Async form it surfaces
    ''' through the Task.
    ''' </summary>
    Public Function GetLicenseCodeByReferenceAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetLicenseCodeByReferenceAsync
        Return MyBase.Channel.GetLicenseCodeByReferenceAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' The reply is passed back as an unparsed string. This method does not look inside it for an
    ''' error marker, so only the caller can decide whether the group was actually created.
    ''' </summary>
    Public Function [CreateGroup](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.CreateGroup
        Return MyBase.Channel.CreateGroup(Auth, Data)
    End Function

    Public Function CreateGroupAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.CreateGroupAsync
        Return MyBase.Channel.CreateGroupAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' A TimeoutException does not say whether the service applied the request. Retrying an update
    ''' like this one sends it a second time, and this class does nothing to detect or suppress a
    ''' repeat.
    ''' </summary>
    Public Function [UpdateGroup](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.UpdateGroup
        Return MyBase.Channel.UpdateGroup(Auth, Data)
    End Function

    Public Function UpdateGroupAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.UpdateGroupAsync
        Return MyBase.Channel.UpdateGroupAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' Errors reach the caller as exceptions. A SOAP fault from the service arrives as
    ''' FaultException, while transport problems arrive as CommunicationException or
    ''' TimeoutException. FaultException derives from CommunicationException, so a handler for
    ''' FaultException has to come before one for CommunicationException.
    ''' </summary>
    Public Function [GetGroup](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetGroup
        Return MyBase.Channel.GetGroup(Auth, Data)
    End Function

    Public Function GetGroupAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetGroupAsync
        Return MyBase.Channel.GetGroupAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' The Implements clause, not the method's own name, binds this method to the contract member.
    ''' Renaming the method here keeps calls through the interface working, while renaming the
    ''' interface member breaks compilation until this clause is changed too.
    ''' </summary>
    Public Function [DeleteGroup](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.DeleteGroup
        Return MyBase.Channel.DeleteGroup(Auth, Data)
    End Function

    Public Function DeleteGroupAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.DeleteGroupAsync
        Return MyBase.Channel.DeleteGroupAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' The square brackets make the name an escaped identifier. None of these operation names is a
    ''' VB keyword, so the brackets change nothing and the method is called the same way with or
    ''' without them.
    ''' </summary>
    Public Function [AddGroupUser](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.AddGroupUser
        Return MyBase.Channel.AddGroupUser(Auth, Data)
    End Function

    Public Function AddGroupUserAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.AddGroupUserAsync
        Return MyBase.Channel.AddGroupUserAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' Every read-style operation here returns a string, just as the write-style ones do. Any
    ''' structure in the reply has to be parsed by the caller; this class turns none of it into
    ''' typed objects.
    ''' </summary>
    Public Function [GetGroupUser](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetGroupUser
        Return MyBase.Channel.GetGroupUser(Auth, Data)
    End Function

    Public Function GetGroupUserAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetGroupUserAsync
        Return MyBase.Channel.GetGroupUserAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' The Async forms have no bracketed names and the blocking forms do. Both kinds follow one
    ''' pattern: a single forwarded call to the channel, with no extra logic in between.
    ''' </summary>
    Public Function [UpdateGroupUser](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.UpdateGroupUser
        Return MyBase.Channel.UpdateGroupUser(Auth, Data)
    End Function

    Public Function UpdateGroupUserAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.UpdateGroupUserAsync
        Return MyBase.Channel.UpdateGroupUserAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' Whatever Data holds is sent exactly as written. Whether it is encrypted on the wire depends
    ''' only on the binding's security mode, because this method adds no protection of its own.
    ''' </summary>
    Public Function [UpdateGroupUserPassword](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.UpdateGroupUserPassword
        Return MyBase.Channel.UpdateGroupUserPassword(Auth, Data)
    End Function

    Public Function UpdateGroupUserPasswordAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.UpdateGroupUserPasswordAsync
        Return MyBase.Channel.UpdateGroupUserPasswordAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' A rejected login is not turned into an exception here. Unless the service sends a SOAP
    ''' fault, the outcome comes back as an ordinary return string, which the caller must inspect.
    ''' </summary>
    Public Function [AuthenticateUser](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.AuthenticateUser
        Return MyBase.Channel.AuthenticateUser(Auth, Data)
    End Function

    Public Function AuthenticateUserAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.AuthenticateUserAsync
        Return MyBase.Channel.AuthenticateUserAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' Like the other delete operations, this sends one request and returns the service's reply.
    ''' The class keeps no local copy of groups or users, so there is nothing to invalidate on this
    ''' side afterwards.
    ''' </summary>
    Public Function [DeleteGroupUser](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.DeleteGroupUser
        Return MyBase.Channel.DeleteGroupUser(Auth, Data)
    End Function

    Public Function DeleteGroupUserAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.DeleteGroupUserAsync
        Return MyBase.Channel.DeleteGroupUserAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' The Data document for this call is built entirely by the caller. Its element names and
    ''' layout are set by the service's expectations, and this method checks none of them before
    ''' sending.
    ''' </summary>
    Public Function [AddGroupLicenseCode](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.AddGroupLicenseCode
        Return MyBase.Channel.AddGroupLicenseCode(Auth, Data)
    End Function

    Public Function AddGroupLicenseCodeAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.AddGroupLicenseCodeAsync
        Return MyBase.Channel.AddGroupLicenseCodeAsync(Auth, Data)
    End Function

    Public Function [DeleteGroupLicenseCode](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.DeleteGroupLicenseCode
        Return MyBase.Channel.DeleteGroupLicenseCode(Auth, Data)
    End Function

    Public Function DeleteGroupLicenseCodeAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.DeleteGroupLicenseCodeAsync
        Return MyBase.Channel.DeleteGroupLicenseCodeAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' Returns the reply untouched, so an empty string or an unexpected document passes straight
    ''' through. The caller has to handle both cases.
    ''' </summary>
    Public Function [GetGroupLicenseCode](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetGroupLicenseCode
        Return MyBase.Channel.GetGroupLicenseCode(Auth, Data)
    End Function

    Public Function GetGroupLicenseCodeAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetGroupLicenseCodeAsync
        Return MyBase.Channel.GetGroupLicenseCodeAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' The one channel behind this call is shared with every other method. If an earlier transport
    ''' failure left it faulted, this call fails too, even though it is a different operation.
    ''' </summary>
    Public Function [CreateGroupUserLicense](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.CreateGroupUserLicense
        Return MyBase.Channel.CreateGroupUserLicense(Auth, Data)
    End Function

    Public Function CreateGroupUserLicenseAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.CreateGroupUserLicenseAsync
        Return MyBase.Channel.CreateGroupUserLicenseAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' Changes made through a call like this are not undone by this class if a later step in the
    ''' caller fails. Each operation is a separate request with no shared transaction.
    ''' </summary>
    Public Function [SetLicenseStatusReturned](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.SetLicenseStatusReturned
        Return MyBase.Channel.SetLicenseStatusReturned(Auth, Data)
    End Function

    Public Function SetLicenseStatusReturnedAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.SetLicenseStatusReturnedAsync
        Return MyBase.Channel.SetLicenseStatusReturnedAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' As with every method here, the service's reply is returned exactly as received, and the
    ''' class adds no retry of its own on failure.
    ''' </summary>
    Public Function [ResetTrial](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.ResetTrial
        Return MyBase.Channel.ResetTrial(Auth, Data)
    End Function

    Public Function ResetTrialAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.ResetTrialAsync
        Return MyBase.Channel.ResetTrialAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' A check like this one still costs a full round trip each time, because this class caches no
    ''' earlier reply to answer from.
    ''' </summary>
    Public Function [CheckTrial](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.CheckTrial
        Return MyBase.Channel.CheckTrial(Auth, Data)
    End Function

    Public Function CheckTrialAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.CheckTrialAsync
        Return MyBase.Channel.CheckTrialAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' The delete is sent as its own request. If the channel faults partway through, the caller
    ''' cannot tell from this method whether the service carried it out.
    ''' </summary>
    Public Function [DeleteLicenseCodeActivity](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.DeleteLicenseCodeActivity
        Return MyBase.Channel.DeleteLicenseCodeActivity(Auth, Data)
    End Function

    Public Function DeleteLicenseCodeActivityAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.DeleteLicenseCodeActivityAsync
        Return MyBase.Channel.DeleteLicenseCodeActivityAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' BuildComputerTableT reads the computername child of the first top-level node of this reply.
    ''' </summary>
    Public Function [GetSystemDetails](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetSystemDetails
        ' Because only the first top-level node is read, any further top-level nodes in a reply
        ' with several are not used by that reader.
        Return MyBase.Channel.GetSystemDetails(Auth, Data)
    End Function

    Public Function GetSystemDetailsAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetSystemDetailsAsync
        Return MyBase.Channel.GetSystemDetailsAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' The offline operations travel over the same endpoint and binding as the online ones, since
    ''' the whole class talks to a single configured address.
    ''' </summary>
    Public Function [OfflineDeActivation](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.OfflineDeActivation
        Return MyBase.Channel.OfflineDeActivation(Auth, Data)
    End Function

    Public Function OfflineDeActivationAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.OfflineDeActivationAsync
        Return MyBase.Channel.OfflineDeActivationAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' The reply string is handed back whole, and saving or moving it elsewhere is left to the
    ''' caller.
    ''' </summary>
    Public Function [GetOfflineActivation](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetOfflineActivation
        Return MyBase.Channel.GetOfflineActivation(Auth, Data)
    End Function

    Public Function GetOfflineActivationAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetOfflineActivationAsync
        Return MyBase.Channel.GetOfflineActivationAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' Two concurrent callers each send their own request. Whatever each one receives is decided by
    ''' the service, because this class does not coordinate or serialize calls.
    ''' </summary>
    Public Function [GetNextLicenseCode](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetNextLicenseCode
        Return MyBase.Channel.GetNextLicenseCode(Auth, Data)
    End Function

    Public Function GetNextLicenseCodeAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetNextLicenseCodeAsync
        Return MyBase.Channel.GetNextLicenseCodeAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' Like the other single-value lookups, this makes one round trip per call. A caller that needs
    ''' the same value repeatedly should keep it, since no cache exists here.
    ''' </summary>
    Public Function [GetLicenseCode](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetLicenseCode
        Return MyBase.Channel.GetLicenseCode(Auth, Data)
    End Function

    Public Function GetLicenseCodeAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetLicenseCodeAsync
        Return MyBase.Channel.GetLicenseCodeAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' Large replies are limited by the binding's MaxReceivedMessageSize, which is 65536 bytes by
    ''' default on the standard HTTP bindings. A longer activity list makes the call throw
    ''' CommunicationException instead of returning a partial string.
    ''' </summary>
    Public Function [GetLicenseCodeActivity](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetLicenseCodeActivity
        Return MyBase.Channel.GetLicenseCodeActivity(Auth, Data)
    End Function

    Public Function GetLicenseCodeActivityAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetLicenseCodeActivityAsync
        Return MyBase.Channel.GetLicenseCodeActivityAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' The size limit above also applies to list replies such as this one. Raising it is done in
    ''' the binding configuration, not in this class.
    ''' </summary>
    Public Function [GetProducts](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetProducts
        Return MyBase.Channel.GetProducts(Auth, Data)
    End Function

    Public Function GetProductsAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetProductsAsync
        Return MyBase.Channel.GetProductsAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' Sending the same create twice produces two requests. Duplicate detection, if there is any,
    ''' belongs to the service.
    ''' </summary>
    Public Function [CreateConsumerData](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.CreateConsumerData
        Return MyBase.Channel.CreateConsumerData(Auth, Data)
    End Function

    Public Function CreateConsumerDataAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.CreateConsumerDataAsync
        Return MyBase.Channel.CreateConsumerDataAsync(Auth, Data)
    End Function

    Public Function [GetConsumerData](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetConsumerData
        Return MyBase.Channel.GetConsumerData(Auth, Data)
    End Function

    Public Function GetConsumerDataAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetConsumerDataAsync
        Return MyBase.Channel.GetConsumerDataAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' Read and update calls on one product are independent requests, so another client may change
    ''' the product between them.
    ''' </summary>
    Public Function [GetProduct](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetProduct
        Return MyBase.Channel.GetProduct(Auth, Data)
    End Function

    Public Function GetProductAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetProductAsync
        Return MyBase.Channel.GetProductAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' A timeout during an update leaves its effect unknown. A read afterwards is the only way,
    ''' from this class, to see what the service now holds.
    ''' </summary>
    Public Function [UpdateProduct](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.UpdateProduct
        Return MyBase.Channel.UpdateProduct(Auth, Data)
    End Function

    Public Function UpdateProductAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.UpdateProductAsync
        Return MyBase.Channel.UpdateProductAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' Takes only Auth, unlike the company lookups that follow, which also need a company ID in
    ''' Data.
    ''' </summary>
    Public Function [GetRalvevexCompanyIDsandProducts](ByVal Auth As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetRalvevexCompanyIDsandProducts
        ' Passing Nothing for Auth still sends the request, because this method performs no
        ' argument checks. Whatever the service does with a missing credential comes back as a
        ' reply or as a FaultException.
        Return MyBase.Channel.GetRalvevexCompanyIDsandProducts(Auth)
    End Function

    Public Function GetRalvevexCompanyIDsandProductsAsync(ByVal Auth As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetRalvevexCompanyIDsandProductsAsync
        Return MyBase.Channel.GetRalvevexCompanyIDsandProductsAsync(Auth)
    End Function

    Public Function [GetRalvevexCompanyID](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetRalvevexCompanyID
        ' Because every call, GetRalvevexCompanyIDsandProducts included, returns plain text, any
        ' company ID read from one reply has to be written by the caller into the Data of the next
        ' call.
        Return MyBase.Channel.GetRalvevexCompanyID(Auth, Data)
    End Function

    Public Function GetRalvevexCompanyIDAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetRalvevexCompanyIDAsync
        Return MyBase.Channel.GetRalvevexCompanyIDAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' Profile create, update and get are separate requests, and the class links them only in that
    ''' they share this instance's channel and endpoint.
    ''' </summary>
    Public Function [CreateRalvevexProfile](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.CreateRalvevexProfile
        Return MyBase.Channel.CreateRalvevexProfile(Auth, Data)
    End Function

    Public Function CreateRalvevexProfileAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.CreateRalvevexProfileAsync
        Return MyBase.Channel.CreateRalvevexProfileAsync(Auth, Data)
    End Function

    Public Function [UpdateRalvevexProfile](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.UpdateRalvevexProfile
        Return MyBase.Channel.UpdateRalvevexProfile(Auth, Data)
    End Function

    Public Function UpdateRalvevexProfileAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.UpdateRalvevexProfileAsync
        Return MyBase.Channel.UpdateRalvevexProfileAsync(Auth, Data)
    End Function

    Public Function [GetRalvevexProfile](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetRalvevexProfile
        Return MyBase.Channel.GetRalvevexProfile(Auth, Data)
    End Function

    Public Function GetRalvevexProfileAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetRalvevexProfileAsync
        Return MyBase.Channel.GetRalvevexProfileAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' BuildCompanyInfoT reads COMPANY and SEARCH1 from two levels below the root of this reply. It
    ''' sends the same Data here as to GetLicenseCodesForRalvevexCompany.
    ''' </summary>
    Public Function [GetRalvevexCompanyInfo](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetRalvevexCompanyInfo
        ' The info reply and the license-code reply come from two separate requests. They are not
        ' read atomically, and the service can change between them.
        Return MyBase.Channel.GetRalvevexCompanyInfo(Auth, Data)
    End Function

    Public Function GetRalvevexCompanyInfoAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetRalvevexCompanyInfoAsync
        Return MyBase.Channel.GetRalvevexCompanyInfoAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' This call is sent on the same channel as every other method. A fault raised by it leaves
    ''' later calls on this instance in the same state as any other fault would.
    ''' </summary>
    Public Function [AllocateImportCodes](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.AllocateImportCodes
        Return MyBase.Channel.AllocateImportCodes(Auth, Data)
    End Function

    Public Function AllocateImportCodesAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.AllocateImportCodesAsync
        Return MyBase.Channel.AllocateImportCodesAsync(Auth, Data)
    End Function

    Public Function [CreateNetworkMasterLicense](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.CreateNetworkMasterLicense
        Return MyBase.Channel.CreateNetworkMasterLicense(Auth, Data)
    End Function

    Public Function CreateNetworkMasterLicenseAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.CreateNetworkMasterLicenseAsync
        Return MyBase.Channel.CreateNetworkMasterLicenseAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' GetCompanyLicenseCodes and GetLicenseCodesForRalvevexCompany are separate contract
    ''' operations that may return their codes in different shapes. Only the second one's reply is
    ''' split on commas by BuildCompanyInfoT.
    ''' </summary>
    Public Function [GetCompanyLicenseCodes](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetCompanyLicenseCodes
        Return MyBase.Channel.GetCompanyLicenseCodes(Auth, Data)
    End Function

    Public Function GetCompanyLicenseCodesAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetCompanyLicenseCodesAsync
        Return MyBase.Channel.GetCompanyLicenseCodesAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' BuildCompanyInfoT splits this reply on commas into separate license codes.
    ''' </summary>
    Public Function [GetLicenseCodesForRalvevexCompany](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetLicenseCodesForRalvevexCompany
        ' A reply of AB1,CD2 gives two codes, AB1 and CD2. A code that itself contained a comma
        ' would therefore be cut into two entries.
        Return MyBase.Channel.GetLicenseCodesForRalvevexCompany(Auth, Data)
    End Function

    Public Function GetLicenseCodesForRalvevexCompanyAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetLicenseCodesForRalvevexCompanyAsync
        Return MyBase.Channel.GetLicenseCodesForRalvevexCompanyAsync(Auth, Data)
    End Function

    Public Function [UpdateRalvevexCompanyDetails](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.UpdateRalvevexCompanyDetails
        Return MyBase.Channel.UpdateRalvevexCompanyDetails(Auth, Data)
    End Function

    Public Function UpdateRalvevexCompanyDetailsAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.UpdateRalvevexCompanyDetailsAsync
        Return MyBase.Channel.UpdateRalvevexCompanyDetailsAsync(Auth, Data)
    End Function

    Public Function [CreateRalvevexCompanyDetails](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.CreateRalvevexCompanyDetails
        Return MyBase.Channel.CreateRalvevexCompanyDetails(Auth, Data)
    End Function

    Public Function CreateRalvevexCompanyDetailsAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.CreateRalvevexCompanyDetailsAsync
        Return MyBase.Channel.CreateRalvevexCompanyDetailsAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' A list of every activated code can grow past the default receive quota of 65536 bytes. When
    ''' it does, the call fails with CommunicationException rather than returning a truncated list.
    ''' </summary>
    Public Function [GetAllActivatedLicenseCodes](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetAllActivatedLicenseCodes
        Return MyBase.Channel.GetAllActivatedLicenseCodes(Auth, Data)
    End Function

    Public Function GetAllActivatedLicenseCodesAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.GetAllActivatedLicenseCodesAsync
        Return MyBase.Channel.GetAllActivatedLicenseCodesAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' The update goes out as sent. A malformed Data document is rejected only by the service, and
    ''' that rejection reaches the caller as a reply or as a fault.
    ''' </summary>
    Public Function [UpdateLicenseCode](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.UpdateLicenseCode
        Return MyBase.Channel.UpdateLicenseCode(Auth, Data)
    End Function

    Public Function UpdateLicenseCodeAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.UpdateLicenseCodeAsync
        Return MyBase.Channel.UpdateLicenseCodeAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' Each call is an independent request, so creating a license here and reading it back are two
    ''' round trips with no ordering guarantee beyond the order the caller awaits them in.
    ''' </summary>
    Public Function [CreatePassiveLicense](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.CreatePassiveLicense
        Return MyBase.Channel.CreatePassiveLicense(Auth, Data)
    End Function

    Public Function CreatePassiveLicenseAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.CreatePassiveLicenseAsync
        Return MyBase.Channel.CreatePassiveLicenseAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' The check result is whatever string the service returns. This method does not interpret it
    ''' as a pass or a fail.
    ''' </summary>
    Public Function [FSCheckLicenseCode](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.FSCheckLicenseCode
        Return MyBase.Channel.FSCheckLicenseCode(Auth, Data)
    End Function

    Public Function FSCheckLicenseCodeAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.FSCheckLicenseCodeAsync
        Return MyBase.Channel.FSCheckLicenseCodeAsync(Auth, Data)
    End Function

    ''' <summary>
    ''' A TimeoutException does not show whether the service acted on the request. Retrying a call
    ''' like this one sends it again, so any change it makes could be applied twice.
    ''' </summary>
    Public Function [FSIncrementMaxClients](ByVal Auth As String, ByVal Data As String) As String Implements CodeBase.Nalpeiron.RalvevexWSSoap.FSIncrementMaxClients
        Return MyBase.Channel.FSIncrementMaxClients(Auth, Data)
    End Function

    ''' <summary>
    ''' This is the last Task-based form, and it follows the same pass-through pattern as the
    ''' others. Any new operation added to the contract needs both a blocking and an Async method
    ''' here, or the class stops compiling.
    ''' </summary>
    Public Function FSIncrementMaxClientsAsync(ByVal Auth As String, ByVal Data As String) As System.Threading.Tasks.Task(Of String) Implements CodeBase.Nalpeiron.RalvevexWSSoap.FSIncrementMaxClientsAsync
        Return MyBase.Channel.FSIncrementMaxClientsAsync(Auth, Data)
    End Function
End Class
End Namespace
