Imports System.ServiceModel
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.SystemAdministration.BusinessObjects
Namespace Global.TALMEBEX.SystemAdminOPProxyService
    ''' <summary>
    ''' Calls ISystemAdminOperationsService through the client endpoint that the caller's
    ''' configuration gives for it, supplying the session id on each call. An expired session
    ''' reaches the caller as FaultException(Of TALMEBEXServiceException), so that it can log in
    ''' again, unless a read-only inventory list is asked for with suppressRelogin True.
    ''' </summary>
    Public Class SystemAdminOPProxyService
        Implements ISystemAdminOPProxyService

        ''' <summary>
        ''' Fixed for the object's lifetime; sending a different session id after logging in again
        ''' needs a new instance.
        ''' </summary>
        Private ReadOnly sessionId As Guid
        ''' <summary>
        ''' One channel, created in the constructor, serves every call made on this instance.
        ''' </summary>
        Private ReadOnly service As ISystemAdminOperationsService

        Public Sub New(ByVal sessionId As Guid)
            Me.sessionId = sessionId
            ' The name "*" makes ChannelFactory take the first client endpoint configured for
            ' ISystemAdminOperationsService in the application's configuration, and construction
            ' throws when none is configured.
            Me.service = New ChannelFactory(Of ISystemAdminOperationsService)("*").CreateChannel()
        End Sub

        Public Function GetStaffSetup() As StaffSetupDatasetEntity Implements ISystemAdminOPProxyService.GetStaffSetup
            Return service.GetStaffSetup(sessionId)
        End Function

        Public Function SaveStaffSetup(ByVal entity As StaffSetupDatasetEntity) As StaffSetupDatasetEntity Implements ISystemAdminOPProxyService.SaveStaffSetup
            ' Overwrites whatever session id the caller set and changes the caller's own object;
            ' the entity returned is the one built from the service's reply, not the object passed
            ' in.
            entity.SessionID = sessionId
            Return service.SaveStaffSetup(entity)
        End Function

        Public Function GetSerializedInventoryItemReadOnly() As SerializedInvReadOnlyDatasetEntity Implements ISystemAdminOPProxyService.GetSerializedInventoryItemReadOnly
            ' Passes False, so a TALMEBEXServiceException fault propagates to the caller just as
            ' it does from the Get methods below.
            Return GetSerializedInventoryItemReadOnly(False)
        End Function

        Public Function GetSerializedInventoryItemReadOnly(ByVal suppressRelogin As Boolean) As SerializedInvReadOnlyDatasetEntity Implements ISystemAdminOPProxyService.GetSerializedInventoryItemReadOnly
            ' The When filter is tested before the catch is chosen: with suppressRelogin False the
            ' fault passes through unchanged, and faults of other types or communication errors
            ' are never caught here.
            Try
                Return service.GetSerializedInventoryItemReadOnly(sessionId)
            Catch ex As FaultException(Of TALMEBEXServiceException) When suppressRelogin
                ' Only Disconnected and ServiceMessages are set on the returned entity,
                ' ServiceMessages holding the single fault reason text, and the caller gets it in
                ' place of the service's reply.
                Return New SerializedInvReadOnlyDatasetEntity With {.Disconnected = True, .ServiceMessages = {ex.Reason.ToString()}}
            End Try
        End Function

        Public Function GetNonSerializedInventoryReadOnly() As NonSerializedInvReadOnlyDatasetEntity Implements ISystemAdminOPProxyService.GetNonSerializedInventoryReadOnly
            Return GetNonSerializedInventoryReadOnly(False)
        End Function

        Public Function GetNonSerializedInventoryReadOnly(ByVal suppressRelogin As Boolean) As NonSerializedInvReadOnlyDatasetEntity Implements ISystemAdminOPProxyService.GetNonSerializedInventoryReadOnly
            Try
                ' Calls the service operation named GetNonSerializedInventoryItemReadOnly; the
                ' proxy method's own name lacks Item.
                Return service.GetNonSerializedInventoryItemReadOnly(sessionId)
            Catch ex As FaultException(Of TALMEBEXServiceException) When suppressRelogin
                ' Same shape as above: Disconnected True, a one-string ServiceMessages, and
                ' NonSerializedInventoryTypeReadonlyList and SessionID left at Nothing and
                ' Guid.Empty.
                Return New NonSerializedInvReadOnlyDatasetEntity With {.Disconnected = True, .ServiceMessages = {ex.Reason.ToString()}}
            End Try
        End Function

        Public Function GetNonSerializedInventory() As NonSerializedInventoryDatasetEntity Implements ISystemAdminOPProxyService.GetNonSerializedInventory
            Return service.GetNonSerializedInventory(sessionId)
        End Function

        Public Function GetSerializedInventory() As SerializedInventoryDatasetEntity Implements ISystemAdminOPProxyService.GetSerializedInventory
            Return service.GetSerializedInventory(sessionId)
        End Function

        Public Function GetTimeStudy() As TimeStudyDatasetEntity Implements ISystemAdminOPProxyService.GetTimeStudy
            Return service.GetTimeStudy(sessionId)
        End Function

        Public Function GetTimeStudyReadOnly() As TimeStudyReadOnlyDatasetEntity Implements ISystemAdminOPProxyService.GetTimeStudyReadOnly
            Return service.GetTimeStudyReadOnly(sessionId)
        End Function

        Public Function GetTimeStudyActivityTypeReadOnly() As TimeStudyActivityTypeReadOnlyDatasetEntity Implements ISystemAdminOPProxyService.GetTimeStudyActivityTypeReadOnly
            ' A plain pass-through: unlike the two inventory read-only lists, this one has no
            ' suppressRelogin overload.
            Return service.GetTimeStudyActivityTypeReadOnly(sessionId)
        End Function

        Public Function SaveNonSerializedInventory(ByVal entity As NonSerializedInventoryDatasetEntity) As NonSerializedInventoryDatasetEntity Implements ISystemAdminOPProxyService.SaveNonSerializedInventory
            ' The caller's SessionID is replaced before sending, as in every save here.
            entity.SessionID = sessionId
            Return service.SaveNonSerializedInventory(entity)
        End Function

        Public Function SaveSerializedInventory(ByVal entity As SerializedInventoryDatasetEntity) As SerializedInventoryDatasetEntity Implements ISystemAdminOPProxyService.SaveSerializedInventory
            entity.SessionID = sessionId
            Return service.SaveSerializedInventory(entity)
        End Function

        Public Function SaveTimeStudy(ByVal entity As TimeStudyDatasetEntity) As TimeStudyDatasetEntity Implements ISystemAdminOPProxyService.SaveTimeStudy
            ' As with the other saves, the caller's entity gets the proxy's session id before it
            ' is sent.
            entity.SessionID = sessionId
            Return service.SaveTimeStudy(entity)
        End Function

    End Class
End Namespace
