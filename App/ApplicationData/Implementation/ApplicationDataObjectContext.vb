Option Strict On
Option Explicit On

Imports System.Data.Objects

Namespace ApplicationData.Implementation

    ''' <summary>
    ''' Entity Framework context for the ApplicationData model. The container name passed to the base
    ''' constructor must match the entity container in the model; each entity set is created on first use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Class ApplicationDataObjectContext
        Inherits System.Data.Objects.ObjectContext

        ''' <summary>
        ''' Initializes a new ApplicationDataObjectContext from an entity connection string.
        ''' </summary>
        Public Sub New(ByVal connectionString As String)
            ' The second argument names the default container, so the set names passed to
            ' CreateObjectSet below need no container prefix. The connection string must be an
            ' Entity Framework connection string that points to the model metadata, not a plain
            ' database connection string.
            MyBase.New(connectionString, "ApplicationDataObjectContext")
        End Sub

        ''' <summary>
        ''' The Sources entity set.
        ''' </summary>
        Public ReadOnly Property Sources() As ObjectSet(Of Source)
            Get
                ' This is a lazy cache. The first read creates the set, and every later read on
                ' this context returns that same instance. The check and assignment take no lock,
                ' so one context is meant for one thread at a time.
                If (_Sources Is Nothing) Then
                    ' The set name is a plain string matched against the entity container at run
                    ' time. If the set is renamed in the model, this call throws on first access
                    ' rather than failing at compile time.
                    _Sources = MyBase.CreateObjectSet(Of Source)("Sources")
                End If
                Return _Sources
            End Get
        End Property
        ''' <summary>
        ''' This stays Nothing until Sources is first read and is never reset, so it lives as long
        ''' as the context does.
        ''' </summary>
        Private _Sources As ObjectSet(Of Source)

        ''' <summary>
        ''' The Destinations entity set.
        ''' </summary>
        Public ReadOnly Property Destinations() As ObjectSet(Of Destination)
            Get
                If (_Destinations Is Nothing) Then
                    ' Each getter repeats this pattern with its own name. The string must equal
                    ' the entity set name in the model, such as "Destinations", not the entity
                    ' type name "Destination".
                    _Destinations = MyBase.CreateObjectSet(Of Destination)("Destinations")
                End If
                Return _Destinations
            End Get
        End Property
        Private _Destinations As ObjectSet(Of Destination)

        ''' <summary>
        ''' The CityLists entity set.
        ''' </summary>
        Public ReadOnly Property CityLists() As ObjectSet(Of CityList)
            Get
                If (_CityLists Is Nothing) Then
                    ' Cities queried through this set and cities reached through
                    ' Destination.CityLists are tracked by the same context. Both therefore yield
                    ' one shared object for a given key.
                    _CityLists = MyBase.CreateObjectSet(Of CityList)("CityLists")
                End If
                Return _CityLists
            End Get
        End Property
        Private _CityLists As ObjectSet(Of CityList)

        ''' <summary>
        ''' The StateLists entity set.
        ''' </summary>
        Public ReadOnly Property StateLists() As ObjectSet(Of StateList)
            Get
                If (_StateLists Is Nothing) Then
                    _StateLists = MyBase.CreateObjectSet(Of StateList)("StateLists")
                End If
                Return _StateLists
            End Get
        End Property
        Private _StateLists As ObjectSet(Of StateList)

        ''' <summary>
        ''' The TruckOwners entity set.
        ''' </summary>
        Public ReadOnly Property TruckOwners() As ObjectSet(Of TruckOwner)
            Get
                If (_TruckOwners Is Nothing) Then
                    ' Reading the property runs no query. Rows are fetched only when the set is
                    ' enumerated or queried.
                    _TruckOwners = MyBase.CreateObjectSet(Of TruckOwner)("TruckOwners")
                End If
                Return _TruckOwners
            End Get
        End Property
        Private _TruckOwners As ObjectSet(Of TruckOwner)

        ''' <summary>
        ''' The Carriers entity set.
        ''' </summary>
        Public ReadOnly Property Carriers() As ObjectSet(Of Carrier)
            Get
                If (_Carriers Is Nothing) Then
                    _Carriers = MyBase.CreateObjectSet(Of Carrier)("Carriers")
                End If
                Return _Carriers
            End Get
        End Property
        Private _Carriers As ObjectSet(Of Carrier)

        ''' <summary>
        ''' The Drivers entity set.
        ''' </summary>
        Public ReadOnly Property Drivers() As ObjectSet(Of Driver)
            Get
                If (_Drivers Is Nothing) Then
                    _Drivers = MyBase.CreateObjectSet(Of Driver)("Drivers")
                End If
                Return _Drivers
            End Get
        End Property
        Private _Drivers As ObjectSet(Of Driver)

        ''' <summary>
        ''' The Products entity set.
        ''' </summary>
        Public ReadOnly Property Products() As ObjectSet(Of Product)
            Get
                If (_Products Is Nothing) Then
                    ' Products added to this set reach the database only when SaveChanges is
                    ' called on the context.
                    _Products = MyBase.CreateObjectSet(Of Product)("Products")
                End If
                Return _Products
            End Get
        End Property
        Private _Products As ObjectSet(Of Product)

        ''' <summary>
        ''' The OrderHeaders entity set.
        ''' </summary>
        Public ReadOnly Property OrderHeaders() As ObjectSet(Of OrderHeader)
            Get
                If (_OrderHeaders Is Nothing) Then
                    ' Destination also has an OrderHeaders property, a navigation collection over
                    ' the OrderHeader_Destination association. This set holds every order header,
                    ' not just those of one destination.
                    _OrderHeaders = MyBase.CreateObjectSet(Of OrderHeader)("OrderHeaders")
                End If
                Return _OrderHeaders
            End Get
        End Property
        Private _OrderHeaders As ObjectSet(Of OrderHeader)

        ''' <summary>
        ''' The PaymentDetails entity set.
        ''' </summary>
        Public ReadOnly Property PaymentDetails() As ObjectSet(Of PaymentDetail)
            Get
                If (_PaymentDetails Is Nothing) Then
                    ' The type argument is the singular entity type and the string is the plural
                    ' set name. Both must agree with the same entity set in the model.
                    _PaymentDetails = MyBase.CreateObjectSet(Of PaymentDetail)("PaymentDetails")
                End If
                Return _PaymentDetails
            End Get
        End Property
        Private _PaymentDetails As ObjectSet(Of PaymentDetail)

        ''' <summary>
        ''' The InvoiceHeaders entity set.
        ''' </summary>
        Public ReadOnly Property InvoiceHeaders() As ObjectSet(Of InvoiceHeader)
            Get
                If (_InvoiceHeaders Is Nothing) Then
                    _InvoiceHeaders = MyBase.CreateObjectSet(Of InvoiceHeader)("InvoiceHeaders")
                End If
                Return _InvoiceHeaders
            End Get
        End Property
        Private _InvoiceHeaders As ObjectSet(Of InvoiceHeader)

        ''' <summary>
        ''' The InvoiceDetails entity set.
        ''' </summary>
        Public ReadOnly Property InvoiceDetails() As ObjectSet(Of InvoiceDetail)
            Get
                If (_InvoiceDetails Is Nothing) Then
                    ' Sets come from this context and share its lifetime. Once the context is
                    ' disposed, they should no longer be used.
                    _InvoiceDetails = MyBase.CreateObjectSet(Of InvoiceDetail)("InvoiceDetails")
                End If
                Return _InvoiceDetails
            End Get
        End Property
        ''' <summary>
        ''' This is the last cached set field. An entity set added to the model gets no property
        ''' here unless a property and field are written in this same pattern.
        ''' </summary>
        Private _InvoiceDetails As ObjectSet(Of InvoiceDetail)

    End Class

End Namespace
