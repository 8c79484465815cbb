' Declares the WCF contract through which a client reads and saves system-administration datasets
' for time studies, activity types, serialized and non-serialized inventory, and staff setup. Each
' Get operation takes a session Guid and returns one dataset entity. Each Save operation takes a
' full dataset entity and returns one of the same type, with no session argument. Every operation
' declares the same typed fault, so a caller can catch FaultException(Of TALMEBEXServiceException)
' for any operation.
Imports System.ServiceModel

''' <summary>
''' ConfigurationName is the name a client endpoint's contract setting must use to bind to this
''' interface. Renaming the interface alone leaves existing configuration working, but changing this
''' string requires editing the configuration to match.
''' </summary>
<ServiceContract(ConfigurationName:="ISystemAdminOperationsService")> _
<System.CodeDom.Compiler.GeneratedCode("System.ServiceModel", "4.0.0.0")> _
Public Interface ISystemAdminOperationsService

    ''' <summary>
    ''' WCF dispatches each message by its Action, so every Action and ReplyAction must match the
    ''' service exactly, character for character. The fault's Name and Namespace must match the
    ''' service's fault data contract. If they don't, the client cannot surface the fault as
    ''' FaultException(Of TALMEBEXServiceException) and gets a plain FaultException. The namespace
    ''' follows the data contract default: the base URI followed by the CLR namespace, here
    ''' TALMEBEX.Services.Base.BusinessObjects.
    ''' </summary>
    <FaultContract(GetType(TALMEBEX.Services.Base.BusinessObjects.TALMEBEXServiceException), Action:="http://tempuri.org/ISystemAdminOperationsService/GetTimeStudyActivityTypeReadOnlyTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    <OperationContract(Action:="http://tempuri.org/ISystemAdminOperationsService/GetTimeStudyActivityTypeReadOnly", ReplyAction:="http://tempuri.org/ISystemAdminOperationsService/GetTimeStudyActivityTypeReadOnlyResponse")> _
    Function GetTimeStudyActivityTypeReadOnly(ByVal sessionId As System.Guid) As TimeStudyActivityTypeReadOnlyDatasetEntity

    ''' <summary>
    ''' Attribute order has no effect: here OperationContract precedes FaultContract, while its
    ''' neighbours list them the other way round. This read-only time study operation is separate
    ''' from GetTimeStudy and returns a different entity type.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/ISystemAdminOperationsService/GetTimeStudyReadOnly", ReplyAction:="http://tempuri.org/ISystemAdminOperationsService/GetTimeStudyReadOnlyResponse")> _
    <FaultContract(GetType(TALMEBEX.Services.Base.BusinessObjects.TALMEBEXServiceException), Action:="http://tempuri.org/ISystemAdminOperationsService/GetTimeStudyReadOnlyTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetTimeStudyReadOnly(ByVal sessionId As System.Guid) As TimeStudyReadOnlyDatasetEntity

    ''' <summary>
    ''' Each fault Action is the operation's Action with TALMEBEXServiceExceptionFault appended,
    ''' which keeps the fault Actions distinct per operation. A new operation follows the same
    ''' pattern rather than copying another operation's fault Action.
    ''' </summary>
    <FaultContract(GetType(TALMEBEX.Services.Base.BusinessObjects.TALMEBEXServiceException), Action:="http://tempuri.org/ISystemAdminOperationsService/GetSerializedInventoryItemReadOnlyTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    <OperationContract(Action:="http://tempuri.org/ISystemAdminOperationsService/GetSerializedInventoryItemReadOnly", ReplyAction:="http://tempuri.org/ISystemAdminOperationsService/GetSerializedInventoryItemReadOnlyResponse")> _
    Function GetSerializedInventoryItemReadOnly(ByVal sessionId As System.Guid) As SerializedInvReadOnlyDatasetEntity

    ''' <summary>
    ''' The Action is given explicitly, so renaming this method would not change it. The request
    ''' body element still takes its name from the method, though, so a rename also needs
    ''' OperationContract Name set to the old name to stay compatible with the service.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/ISystemAdminOperationsService/GetNonSerializedInventoryItemReadOnly", ReplyAction:="http://tempuri.org/ISystemAdminOperationsService/GetNonSerializedInventoryItemReadOnlyResponse")> _
    <FaultContract(GetType(TALMEBEX.Services.Base.BusinessObjects.TALMEBEXServiceException), Action:="http://tempuri.org/ISystemAdminOperationsService/GetNonSerializedInventoryItemReadOnlyTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetNonSerializedInventoryItemReadOnly(ByVal sessionId As System.Guid) As NonSerializedInvReadOnlyDatasetEntity

    ''' <summary>
    ''' Unlike the read-only variant, this returns NonSerializedInventoryDatasetEntity, the same
    ''' type SaveNonSerializedInventory accepts, so a caller can load, edit and send back one
    ''' instance.
    ''' </summary>
    <FaultContract(GetType(TALMEBEX.Services.Base.BusinessObjects.TALMEBEXServiceException), Action:="http://tempuri.org/ISystemAdminOperationsService/GetNonSerializedInventoryTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    <OperationContract(Action:="http://tempuri.org/ISystemAdminOperationsService/GetNonSerializedInventory", ReplyAction:="http://tempuri.org/ISystemAdminOperationsService/GetNonSerializedInventoryResponse")> _
    Function GetNonSerializedInventory(ByVal sessionId As System.Guid) As NonSerializedInventoryDatasetEntity

    ''' <summary>
    ''' The same pairing holds for serialized inventory: the entity returned here is the type
    ''' SaveSerializedInventory takes.
    ''' </summary>
    <FaultContract(GetType(TALMEBEX.Services.Base.BusinessObjects.TALMEBEXServiceException), Action:="http://tempuri.org/ISystemAdminOperationsService/GetSerializedInventoryTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    <OperationContract(Action:="http://tempuri.org/ISystemAdminOperationsService/GetSerializedInventory", ReplyAction:="http://tempuri.org/ISystemAdminOperationsService/GetSerializedInventoryResponse")> _
    Function GetSerializedInventory(ByVal sessionId As System.Guid) As SerializedInventoryDatasetEntity

    ''' <summary>
    ''' The session Guid is the only input and the contract carries no filter, so any selection of
    ''' staff setup rows happens on the service side.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/ISystemAdminOperationsService/GetStaffSetup", ReplyAction:="http://tempuri.org/ISystemAdminOperationsService/GetStaffSetupResponse")> _
    <FaultContract(GetType(TALMEBEX.Services.Base.BusinessObjects.TALMEBEXServiceException), Action:="http://tempuri.org/ISystemAdminOperationsService/GetStaffSetupTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetStaffSetup(ByVal sessionId As System.Guid) As StaffSetupDatasetEntity

    ''' <summary>
    ''' Loads the editable time study entity that SaveTimeStudy accepts.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/ISystemAdminOperationsService/GetTimeStudy", ReplyAction:="http://tempuri.org/ISystemAdminOperationsService/GetTimeStudyResponse")> _
    <FaultContract(GetType(TALMEBEX.Services.Base.BusinessObjects.TALMEBEXServiceException), Action:="http://tempuri.org/ISystemAdminOperationsService/GetTimeStudyTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetTimeStudy(ByVal sessionId As System.Guid) As TimeStudyDatasetEntity

    ''' <summary>
    ''' Unlike every Get here, the Save operations take no session Guid of their own. The argument
    ''' is serialized onto the wire, so the caller's instance is not updated in place, and any
    ''' changes made by the service arrive only in the returned entity.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/ISystemAdminOperationsService/SaveNonSerializedInventory", ReplyAction:="http://tempuri.org/ISystemAdminOperationsService/SaveNonSerializedInventoryResponse")> _
    <FaultContract(GetType(TALMEBEX.Services.Base.BusinessObjects.TALMEBEXServiceException), Action:="http://tempuri.org/ISystemAdminOperationsService/SaveNonSerializedInventoryTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function SaveNonSerializedInventory(ByVal entity As NonSerializedInventoryDatasetEntity) As NonSerializedInventoryDatasetEntity

    ''' <summary>
    ''' This returns a separate SerializedInventoryDatasetEntity, so callers continue with the
    ''' return value, not the instance they passed in.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/ISystemAdminOperationsService/SaveSerializedInventory", ReplyAction:="http://tempuri.org/ISystemAdminOperationsService/SaveSerializedInventoryResponse")> _
    <FaultContract(GetType(TALMEBEX.Services.Base.BusinessObjects.TALMEBEXServiceException), Action:="http://tempuri.org/ISystemAdminOperationsService/SaveSerializedInventoryTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function SaveSerializedInventory(ByVal entity As SerializedInventoryDatasetEntity) As SerializedInventoryDatasetEntity

    ''' <summary>
    ''' If the save fails, the fault is thrown as FaultException(Of TALMEBEXServiceException) and no
    ''' entity is returned, so the caller's copy still holds its unsaved edits.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/ISystemAdminOperationsService/SaveStaffSetup", ReplyAction:="http://tempuri.org/ISystemAdminOperationsService/SaveStaffSetupResponse")> _
    <FaultContract(GetType(TALMEBEX.Services.Base.BusinessObjects.TALMEBEXServiceException), Action:="http://tempuri.org/ISystemAdminOperationsService/SaveStaffSetupTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function SaveStaffSetup(ByVal entity As StaffSetupDatasetEntity) As StaffSetupDatasetEntity

    ''' <summary>
    ''' Like every other operation here, its ReplyAction is the request Action with Response
    ''' appended. Changing either string here without the same change in the service breaks the
    ''' match between request and reply.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/ISystemAdminOperationsService/SaveTimeStudy", ReplyAction:="http://tempuri.org/ISystemAdminOperationsService/SaveTimeStudyResponse")> _
    <FaultContract(GetType(TALMEBEX.Services.Base.BusinessObjects.TALMEBEXServiceException), Action:="http://tempuri.org/ISystemAdminOperationsService/SaveTimeStudyTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function SaveTimeStudy(ByVal entity As TimeStudyDatasetEntity) As TimeStudyDatasetEntity

End Interface
