Namespace LightSwitchApplication

    ' Server-side data service for ApplicationData; the server DataServiceFactory creates it with New ApplicationDataService.
    Public Class ApplicationDataService
        Inherits ApplicationData

    End Class

End Namespace
