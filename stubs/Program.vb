' Stand-in for the back end's System Administration server: hosts SystemAdminOperationsService
' at the address that App.config gives, until the process is stopped.
Module Program

    Sub Main(ByVal args As String())
        Dim activityTypes As TimeStudyActivityType() = {}
        If args.Length > 0 Then
            Using stream = System.IO.File.OpenRead(args(0))
                activityTypes = New System.Runtime.Serialization.DataContractSerializer(GetType(TimeStudyActivityType())).ReadObject(stream)
            End Using
        End If
        Dim address = System.Configuration.ConfigurationManager.AppSettings("address")
        Dim host As New ServiceHost(New SystemAdminOperationsService(activityTypes))
        host.AddServiceEndpoint(GetType(ISystemAdminOperationsService), New BasicHttpBinding(), address)
        host.Open()
        Console.WriteLine("Listening on " & address)
        System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite)
    End Sub

End Module
