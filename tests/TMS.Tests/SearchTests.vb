''' <summary>
''' Checks the named queries on ApplicationData against rows built by MasterDataTests.Places and
''' saved beforehand. Each test saves first and then queries from a new workspace, so only stored
''' data is searched. Unique prefixes keep rows left by other tests out of the results.
''' </summary>
Public Class SearchTests

    ''' <summary>
    ''' Sorts the ids and returns an array, so Assert.Equal compares sets of ids whatever order a
    ''' query returns.
    ''' </summary>
    Private Shared Function Ids(Of T)(results As IEnumerable(Of T), id As Func(Of T, Integer)) As Integer()
        Return results.Select(id).OrderBy(Function(i) i).ToArray()
    End Function

    <Fact>
    Public Sub MasterDataSearchesTakeTheMatchingRowOnly()
        Dim data = NewWorkspace().ApplicationData
        Dim name = Unique("s")
        Dim one As New MasterDataTests.Places(data, name & "a")
        ' Two graphs share one prefix and differ by a and b, so each query must pick the right one
        ' of two near-matching rows.
        Dim two As New MasterDataTests.Places(data, name & "b")
        data.SaveChanges()
        data = NewWorkspace().ApplicationData

        Assert.Equal({one.City.Id}, Ids(data.CitybyState(one.State.Id), Function(c) c.Id))
        Assert.Equal({one.State.Id}, Ids(data.StateByCity(one.State.Id), Function(s) s.Id))
        ' A Nothing argument drops that criterion, while any given argument must match. Source
        ' a-src with city b-city therefore finds nothing.
        Assert.Equal({one.Source.Id}, Ids(data.SearchSource(name & "a-src", name & "a-city", name & "a-state"), Function(s) s.Id))
        Assert.Empty(data.SearchSource(name & "a-src", name & "b-city", Nothing))
        Assert.Equal({two.Destination.Id}, Ids(data.SearchDestination(Nothing, name & "b-city", name & "b-state"), Function(d) d.Id))
        Assert.Equal({one.Carrier.Id}, Ids(data.SearchCarrier(Nothing, name & "a-first"), Function(c) c.Id))
        ' Registrations are stored upper-cased. AllCarrier with Nothing is expected to give no
        ' rows rather than every carrier.
        Assert.Equal({two.Carrier.Id}, Ids(data.AllCarrier((name & "b-reg").ToUpper()), Function(c) c.Id))
        Assert.Empty(data.AllCarrier(Nothing))
        Assert.Equal({two.Carrier.Id}, Ids(data.CarriersByOwner(two.Owner.Id), Function(c) c.Id))
        Assert.Equal({one.Owner.Id}, Ids(data.SearchTruckOwner(name & "a-first", name & "a-last"), Function(t) t.Id))
        Assert.Empty(data.SearchTruckOwner(name & "a-first", name & "b-last"))
        Assert.Equal({two.Owner.Id}, Ids(data.OwnerByCarrier(two.Owner.Id), Function(t) t.Id))
    End Sub

    <Fact>
    Public Sub SearchesCompareTextWithoutRegardToCase()
        Dim data = NewWorkspace().ApplicationData
        Dim places As New MasterDataTests.Places(data, Unique("Case"))
        data.SaveChanges()
        data = NewWorkspace().ApplicationData

        ' Mixed case on the argument side still matches, both for owner names and for the stored
        ' upper-case registration.
        Assert.Equal({places.Owner.Id}, Ids(data.SearchTruckOwner(places.Owner.FirstName.ToUpper(), places.Owner.LastName.ToLower()), Function(t) t.Id))
        Assert.Equal({places.Carrier.Id}, Ids(data.AllCarrier(places.Carrier.RegistrationNumber.ToLower()), Function(c) c.Id))
    End Sub

    <Fact>
    Public Sub SearchOrderFiltersByEachDateThatIsGiven()
        Dim data = NewWorkspace().ApplicationData
        Dim places As New MasterDataTests.Places(data, Unique("o"))
        Dim march = data.OrderHeaders.AddNew()
        ' Only march has a carrier and owner set. April has just the source, and the third order
        ' has no links, so a company filter can never match it.
        march.OrderDate = #3/5/2001# : march.Source = places.Source : march.Carrier = places.Carrier : march.TruckOwner = places.Owner
        Dim april = data.OrderHeaders.AddNew()
        april.OrderDate = #4/10/2001# : april.Source = places.Source
        data.OrderHeaders.AddNew()
        data.SaveChanges()
        data = NewWorkspace().ApplicationData
        Dim company = places.Source.SourceCompany

        ' A Nothing bound is left open. From March 1 to March 31 finds march, a From of April 1
        ' alone finds april, and a To of March 31 alone finds march.
        Assert.Equal({march.Id}, Ids(data.SearchOrder(#3/1/2001#, #3/31/2001#, company, Nothing, Nothing, Nothing, Nothing), Function(o) o.Id))
        Assert.Equal({april.Id}, Ids(data.SearchOrder(#4/1/2001#, Nothing, company, Nothing, Nothing, Nothing, Nothing), Function(o) o.Id))
        Assert.Equal({march.Id}, Ids(data.SearchOrder(Nothing, #3/31/2001#, company, Nothing, Nothing, Nothing, Nothing), Function(o) o.Id))
        Assert.Equal({march.Id}, Ids(data.SearchOrder(Nothing, Nothing, Nothing, Nothing, places.Carrier.RegistrationNumber.ToUpper(), places.Owner.FirstName, places.Owner.LastName), Function(o) o.Id))
        ' None of the orders has a destination, so filtering by destination company returns no
        ' rows.
        Assert.Empty(data.SearchOrder(Nothing, Nothing, Nothing, places.Destination.DestinationCompany, Nothing, Nothing, Nothing))
    End Sub

End Class
