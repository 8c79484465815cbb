Imports TALMEBEX.Services.SystemAdministration.BusinessObjects
Namespace Global.TALMEBEX.SystemAdminOPProxyService
    ''' <summary>
    ''' This client-side interface mirrors the service contract without the sessionId parameters.
    ''' Since every contract operation requires one, an implementation must supply the session
    ''' identifier itself on each call. Only the two read-only inventory lists have overloads taking
    ''' suppressRelogin. For every other method, session-timeout handling cannot be chosen per call.
    ''' GetNonSerializedInventoryReadOnly corresponds to the contract's
    ''' GetNonSerializedInventoryItemReadOnly, so its name does not mirror the contract exactly. The
    ''' Save methods return the refreshed entity. Callers should keep the returned instance, because
    ''' over WCF the entity they passed in is not updated.
    ''' </summary>
    Public Interface ISystemAdminOPProxyService

        ''' <summary>
        ''' Get staff dataset entity.
        ''' </summary>
        ''' <returns>A System Admin StaffDatasetEntity instance.</returns>
        Function GetStaffSetup() As StaffSetupDatasetEntity

        ''' <summary>
        ''' Saves a System Admin StaffDatasetEntity instance.
        ''' </summary>
        ''' <param name="entity">The StaffDatasetEntity instance.</param>
        ''' <returns>The refreshed System Admin StaffDatasetEntity instance.</returns>
        Function SaveStaffSetup(ByVal entity As StaffSetupDatasetEntity) As StaffSetupDatasetEntity

        ''' <summary>
        ''' Get serialized inventory item read only list dataset entity.
        ''' </summary>        
        ''' <returns>A System Admin SerializedInvItemListReadOnlyDatasetEntity instance.</returns>
        Function GetSerializedInventoryItemReadOnly() As SerializedInvReadOnlyDatasetEntity

        ''' <summary>
        ''' Get serialized inventory item read only list dataset entity.
        ''' </summary>    
        ''' <param name="suppressRelogin">Boolean param used to check for session timeout</param>    
        ''' <returns>A System Admin SerializedInvItemListReadOnlyDatasetEntity instance.</returns>
        Function GetSerializedInventoryItemReadOnly(ByVal suppressRelogin As Boolean) As SerializedInvReadOnlyDatasetEntity

        ''' <summary>
        ''' Get non serialized inventory read only list dataset entity.
        ''' </summary>    
        ''' <param name="suppressRelogin">Boolean param used to check for session timeout</param>    
        ''' <returns>A SystemAdmin NonSerializedInvItemListReadOnlyDatasetEntity instance.</returns>
        Function GetNonSerializedInventoryReadOnly(ByVal suppressRelogin As Boolean) As NonSerializedInvReadOnlyDatasetEntity

        ''' <summary>
        ''' Get non serialized inventory read only list dataset entity.
        ''' </summary>        
        ''' <returns>A SystemAdmin NonSerializedInvItemListReadOnlyDatasetEntity instance.</returns>
        Function GetNonSerializedInventoryReadOnly() As NonSerializedInvReadOnlyDatasetEntity

        ''' <summary>
        ''' Get non serialized inventory list dataset entity.
        ''' </summary>        
        ''' <returns>A system Admin NonSerializedInventoryListDatasetEntity instance.</returns>
        Function GetNonSerializedInventory() As NonSerializedInventoryDatasetEntity

        ''' <summary>
        ''' Get serialized inventory list dataset entity.
        ''' </summary>        
        ''' <returns>A SystemAdmin SerializedInventoryListDatasetEntity instance.</returns>
        Function GetSerializedInventory() As SerializedInventoryDatasetEntity

        ''' <summary>
        ''' Get time study dataset entity.
        ''' </summary>        
        ''' <returns>A system Admin TimeStudyDatasetEntity instance.</returns>
        Function GetTimeStudy() As TimeStudyDatasetEntity

        ''' <summary>
        ''' Get time study read only dataset entity.
        ''' </summary>        
        ''' <returns>A system Admin TimeStudyReadOnlyDatasetEntity instance.</returns>
        Function GetTimeStudyReadOnly() As TimeStudyReadOnlyDatasetEntity

        ''' <summary>
        ''' Get time study Activity Type read only dataset entity.
        ''' </summary>        
        ''' <returns>A system Admin TimeStudyActivityTypeReadOnlyDatasetEntity instance.</returns>
        Function GetTimeStudyActivityTypeReadOnly() As TimeStudyActivityTypeReadOnlyDatasetEntity

        ''' <summary>
        ''' Saves a system admin NonSerializedInventoryDatasetEntity instance.
        ''' </summary>
        ''' <param name="entity">The NonSerializedInventoryDatasetEntity instance.</param>
        ''' <returns>The refreshed system admin NonSerializedInventoryDatasetEntity instance.</returns>
        Function SaveNonSerializedInventory(ByVal entity As NonSerializedInventoryDatasetEntity) As NonSerializedInventoryDatasetEntity

        ''' <summary>
        ''' Saves a system admin SerializedInventoryDatasetEntity instance.
        ''' </summary>
        ''' <param name="entity">The SerializedInventoryDatasetEntity instance.</param>
        ''' <returns>The refreshed system admin SerializedInventoryDatasetEntity instance.</returns>
        Function SaveSerializedInventory(ByVal entity As SerializedInventoryDatasetEntity) As SerializedInventoryDatasetEntity

        ''' <summary>
        ''' Saves a system admin TimeStudyDatasetEntity instance.
        ''' </summary>
        ''' <param name="entity">The TimeStudyDatasetEntity instance.</param>
        ''' <returns>The refreshed system admin TimeStudyDatasetEntity instance.</returns>
        Function SaveTimeStudy(ByVal entity As TimeStudyDatasetEntity) As TimeStudyDatasetEntity

    End Interface
End Namespace
