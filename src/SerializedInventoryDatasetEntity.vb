Imports System.Runtime.Serialization
<DataContract(Name:="SerializedInventoryDatasetEntity", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.SystemAdministration.BusinessObjects"), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 System.Diagnostics.DebuggerStepThrough()> _
Partial Public Class SerializedInventoryDatasetEntity
    Implements System.Runtime.Serialization.IExtensibleDataObject

    ''' <summary>
    ''' Unknown members from a GetSerializedInventory reply stay here and go out again when the same
    ''' object is passed to SaveSerializedInventory.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    ''' <summary>
    ''' SystemAdminOPProxyService does not set this for this type; it reflects the reply, False when
    ''' absent.
    ''' </summary>
    Private DisconnectedField As Boolean
    ''' <summary>
    ''' Sent as a member of its own, separate from the main category list, and travels with it on
    ''' save.
    ''' </summary>
    Private SerializedInventoryCategoryDeletedListField As SerializedInventoryCategory()
    ''' <summary>
    ''' Nothing until assigned or when the reply omits it; a Nothing value is still written, as a
    ''' nil element, because EmitDefaultValue keeps its default of True.
    ''' </summary>
    Private SerializedInventoryCategoryListField As SerializedInventoryCategory()
    ''' <summary>
    ''' Nothing unless the reply carries messages.
    ''' </summary>
    Private ServiceMessagesField As String()
    ''' <summary>
    ''' Overwritten with the proxy's session id by SaveSerializedInventory before the entity is
    ''' sent.
    ''' </summary>
    Private SessionIDField As System.Guid

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal Value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = Value
        End Set
    End Property
    ''' <summary>
    ''' Members have no Order, so they go on the wire alphabetically: Disconnected, the two category
    ''' arrays, ServiceMessages, then SessionID.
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
    Public Property SerializedInventoryCategoryDeletedList() As SerializedInventoryCategory()
        Get
            Return Me.SerializedInventoryCategoryDeletedListField
        End Get
        Set(ByVal value As SerializedInventoryCategory())
            Me.SerializedInventoryCategoryDeletedListField = value
        End Set
    End Property
    <DataMember()> _
    Public Property SerializedInventoryCategoryList() As SerializedInventoryCategory()
        Get
            Return Me.SerializedInventoryCategoryListField
        End Get
        Set(ByVal value As SerializedInventoryCategory())
            Me.SerializedInventoryCategoryListField = value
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
