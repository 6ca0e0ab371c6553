' Carries a Boolean and a String between client and service as a data contract, with both members
' optional. Each setter raises PropertyChanged only when it sees a change, so bound views update
' just once per real change. ExtensionData keeps members the receiving side does not know, so they
' survive a round trip.
Imports System.Runtime.Serialization

Namespace LorraFenWCF
''' <summary>
''' Data contract exchanged with the WCF service
''' </summary>
<System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.Runtime.Serialization.DataContractAttribute(Name:="CompositeType", [Namespace]:="http://schemas.datacontract.org/2004/07/LorraFenWCF"), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
Public Class CompositeType
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Excluded from binary serialization; the data contract serializer handles this data through
    ''' IExtensibleDataObject.
    ''' </summary>
    <System.NonSerializedAttribute()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' Lets a stream without this field still deserialize, leaving False.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private BoolValueField As Boolean

    <System.Runtime.Serialization.OptionalFieldAttribute()> _
    Private StringValueField As String

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property BoolValue() As Boolean
        Get
            Return Me.BoolValueField
        End Get
        Set(ByVal value As Boolean)
            ' Value comparison, so setting True when already True raises no event.
            If (Me.BoolValueField.Equals(value) <> True) Then
                Me.BoolValueField = value
                Me.RaisePropertyChanged("BoolValue")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property StringValue() As String
        Get
            Return Me.StringValueField
        End Get
        Set(ByVal value As String)
            ' Compares references, so an equal string in a different instance still counts as a
            ' change, while Nothing over Nothing does not.
            If (Object.ReferenceEquals(Me.StringValueField, value) <> True) Then
                Me.StringValueField = value
                Me.RaisePropertyChanged("StringValue")
            End If
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' With no handlers attached, RaiseEvent does nothing.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
