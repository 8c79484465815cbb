' Saves one time study through SystemAdminOPProxyService and prints the time study read-only list.
Module Program

    Sub Main()
        ' The session id is a new random Guid, not one from a login; the proxy attaches it to both
        ' calls below.
        Dim proxy As New SystemAdminOPProxyService(Guid.NewGuid())
        proxy.SaveTimeStudy(New TimeStudyDatasetEntity With {.TimeStudyList = {New TimeStudy With {
            .Status = "Open", .FTEDefinitionNr = 40D,
            .StartDt = New DateTimeOffset(2026, 1, 5, 0, 0, 0, TimeSpan.FromHours(2)),
            .EndDt = New DateTimeOffset(2026, 1, 9, 0, 0, 0, TimeSpan.FromHours(2))}}})
        For Each study In proxy.GetTimeStudyReadOnly().TimeStudyReadOnlyList
            ' The zzz specifier prints the offset each DateTimeOffset carries, for example +02:00.
            Console.WriteLine("{0} {1} {2:yyyy-MM-dd zzz} to {3:yyyy-MM-dd zzz} FTE {4}", study.ID, study.Status, study.StartDt, study.EndDt, study.FTEDefinitionNr)
        Next
    End Sub

End Module
