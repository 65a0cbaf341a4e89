''' <summary>
''' Checks how master data entities are linked, saved, edited, deleted and looked up, and how their
''' computed display names behave. Places builds a small linked graph, from state and city to
''' source, destination, truck owner and carrier, that SearchTests also reuses. Each test opens its
''' own workspace with NewWorkspace. Most tests then read back through another workspace, so the
''' assertions check stored rows rather than objects still held in memory.
''' </summary>
Public Class MasterDataTests

    ''' <summary>A state, a city of it, and a source, destination, truck owner and carrier in that city.</summary>
    Friend Class Places
        Public State As StateList
        Public City As CityList
        Public Source As Source
        Public Destination As Destination
        Public Owner As TruckOwner
        Public Carrier As Carrier

        ''' <summary>
        ''' Only adds entities and never saves; the caller calls SaveChanges. Every text is name
        ''' plus a fixed suffix, so with a Unique name a search such as name &amp; "-city" can match
        ''' only this set. The destination reaches its city through CityLists.
        ''' </summary>
        Public Sub New(data As LightSwitchApplication.ApplicationData, name As String)
            State = data.StateLists.AddNew() : State.State = name & "-state"
            City = data.CityLists.AddNew() : City.City = name & "-city" : City.StateList = State
            Source = data.Sources.AddNew() : Source.SourceCompany = name & "-src" : Source.CityList = City : Source.StateList = State
            Destination = data.Destinations.AddNew() : Destination.DestinationCompany = name & "-dst" : Destination.CityLists = City : Destination.StateList = State
            Owner = data.TruckOwners.AddNew() : Owner.FirstName = name & "-first" : Owner.LastName = name & "-last" : Owner.CityList = City : Owner.StateList = State
            Carrier = data.Carriers.AddNew() : Carrier.RegistrationNumber = name & "-reg" : Carrier.TruckOwner = Owner
        End Sub
    End Class

    <Fact>
    Public Sub MasterDataSavedTogetherIsReadBackLinkedFromAnotherWorkspace()
        Dim data = NewWorkspace().ApplicationData
        Dim name = Unique("m")
        Dim places As New Places(data, name)
        ' The driver is saved with no field set; the test only expects it to be found again by Id.
        Dim driver = data.Drivers.AddNew()
        Dim product = data.Products.AddNew() : product.Name = name & "-product"
        data.SaveChanges()

        ' Every check goes through this second workspace, including the reverse link from the
        ' state to its cities, so links are confirmed as stored.
        Dim other = NewWorkspace().ApplicationData
        Dim city = other.CityLists_Single(places.City.Id)
        Assert.Equal(name & "-state", city.StateList.State)
        Assert.Equal(places.State.Id, other.Sources_Single(places.Source.Id).StateList.Id)
        Assert.Equal(city.Id, other.Destinations_Single(places.Destination.Id).CityLists.Id)
        Assert.Equal(name & "-first", other.Carriers_Single(places.Carrier.Id).TruckOwner.FirstName)
        Assert.Contains(other.StateLists_Single(places.State.Id).CityLists, Function(c) c.Id = city.Id)
        Assert.NotNull(other.Drivers_Single(driver.Id))
        Assert.Contains(other.Products, Function(p) p.Name = name & "-product")
    End Sub

    <Fact>
    Public Sub SavedEntityIsUpdatedThenDeleted()
        Dim data = NewWorkspace().ApplicationData
        Dim product = data.Products.AddNew()
        product.Name = "before"
        data.SaveChanges()
        Dim id = product.Id

        ' Editing and deleting each load their own copy in a separate workspace. After the delete,
        ' SingleOrDefault is expected to give Nothing instead of throwing.
        Dim edit = NewWorkspace().ApplicationData
        edit.Products_Single(id).Name = "after"
        edit.SaveChanges()
        Dim delete = NewWorkspace().ApplicationData
        Dim saved = delete.Products_Single(id)
        Assert.Equal("after", saved.Name)
        saved.Details.Delete()
        delete.SaveChanges()

        Assert.Null(NewWorkspace().ApplicationData.Products_SingleOrDefault(id))
    End Sub

    <Fact>
    Public Sub EntitiesAreLinkedOnlyWhereTheUserLinkedThem()
        Dim data = NewWorkspace().ApplicationData
        ' This payment is saved before any order exists and is never linked; after the later saves
        ' its OrderHeader must still be Nothing.
        Dim loose = data.PaymentDetails.AddNew()
        loose.Amount = 5000
        data.SaveChanges()
        Dim orders As New List(Of OrderHeader)
        For Each amount In {100D, 250D}
            orders.Add(data.OrderHeaders.AddNew())
            Dim payment = data.PaymentDetails.AddNew()
            payment.Amount = amount
            payment.OrderHeader = orders.Last()
        Next
        Dim owner = data.TruckOwners.AddNew()
        Dim state = data.StateLists.AddNew()
        ' PaidAmount already reflects payments linked in memory before any save. Each order has
        ' exactly one payment, so the values are 100 and 250.
        Assert.Equal({100D, 250D}, orders.Select(Function(o) o.PaidAmount))
        ' Creating the owner and the state side by side does not link them: the state lists no
        ' truck owners, and the owner has no StateList after saving.
        Assert.Empty(state.TruckOwners)
        data.SaveChanges()
        Assert.Null(owner.StateList)
        Assert.Null(NewWorkspace().ApplicationData.PaymentDetails_Single(loose.Id).OrderHeader)

        Dim city = data.CityLists.AddNew()
        city.StateList = state
        data.SaveChanges()
        ' Deleting a state that a saved city points to is expected to succeed and leave the city's
        ' StateList as Nothing.
        state.Details.Delete()
        data.SaveChanges()
        Assert.Null(city.StateList)
    End Sub

    <Fact>
    Public Sub LookupOfAnUnknownIdFailsOrGivesNothing()
        Dim data = NewWorkspace().ApplicationData
        ' Integer.MaxValue serves as an Id expected not to exist. Both it and Nothing give Nothing
        ' from SingleOrDefault, while Single throws InvalidOperationException.
        Assert.Null(data.CityLists_SingleOrDefault(Integer.MaxValue))
        Assert.Null(data.CityLists_SingleOrDefault(Nothing))
        Assert.Throws(Of InvalidOperationException)(Function() data.CityLists_Single(Integer.MaxValue))
    End Sub

    <Fact>
    Public Sub DisplayNamesJoinCompanyAndCityOrOwnerNames()
        Dim data = NewWorkspace().ApplicationData
        Dim places As New Places(data, "d")
        ' The values are computed on unsaved entities. With name "d", a detail joins company and
        ' city name with one space, and OwnerName puts the last name before the first.
        Assert.Equal("d-src d-city", places.Source.SourceDetail)
        Assert.Equal("d-dst d-city", places.Destination.DestinationDetail)
        Assert.Equal("d-last d-first", places.Owner.OwnerName)
        ' A missing part becomes empty but the joining space stays. A Nothing last name gives "
        ' d-first", and a Nothing city gives "d-src ".
        places.Owner.LastName = Nothing
        Assert.Equal(" d-first", places.Owner.OwnerName)
        places.Source.CityList = Nothing
        places.Destination.CityLists = Nothing
        Assert.Equal("d-src ", places.Source.SourceDetail)
        Assert.Equal("d-dst ", places.Destination.DestinationDetail)
    End Sub

    <Fact>
    Public Sub RegistrationNumberIsUpperCasedWhenSaved()
        Dim data = NewWorkspace().ApplicationData
        Dim carrier = data.Carriers.AddNew()
        carrier.RegistrationNumber = "kl-07 ab"
        ' The value stays as typed until saving, and only the stored value is upper-cased. A
        ' carrier with no number saves with Nothing rather than failing.
        Assert.Equal("kl-07 ab", carrier.RegistrationNumber)
        Dim empty = data.Carriers.AddNew()
        data.SaveChanges()

        Assert.Equal("KL-07 AB", NewWorkspace().ApplicationData.Carriers_Single(carrier.Id).RegistrationNumber)
        Assert.Null(NewWorkspace().ApplicationData.Carriers_Single(empty.Id).RegistrationNumber)
    End Sub

End Class
