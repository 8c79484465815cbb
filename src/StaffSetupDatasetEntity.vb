Imports System.Runtime.Serialization
<DataContract(Name:="StaffSetupDatasetEntity", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.SystemAdministration.BusinessObjects"), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 System.Diagnostics.DebuggerStepThrough()> _
Partial Public Class StaffSetupDatasetEntity
    Implements System.Runtime.Serialization.IExtensibleDataObject

    ''' <summary>
    ''' Keeps members of a GetStaffSetup reply that this contract does not declare, so passing the
    ''' same object to SaveStaffSetup sends them back.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    ''' <summary>
    ''' Deleted and current competency types travel as two separate arrays; either may be Nothing,
    ''' which is written as a nil element.
    ''' </summary>
    Private CompetencyTypeDeletedListField As CompetencyType()
    Private CompetencyTypeListField As CompetencyType()
    ''' <summary>
    ''' Not set by SystemAdminOPProxyService for this type; False unless the reply says otherwise.
    ''' </summary>
    Private DisconnectedField As Boolean
    ''' <summary>
    ''' Nothing when the reply has no messages.
    ''' </summary>
    Private ServiceMessagesField As String()
    ''' <summary>
    ''' SaveStaffSetup in the proxy sets this to its own session id before sending, replacing any
    ''' value already here.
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
    ''' Alphabetical by name with no Order set, so the two CompetencyType arrays come before
    ''' Disconnected on the wire; renaming one moves it.
    ''' </summary>
    <DataMember()> _
    Public Property CompetencyTypeDeletedList() As CompetencyType()
        Get
            Return Me.CompetencyTypeDeletedListField
        End Get
        Set(ByVal value As CompetencyType())
            Me.CompetencyTypeDeletedListField = value
        End Set
    End Property
    <DataMember()> _
    Public Property CompetencyTypeList() As CompetencyType()
        Get
            Return Me.CompetencyTypeListField
        End Get
        Set(ByVal value As CompetencyType())
            Me.CompetencyTypeListField = value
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

End Class
