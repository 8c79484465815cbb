' Wraps a batch of TimeStudyReadOnly rows for a data contract message. Alongside the rows it
' carries a SessionID, a Disconnected flag and an array of ServiceMessages. It implements
' IExtensibleDataObject itself, so elements outside the local contract survive a receive-and-send
' round trip through DataContractSerializer.
Imports System.Runtime.Serialization
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="TimeStudyReadOnlyDatasetEntity", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.SystemAdministration.BusinessObjects")> _
Partial Public Class TimeStudyReadOnlyDatasetEntity
    Implements System.Runtime.Serialization.IExtensibleDataObject

    ''' <summary>
    ''' Stores the unknown elements read during deserialization. Removing it would drop any such
    ''' elements when the object is sent back.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    Private DisconnectedField As Boolean
    ''' <summary>
    ''' The setter swaps the whole array. To add a message, a caller must build a new array
    ''' containing the old entries plus the new one.
    ''' </summary>
    Private ServiceMessagesField As String()
    Private SessionIDField As System.Guid
    ''' <summary>
    ''' Deleted and current study arrays are kept apart. This class never reconciles them.
    ''' </summary>
    Private TimeStudyReadOnlyDeletedListField As TimeStudyReadOnly()
    Private TimeStudyReadOnlyListField As TimeStudyReadOnly()

    ''' <summary>
    ''' This property has no DataMember attribute. The serializer uses it through the interface
    ''' rather than writing it as an element.
    ''' </summary>
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal Value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = Value
        End Set
    End Property
    <DataMember()> _
    Public Property Disconnected() As Boolean
        Get
            Return Me.DisconnectedField
        End Get
        Set(ByVal value As Boolean)
            Me.DisconnectedField = value
        End Set
    End Property
    <DataMember()> _
    Public Property ServiceMessages() As String()
        Get
            Return Me.ServiceMessagesField
        End Get
        Set(ByVal value As String())
            Me.ServiceMessagesField = value
        End Set
    End Property
    <DataMember()> _
    Public Property SessionID() As System.Guid
        Get
            Return Me.SessionIDField
        End Get
        Set(ByVal value As System.Guid)
            Me.SessionIDField = value
        End Set
    End Property
    <DataMember()> _
    Public Property TimeStudyReadOnlyDeletedList() As TimeStudyReadOnly()
        Get
            Return Me.TimeStudyReadOnlyDeletedListField
        End Get
        Set(ByVal value As TimeStudyReadOnly())
            Me.TimeStudyReadOnlyDeletedListField = value
        End Set
    End Property
    <DataMember()> _
    Public Property TimeStudyReadOnlyList() As TimeStudyReadOnly()
        Get
            Return Me.TimeStudyReadOnlyListField
        End Get
        Set(ByVal value As TimeStudyReadOnly())
            Me.TimeStudyReadOnlyListField = value
        End Set
    End Property


End Class
