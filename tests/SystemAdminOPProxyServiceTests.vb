''' <summary>
''' Each test hosts the stand-in back end in-process at the address of App.config's client
''' endpoint and goes through SystemAdminOPProxyService, as a caller does.
''' </summary>
Public Class SystemAdminOPProxyServiceTests
    Implements IDisposable

    Private host As ServiceHost

    ''' <summary>
    ''' Brings up a fresh stub back end for one test and returns a proxy bound to a new random
    ''' session id; optional activityTypes are handed to the stub constructor and become what the
    ''' activity-type read-only call returns.
    ''' </summary>
    Private Function Start(Optional ByVal activityTypes As TimeStudyActivityType() = Nothing) As SystemAdminOPProxyService
        ' The "*" configuration name makes the channel factory use the client endpoint configured
        ' for ISystemAdminOperationsService, so the stub listens on the same URI that the proxy
        ' will call.
        Dim address = New ChannelFactory(Of ISystemAdminOperationsService)("*").Endpoint.Address.Uri
        ' One stub instance serves every call made through this host, which is why data saved by
        ' one proxy call can be read back by the next within the same test.
        host = New ServiceHost(New SystemAdminServiceStub.SystemAdminOperationsService(activityTypes))
        host.AddServiceEndpoint(GetType(ISystemAdminOperationsService), New BasicHttpBinding(), address)
        host.Open()
        ' The proxy is created only after Open, so its first call finds the listener already in
        ' place.
        Return New SystemAdminOPProxyService(Guid.NewGuid())
    End Function

    ''' <summary>
    ''' xUnit builds a new instance of this class per test and disposes it afterwards; closing the
    ''' host frees the configured address so the next test can open its own host there.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If host IsNot Nothing Then host.Close()
    End Sub

    <Fact>
    Public Sub StaffSetupIsSavedAndReadBackWithNewIds()
        Dim proxy = Start()
        ' The competency types are sent without IDs, so any IDs seen afterwards must have been
        ' assigned during the save.
        Dim saved = proxy.SaveStaffSetup(New StaffSetupDatasetEntity With {.CompetencyTypeList = {
            New CompetencyType With {.Title = "Nurse"}, New CompetencyType With {.Title = "Clerk"}}})
        Dim read = proxy.GetStaffSetup()
        Assert.Equal({"Nurse", "Clerk"}, read.CompetencyTypeList.Select(Function(c) c.Title))
        ' IDs returned by the save match those read back in the same order, which shows the save
        ' reply reflects what was stored rather than echoing the request.
        Assert.Equal(saved.CompetencyTypeList.Select(Function(c) c.ID), read.CompetencyTypeList.Select(Function(c) c.ID))
        ' Guards against an item keeping the default Guid, which would also pass the equality
        ' check above.
        Assert.DoesNotContain(Guid.Empty, read.CompetencyTypeList.Select(Function(c) c.ID))
    End Sub

    <Fact>
    Public Sub SerializedInventoryIsSavedWithItsTypes()
        Dim proxy = Start()
        proxy.SaveSerializedInventory(New SerializedInventoryDatasetEntity With {.SerializedInventoryCategoryList = {
            New SerializedInventoryCategory With {.Name = "Scales", .SerializedInventoryTypeList = {
                New SerializedInventoryType With {.Description = "Infant"}, New SerializedInventoryType With {.Description = "Adult"}}}}})
        Dim category = proxy.GetSerializedInventory().SerializedInventoryCategoryList.Single()
        Assert.Equal("Scales", category.Name)
        Assert.Equal({"Infant", "Adult"}, category.SerializedInventoryTypeList.Select(Function(t) t.Description))
        ' Each child type must point at the ID the service gave its parent category, so nesting
        ' survives even though the request supplied no IDs.
        Assert.All(category.SerializedInventoryTypeList, Sub(t) Assert.Equal(category.ID, t.SIC_ID))
    End Sub

    <Fact>
    Public Sub NonSerializedInventoryIsSavedWithItsTypes()
        Dim proxy = Start()
        proxy.SaveNonSerializedInventory(New NonSerializedInventoryDatasetEntity With {.NonSerializedInventoryCategoryList = {
            New NonSerializedInventoryCategory With {.Name = "Forms", .NonSerializedInventoryTypeList = {
                New NonSerializedInventoryType With {.Description = "Vouchers"}, New NonSerializedInventoryType With {.Description = "Cards"}}}}})
        Dim category = proxy.GetNonSerializedInventory().NonSerializedInventoryCategoryList.Single()
        Assert.Equal("Forms", category.Name)
        Assert.Equal({"Vouchers", "Cards"}, category.NonSerializedInventoryTypeList.Select(Function(t) t.Description))
        Assert.All(category.NonSerializedInventoryTypeList, Sub(t) Assert.Equal(category.ID, t.NSIC_ID))
    End Sub

    <Fact>
    Public Sub TimeStudyIsSavedWithItsActivities()
        Dim proxy = Start()
        Dim startDt As New DateTimeOffset(2026, 1, 5, 8, 0, 0, TimeSpan.FromHours(2))
        proxy.SaveTimeStudy(New TimeStudyDatasetEntity With {.TimeStudyList = {New TimeStudy With {
            .StartDt = startDt, .FTEDefinitionNr = 0.1D, .TimeStudyActivitiesList = {
                New TimeStudyActivities With {.ActivityCount = 3}, New TimeStudyActivities With {.ActivityCount = 4}}}}})
        Dim study = proxy.GetTimeStudy().TimeStudyList.Single()
        ' DateTimeOffset equality compares the UTC instant only, so the offset is asserted
        ' separately; losing the +2 hours would otherwise go unnoticed.
        Assert.Equal(TimeSpan.FromHours(2), study.StartDt.Offset)
        Assert.Equal(startDt, study.StartDt)
        Assert.Equal(0.1D, study.FTEDefinitionNr)
        ' ActivityCount is read through Value, so both activities must come back with a count set.
        Assert.Equal({3, 4}, study.TimeStudyActivitiesList.Select(Function(a) a.ActivityCount.Value))
        Assert.All(study.TimeStudyActivitiesList, Sub(a) Assert.Equal(study.ID, a.TS_ID))
    End Sub

    <Fact>
    Public Sub SerializedInventoryReadOnlyListsTheSavedCategories()
        Dim proxy = Start()
        proxy.SaveSerializedInventory(New SerializedInventoryDatasetEntity With {.SerializedInventoryCategoryList = {
            New SerializedInventoryCategory With {.Name = "Scales", .DisplaySeqNr = 1}, New SerializedInventoryCategory With {.Name = "Printers", .DisplaySeqNr = 2}}})
        Dim list = proxy.GetSerializedInventoryItemReadOnly().SerializedInventoryCategoryReadOnlyList
        Assert.Equal({"Scales", "Printers"}, list.Select(Function(c) c.Name))
        ' The read-only DisplaySeqNr values are Byte, so the expected array is typed Byte for the
        ' element comparison to match.
        Assert.Equal(New Byte() {1, 2}, list.Select(Function(c) c.DisplaySeqNr))
    End Sub

    <Fact>
    Public Sub NonSerializedInventoryReadOnlyListsTheSavedTypes()
        Dim proxy = Start()
        proxy.SaveNonSerializedInventory(New NonSerializedInventoryDatasetEntity With {.NonSerializedInventoryCategoryList = {
            New NonSerializedInventoryCategory With {.Name = "Forms", .NonSerializedInventoryTypeList = {
                New NonSerializedInventoryType With {.Description = "Vouchers"}, New NonSerializedInventoryType With {.Description = "Cards"}}}}})
        Assert.Equal({"Vouchers", "Cards"}, proxy.GetNonSerializedInventoryReadOnly().NonSerializedInventoryTypeReadonlyList.Select(Function(t) t.Description))
        ' Passing True makes no difference while the session is valid; both calls list the same
        ' saved types.
        Assert.Equal({"Vouchers", "Cards"}, proxy.GetNonSerializedInventoryReadOnly(True).NonSerializedInventoryTypeReadonlyList.Select(Function(t) t.Description))
    End Sub

    <Fact>
    Public Sub TimeStudyReadOnlyListsTheSavedStudies()
        Dim proxy = Start()
        proxy.SaveTimeStudy(New TimeStudyDatasetEntity With {.TimeStudyList = {
            New TimeStudy With {.Status = "Open"}, New TimeStudy With {.Status = "Closed"}}})
        Dim list = proxy.GetTimeStudyReadOnly().TimeStudyReadOnlyList
        Assert.Equal({"Open", "Closed"}, list.Select(Function(s) s.Status))
        ' The read-only list carries the same IDs as the full time study list, in the same order.
        Assert.Equal(proxy.GetTimeStudy().TimeStudyList.Select(Function(s) s.ID), list.Select(Function(s) s.ID))
    End Sub

    <Fact>
    Public Sub TimeStudyActivityTypeReadOnlyListsTheServicesActivityTypes()
        ' These activity types are seeded through the stub constructor, because the test saves
        ' none.
        Dim proxy = Start({New TimeStudyActivityType With {.ShortDescription = "Admin"}, New TimeStudyActivityType With {.ShortDescription = "Education"}})
        Assert.Equal({"Admin", "Education"}, proxy.GetTimeStudyActivityTypeReadOnly().TimeStudyActivityTypeList.Select(Function(t) t.ShortDescription))
    End Sub

    <Fact>
    Public Sub ExpiredSessionReachesTheCallerAsServiceFault()
        ' Start is called only to host the stub; its proxy is discarded and replaced with one
        ' carrying a different session id.
        Start()
        Dim proxy As New SystemAdminOPProxyService(Guid.Empty)
        ' Without the True argument, the service's fault reaches the caller as a typed
        ' FaultException on each of these calls.
        Assert.Throws(Of FaultException(Of TALMEBEXServiceException))(Function() proxy.GetStaffSetup())
        Assert.Throws(Of FaultException(Of TALMEBEXServiceException))(Function() proxy.GetSerializedInventoryItemReadOnly())
        Assert.Throws(Of FaultException(Of TALMEBEXServiceException))(Function() proxy.GetNonSerializedInventoryReadOnly())
    End Sub

    <Fact>
    Public Sub SuppressReloginReturnsADisconnectedReadOnlyList()
        Start()
        Dim proxy As New SystemAdminOPProxyService(Guid.Empty)
        ' With True, the same session failure is reported in the returned object instead of being
        ' thrown, so no Assert.Throws is needed here.
        Dim serialized = proxy.GetSerializedInventoryItemReadOnly(True)
        Dim nonSerialized = proxy.GetNonSerializedInventoryReadOnly(True)
        Assert.True(serialized.Disconnected)
        ' The service's message is passed through unchanged as the only entry in ServiceMessages.
        Assert.Equal({"The session has expired."}, serialized.ServiceMessages)
        Assert.True(nonSerialized.Disconnected)
        Assert.Equal({"The session has expired."}, nonSerialized.ServiceMessages)
    End Sub

End Class
