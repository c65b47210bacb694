' Defines the Entity Framework entity for the AdventureWorksModel VendorAddress type, a row
' linking one vendor to one address under a composite key of VendorID and AddressID. Scalar
' setters report each field write to the change tracker, and the factory builds a detached
' instance through those setters. Each of the two many-to-one associations is exposed twice: once
' as a property returning the related entity, and once as a Reference property returning the
' EntityReference wrapper. Both forms resolve through the RelationshipManager using the same
' relationship and role names.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' IsReference true lets a VendorAddress and its Vendor refer to each other in serialized output
''' without repeating either.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName := "AdventureWorksModel", Name := "VendorAddress"),  _
 Serializable(),  _
 DataContractAttribute(IsReference := true)>  _
Public Class VendorAddress
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new VendorAddress object.
    '''</summary>
    '''<param name="vendorID">Initial value of VendorID.</param>
    '''<param name="addressID">Initial value of AddressID.</param>
    '''<param name="addressTypeID">Initial value of AddressTypeID.</param>
    '''<param name="modifiedDate">Initial value of ModifiedDate.</param>
    Public Shared Function CreateVendorAddress(vendorID As Integer, addressID As Integer, addressTypeID As Integer, modifiedDate As Date) As VendorAddress
        ' All four scalars are non-nullable value types, so the factory sets every one of them.
        ' The Address and Vendor references are left unset.
        Dim newVendorAddress As New VendorAddress()
        newVendorAddress.VendorID = vendorID
        newVendorAddress.AddressID = addressID
        newVendorAddress.AddressTypeID = addressTypeID
        newVendorAddress.ModifiedDate = modifiedDate
        Return newVendorAddress
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' VendorID and AddressID are both marked as key properties, forming a composite key. For
    ''' example, vendor 7 with address 12 and vendor 7 with address 13 are distinct rows.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty := true, IsNullable := false),  _
     DataMemberAttribute()>  _
    Public Property VendorID() As Integer
        Get
            Return Me._VendorID
        End Get
        Set
            ' Key setters skip notification when the value is unchanged, so reassigning the
            ' current key does nothing.
            If (Me._VendorID <> value) Then
                Me.ReportPropertyChanging("VendorID")
                Me._VendorID = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("VendorID")
            End If
        End Set
    End Property
    Private _VendorID As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty := true, IsNullable := false),  _
     DataMemberAttribute()>  _
    Public Property AddressID() As Integer
        Get
            Return Me._AddressID
        End Get
        Set
            ' Same guard as VendorID: only a differing value is written and reported.
            If (Me._AddressID <> value) Then
                Me.ReportPropertyChanging("AddressID")
                Me._AddressID = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("AddressID")
            End If
        End Set
    End Property
    Private _AddressID As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty := false, IsNullable := false),  _
     DataMemberAttribute()>  _
    Public Property AddressTypeID() As Integer
        Get
            Return Me._AddressTypeID
        End Get
        Set
            ' AddressTypeID is not part of the key, so it notifies on every assignment, whether or
            ' not the value is equal.
            Me.ReportPropertyChanging("AddressTypeID")
            Me._AddressTypeID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("AddressTypeID")
        End Set
    End Property
    Private _AddressTypeID As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty := false, IsNullable := false),  _
     DataMemberAttribute()>  _
    Public Property ModifiedDate() As Date
        Get
            Return Me._ModifiedDate
        End Get
        Set
            Me.ReportPropertyChanging("ModifiedDate")
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date
    
    #End Region
    
    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_VendorAddress_Address_AddressID", "Address")>  _
    Public Property Address() As Address
        Get
            ' Reads go through the reference's Value rather than a field, so the result is
            ' whatever entity is currently related through this association.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Address)("AdventureWorksModel.FK_VendorAddress_Address_AddressID", "Address").Value
        End Get
        Set
            ' Setting the reference's Value changes the association itself in the tracker, and
            ' assigning Nothing removes the link.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Address)("AdventureWorksModel.FK_VendorAddress_Address_AddressID", "Address").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' BrowsableAttribute(false) hides the wrapper from designer property grids. Unlike Address,
    ''' the wrapper exposes the relationship object for operations such as loading the related
    ''' entity or reading its key.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property AddressReference() As EntityReference(Of Address)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Address)("AdventureWorksModel.FK_VendorAddress_Address_AddressID", "Address")
        End Get
        Set
            ' A Nothing assignment is ignored. A non-null reference goes to
            ' InitializeRelatedReference, which reattaches a reference such as a deserialized one.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Address)("AdventureWorksModel.FK_VendorAddress_Address_AddressID", "Address", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_VendorAddress_Vendor_VendorID", "Vendor")>  _
    Public Property Vendor() As Vendor
        Get
            ' This is the single-valued end of the association whose collection end is
            ' Vendor.VendorAddress, so setting it here and adding to that collection act on the
            ' same relationship.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Vendor)("AdventureWorksModel.FK_VendorAddress_Vendor_VendorID", "Vendor").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Vendor)("AdventureWorksModel.FK_VendorAddress_Vendor_VendorID", "Vendor").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property VendorReference() As EntityReference(Of Vendor)
        Get
            ' Returns the wrapper for the same relationship that the Vendor property reads through
            ' its Value.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Vendor)("AdventureWorksModel.FK_VendorAddress_Vendor_VendorID", "Vendor")
        End Get
        Set
            ' As with AddressReference, Nothing is ignored and only a non-null wrapper is
            ' initialized.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Vendor)("AdventureWorksModel.FK_VendorAddress_Vendor_VendorID", "Vendor", value)
            End If
        End Set
    End Property
    
    #End Region
End Class
