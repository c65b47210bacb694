<Assembly: EdmSchemaAttribute()>
#Region "EDM Relationship Metadata"

<Assembly: EdmRelationshipAttribute("AdventureWorksModel", "FK_ProductVendor_Vendor_VendorID", "Vendor", Metadata.Edm.RelationshipMultiplicity.One, GetType(Vendor), "ProductVendor", Metadata.Edm.RelationshipMultiplicity.Many, GetType(ProductVendor), True)>
<Assembly: EdmRelationshipAttribute("AdventureWorksModel", "FK_VendorAddress_Vendor_VendorID", "Vendor", Metadata.Edm.RelationshipMultiplicity.One, GetType(Vendor), "VendorAddress", Metadata.Edm.RelationshipMultiplicity.Many, GetType(VendorAddress), True)>
<Assembly: EdmRelationshipAttribute("AdventureWorksModel", "FK_VendorAddress_Address_AddressID", "Address", Metadata.Edm.RelationshipMultiplicity.One, GetType(Address), "VendorAddress", Metadata.Edm.RelationshipMultiplicity.Many, GetType(VendorAddress), True)>

#End Region

''' <summary>
''' The ObjectContext of the AdventureWorksModel: the entity sets that the demo queries.
''' </summary>
Public Class AdventureWorksEntities
    Inherits ObjectContext
    
    #Region "Constructors"
    
    '''<summary>
    '''Initializes a new AdventureWorksEntities object using the connection string found in the 'AdventureWorksEntities' section of the application configuration file.
    '''</summary>
    Public Sub New()
        ' The name= form looks up the connection string called AdventureWorksEntities in the
        ' application configuration; the second argument is the default container used to resolve
        ' entity set names such as Vendor.
        MyBase.New("name=AdventureWorksEntities", "AdventureWorksEntities")
        ' Callers that walk navigation properties outside a query, such as v.VendorAddress in
        ' mdlMain, need this, because those properties then load on first access.
        Me.ContextOptions.LazyLoadingEnabled = true
    End Sub
    
    '''<summary>
    '''Initialize a new AdventureWorksEntities object.
    '''</summary>
    Public Sub New(ByVal connectionString As String)
        ' All three constructors turn lazy loading on; this one takes a full entity connection
        ' string, and the next takes an already built EntityConnection.
        MyBase.New(connectionString, "AdventureWorksEntities")
        Me.ContextOptions.LazyLoadingEnabled = true
    End Sub
    
    '''<summary>
    '''Initialize a new AdventureWorksEntities object.
    '''</summary>
    Public Sub New(ByVal connection As EntityClient.EntityConnection)
        MyBase.New(connection, "AdventureWorksEntities")
        Me.ContextOptions.LazyLoadingEnabled = true
    End Sub
    
    #End Region
    
    #Region "ObjectSet Properties"
    
    Public ReadOnly Property Vendor() As ObjectSet(Of Vendor)
        Get
            ' The ObjectSet is created on first use and kept, so every later access on this
            ' context returns the same instance.
            If (Me._Vendor Is Nothing) Then
                Me._Vendor = MyBase.CreateObjectSet(Of Vendor)("Vendor")
            End If
            Return Me._Vendor
        End Get
    End Property
    Private _Vendor As ObjectSet(Of Vendor)
    
    Public ReadOnly Property VendorAddress() As ObjectSet(Of VendorAddress)
        Get
            If (Me._VendorAddress Is Nothing) Then
                Me._VendorAddress = MyBase.CreateObjectSet(Of VendorAddress)("VendorAddress")
            End If
            Return Me._VendorAddress
        End Get
    End Property
    Private _VendorAddress As ObjectSet(Of VendorAddress)
    
    Public ReadOnly Property Address() As ObjectSet(Of Address)
        Get
            If (Me._Address Is Nothing) Then
                Me._Address = MyBase.CreateObjectSet(Of Address)("Address")
            End If
            Return Me._Address
        End Get
    End Property
    Private _Address As ObjectSet(Of Address)
    
    #End Region
    
End Class
