' Wraps a batch of SerializedInventoryCategoryReadOnly rows for a data contract message, together
' with a SessionID, a Disconnected flag and an array of ServiceMessages strings. Unlike the
' contracts here that inherit WICBusinessObject, it implements IExtensibleDataObject directly. As
' a result, elements the local contract does not know are kept on deserialization and written back
' on serialization.
Imports System.Runtime.Serialization

<DataContract(Name:="SerializedInvReadOnlyDatasetEntity", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.SystemAdministration.BusinessObjects"), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 System.Diagnostics.DebuggerStepThrough()> _
Partial Public Class SerializedInvReadOnlyDatasetEntity
    Implements System.Runtime.Serialization.IExtensibleDataObject

    ''' <summary>
    ''' Holds the unknown elements that DataContractSerializer captures. Without this field and the
    ''' interface, data sent under a newer contract would be lost when the object is passed back.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    Private DisconnectedField As Boolean
    ''' <summary>
    ''' Deleted and current category arrays are independent. This class neither merges nor
    ''' cross-checks them.
    ''' </summary>
    Private SerializedInventoryCategoryReadOnlyDeletedListField As SerializedInventoryCategoryReadOnly()
    Private SerializedInventoryCategoryReadOnlyListField As SerializedInventoryCategoryReadOnly()
    ''' <summary>
    ''' No code here appends to or clears this array; it is only replaced whole through the setter.
    ''' Adding a message therefore means building a new, longer array.
    ''' </summary>
    Private ServiceMessagesField As String()
    Private SessionIDField As System.Guid

    ''' <summary>
    ''' This property carries no DataMember attribute. The serializer reaches it through the
    ''' IExtensibleDataObject interface, not as a named element.
    ''' </summary>
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal Value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = Value
        End Set
    End Property
    ''' <summary>
    ''' Disconnected is a plain flag. This class only stores it and never reads it.
    ''' </summary>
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
    Public Property SerializedInventoryCategoryReadOnlyDeletedList() As SerializedInventoryCategoryReadOnly()
        Get
            Return Me.SerializedInventoryCategoryReadOnlyDeletedListField
        End Get
        Set(ByVal value As SerializedInventoryCategoryReadOnly())
            Me.SerializedInventoryCategoryReadOnlyDeletedListField = value
        End Set
    End Property
    <DataMember()> _
    Public Property SerializedInventoryCategoryReadOnlyList() As SerializedInventoryCategoryReadOnly()
        Get
            Return Me.SerializedInventoryCategoryReadOnlyListField
        End Get
        Set(ByVal value As SerializedInventoryCategoryReadOnly())
            Me.SerializedInventoryCategoryReadOnlyListField = value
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

End Class
