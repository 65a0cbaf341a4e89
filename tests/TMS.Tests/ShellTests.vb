Imports System.IO

''' <summary>
''' Drives the text shell over a freshly started host and asserts on the transcript it writes. Run
''' feeds command lines in order to one shell, so entity state set by new or open carries over to
''' later set, save and query lines. Errors are expected as output lines, not exceptions.
''' </summary>
Public Class ShellTests

    ''' <summary>
    ''' Each call starts the tiers and builds a new shell writing into a StringWriter, so a test
    ''' sees only the output of its own lines.
    ''' </summary>
    Private Shared Function Run(ParamArray lines As String()) As String
        Dim output As New StringWriter()
        Dim shell As New TMS.Host.Shell(TMS.Host.Tiers.Start(), output)
        For Each line In lines
            shell.Execute(line)
        Next
        Return output.ToString()
    End Function

    <Fact>
    Public Sub StartComposesBothTiersAndListsTheModel()
        Dim text = Run("help", "sets", "permissions")
        Assert.Contains("entity sets: Sources, Destinations, CityLists, StateLists", text)
        Assert.Contains("query SearchOrder(OrderDateFrom, OrderDateTo, SourceCompany, DestinationCompany, RegistrationNumber, FirstName, LastName) -> OrderHeaders", text)
        Assert.Contains("InvoiceDetails: read insert update delete", text)
        Assert.Contains(Permissions.SecurityAdministration, text)
    End Sub

    <Fact>
    Public Sub NewOrderIsSavedAndFoundBySearchOrder()
        ' Arguments are split on spaces, and the word null passes Nothing. TotalCharge 1000 with
        ' the default rates gives NetAmount 840, both when echoed after set and in the query row.
        Dim text = Run("new OrderHeaders", "set TotalCharge 1000", "save", "query SearchOrder null null null null null null null")
        Assert.Contains("NetAmount = 840", text)
        Assert.Contains("saved", text)
        Assert.Matches("OrderHeader Id=\d+, .*TotalCharge=1000, .*NetAmount=840", text)
    End Sub

    <Fact>
    Public Sub FailingCommandsReportAndTheShellReadsOn()
        Dim company = Unique("Zuari")
        ' Every bad command prints an error line and the shell moves on. The source created
        ' afterwards is then saved and found in the same session.
        Dim text = Run("open StateLists 999999", "set State x", "query SearchOrder 1", "frobnicate", "help",
                       "new Sources", "set SourceCompany " & company, "save", "query SearchSource " & company & " null null")
        Assert.Contains("error: no StateList 999999", text)
        Assert.Contains("error: no current entity; use new or open", text)
        Assert.Contains("error: SearchOrder takes 7 arguments", text)
        Assert.Contains("error: unknown command frobnicate", text)
        Assert.Contains("commands: help", text)
        ' SourceDetail ends in a space because the source has no city, and an unset link prints as
        ' null. A query prints each row and then the count found.
        Assert.Matches("SourceDetail = " & company & " \r?\n  CityList = null", text)
        Assert.Matches("SourceCompany=" & company & ", .*SourceDetail=" & company & " , CityList=null, StateList=null\r?\n1 found", text)
    End Sub

End Class
