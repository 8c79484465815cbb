' Stand-in for the back end's System Administration server: keeps what callers save in memory and
' answers every Get from it. Sign-in is not rebuilt: any non-empty session id counts as live.
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)> _
Public Class SystemAdminOperationsService
    Implements ISystemAdminOperationsService

    Private ReadOnly staff As New List(Of CompetencyType)
    Private ReadOnly serializedCategories As New List(Of SerializedInventoryCategory)
    Private ReadOnly nonSerializedCategories As New List(Of NonSerializedInventoryCategory)
    Private ReadOnly timeStudies As New List(Of TimeStudy)
    Private ReadOnly activityTypes As TimeStudyActivityType()

    Public Sub New(ByVal activityTypes As TimeStudyActivityType())
        Me.activityTypes = activityTypes
    End Sub

    Private Shared Sub CheckSession(ByVal sessionId As Guid)
        If sessionId = Guid.Empty Then
            Throw New FaultException(Of TALMEBEXServiceException)(New TALMEBEXServiceException(), "The session has expired.")
        End If
    End Sub

    ''' <summary>
    ''' Removes the deleted items by ID, then stores the others: an item with an empty ID gets a new
    ''' ID and InsertDt, one already stored is replaced and gets ModifyDt where it has one.
    ''' </summary>
    Private Shared Sub Store(ByVal stored As IList, ByVal items As Object(), ByVal deleted As Object())
        For Each item In If(deleted, {})
            Dim found = Find(stored, item.ID)
            If found IsNot Nothing Then stored.Remove(found)
        Next
        For Each item In If(items, {})
            Dim found = Find(stored, item.ID)
            If item.ID = Guid.Empty Then
                item.ID = Guid.NewGuid()
                item.InsertDt = Date.Now
                stored.Add(item)
            ElseIf found IsNot Nothing Then
                If item.GetType().GetProperty("ModifyDt") IsNot Nothing Then item.ModifyDt = Date.Now
                stored(stored.IndexOf(found)) = item
            Else
                stored.Add(item)
            End If
        Next
    End Sub

    Private Shared Function Find(ByVal stored As IList, ByVal id As Guid) As Object
        For Each item In stored
            If item.ID = id Then Return item
        Next
        Return Nothing
    End Function

    Private Shared Sub NewIdIfEmpty(ByVal child As Object)
        If child.ID = Guid.Empty Then child.ID = Guid.NewGuid()
    End Sub

    Public Function GetStaffSetup(ByVal sessionId As Guid) As StaffSetupDatasetEntity Implements ISystemAdminOperationsService.GetStaffSetup
        CheckSession(sessionId)
        Return New StaffSetupDatasetEntity With {.SessionID = sessionId, .CompetencyTypeList = staff.ToArray()}
    End Function

    Public Function SaveStaffSetup(ByVal entity As StaffSetupDatasetEntity) As StaffSetupDatasetEntity Implements ISystemAdminOperationsService.SaveStaffSetup
        CheckSession(entity.SessionID)
        Store(staff, entity.CompetencyTypeList, entity.CompetencyTypeDeletedList)
        Return GetStaffSetup(entity.SessionID)
    End Function

    Public Function GetSerializedInventory(ByVal sessionId As Guid) As SerializedInventoryDatasetEntity Implements ISystemAdminOperationsService.GetSerializedInventory
        CheckSession(sessionId)
        Return New SerializedInventoryDatasetEntity With {.SessionID = sessionId, .SerializedInventoryCategoryList = serializedCategories.ToArray()}
    End Function

    Public Function SaveSerializedInventory(ByVal entity As SerializedInventoryDatasetEntity) As SerializedInventoryDatasetEntity Implements ISystemAdminOperationsService.SaveSerializedInventory
        CheckSession(entity.SessionID)
        Store(serializedCategories, entity.SerializedInventoryCategoryList, entity.SerializedInventoryCategoryDeletedList)
        For Each category In If(entity.SerializedInventoryCategoryList, {})
            For Each type In If(category.SerializedInventoryTypeList, {})
                type.SIC_ID = category.ID
                NewIdIfEmpty(type)
            Next
            category.SerializedInventoryTypeDeletedList = Nothing
        Next
        Return GetSerializedInventory(entity.SessionID)
    End Function

    Public Function GetNonSerializedInventory(ByVal sessionId As Guid) As NonSerializedInventoryDatasetEntity Implements ISystemAdminOperationsService.GetNonSerializedInventory
        CheckSession(sessionId)
        Return New NonSerializedInventoryDatasetEntity With {.SessionID = sessionId, .NonSerializedInventoryCategoryList = nonSerializedCategories.ToArray()}
    End Function

    Public Function SaveNonSerializedInventory(ByVal entity As NonSerializedInventoryDatasetEntity) As NonSerializedInventoryDatasetEntity Implements ISystemAdminOperationsService.SaveNonSerializedInventory
        CheckSession(entity.SessionID)
        Store(nonSerializedCategories, entity.NonSerializedInventoryCategoryList, entity.NonSerializedInventoryCategoryDeletedList)
        For Each category In If(entity.NonSerializedInventoryCategoryList, {})
            For Each type In If(category.NonSerializedInventoryTypeList, {})
                type.NSIC_ID = category.ID
                NewIdIfEmpty(type)
            Next
            category.NonSerializedInventoryTypeDeletedList = Nothing
        Next
        Return GetNonSerializedInventory(entity.SessionID)
    End Function

    Public Function GetTimeStudy(ByVal sessionId As Guid) As TimeStudyDatasetEntity Implements ISystemAdminOperationsService.GetTimeStudy
        CheckSession(sessionId)
        Return New TimeStudyDatasetEntity With {.SessionID = sessionId, .TimeStudyList = timeStudies.ToArray()}
    End Function

    Public Function SaveTimeStudy(ByVal entity As TimeStudyDatasetEntity) As TimeStudyDatasetEntity Implements ISystemAdminOperationsService.SaveTimeStudy
        CheckSession(entity.SessionID)
        Store(timeStudies, entity.TimeStudyList, entity.TimeStudyDeletedList)
        For Each study In If(entity.TimeStudyList, {})
            For Each activity In If(study.TimeStudyActivitiesList, {})
                activity.TS_ID = study.ID
            Next
            study.TimeStudyActivitiesDeletedList = Nothing
        Next
        Return GetTimeStudy(entity.SessionID)
    End Function

    Public Function GetSerializedInventoryItemReadOnly(ByVal sessionId As Guid) As SerializedInvReadOnlyDatasetEntity Implements ISystemAdminOperationsService.GetSerializedInventoryItemReadOnly
        CheckSession(sessionId)
        Return New SerializedInvReadOnlyDatasetEntity With {.SessionID = sessionId, .SerializedInventoryCategoryReadOnlyList = serializedCategories.Select(Function(c) New SerializedInventoryCategoryReadOnly With {.BFEquipmentIn = c.BFEquipmentIn, .DisplaySeqNr = c.DisplaySeqNr, .ID = c.ID, .Name = c.Name, .Status = c.Status}).ToArray()}
    End Function

    Public Function GetNonSerializedInventoryItemReadOnly(ByVal sessionId As Guid) As NonSerializedInvReadOnlyDatasetEntity Implements ISystemAdminOperationsService.GetNonSerializedInventoryItemReadOnly
        CheckSession(sessionId)
        Return New NonSerializedInvReadOnlyDatasetEntity With {.SessionID = sessionId, .NonSerializedInventoryTypeReadonlyList = nonSerializedCategories.SelectMany(Function(c) If(c.NonSerializedInventoryTypeList, {})).Select(Function(t) New NonSerializedInventoryTypeReadonly With {.Description = t.Description, .DisplaySeqNr = t.DisplaySeqNr, .ID = t.ID, .NSIC_ID = t.NSIC_ID, .StateIn = t.StateIn, .Status = t.Status}).ToArray()}
    End Function

    Public Function GetTimeStudyReadOnly(ByVal sessionId As Guid) As TimeStudyReadOnlyDatasetEntity Implements ISystemAdminOperationsService.GetTimeStudyReadOnly
        CheckSession(sessionId)
        Return New TimeStudyReadOnlyDatasetEntity With {.SessionID = sessionId, .TimeStudyReadOnlyList = timeStudies.Select(Function(s) New TimeStudyReadOnly With {.EndDt = s.EndDt, .FTEDefinitionNr = s.FTEDefinitionNr, .ID = s.ID, .LA_ID = s.LA_ID, .StartDt = s.StartDt, .Status = s.Status, .SubmissionDeadlineDt = s.SubmissionDeadlineDt}).ToArray()}
    End Function

    Public Function GetTimeStudyActivityTypeReadOnly(ByVal sessionId As Guid) As TimeStudyActivityTypeReadOnlyDatasetEntity Implements ISystemAdminOperationsService.GetTimeStudyActivityTypeReadOnly
        CheckSession(sessionId)
        Return New TimeStudyActivityTypeReadOnlyDatasetEntity With {.SessionID = sessionId, .TimeStudyActivityTypeList = activityTypes}
    End Function

End Class
