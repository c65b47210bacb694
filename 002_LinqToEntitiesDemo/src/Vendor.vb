' Defines an Entity Framework entity mapped to the AdventureWorksModel Vendor type, holding scalar
' columns and two one-to-many navigation collections. Each scalar setter wraps its field write in
' ReportPropertyChanging and ReportPropertyChanged, so the object context's change tracker and any
' property-change listeners see the edit. The factory method builds a detached instance by running
' those same setters. The navigation properties keep no fields of their own; they read and write
' through the RelationshipManager that EntityObject supplies, using relationship names shared with
' VendorAddress.
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' The EDM attribute binds this class to the conceptual type by namespace and name. DataContract
''' with IsReference true writes each shared object once and refers back to it, which lets the
''' Vendor to VendorAddress cycle serialize without endless nesting.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName := "AdventureWorksModel", Name := "Vendor"),  _
 Serializable(),  _
 DataContractAttribute(IsReference := true)>  _
Public Class Vendor
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new Vendor object.
    '''</summary>
    '''<param name="vendorID">Initial value of VendorID.</param>
    '''<param name="accountNumber">Initial value of AccountNumber.</param>
    '''<param name="name">Initial value of Name.</param>
    '''<param name="creditRating">Initial value of CreditRating.</param>
    '''<param name="preferredVendorStatus">Initial value of PreferredVendorStatus.</param>
    '''<param name="activeFlag">Initial value of ActiveFlag.</param>
    '''<param name="modifiedDate">Initial value of ModifiedDate.</param>
    Public Shared Function CreateVendor(vendorID As Integer, accountNumber As String, name As String, creditRating As Byte, preferredVendorStatus As Boolean, activeFlag As Boolean, modifiedDate As Date) As Vendor
        ' Only the non-nullable properties are parameters, so PurchasingWebServiceURL stays
        ' Nothing. Each assignment goes through the property setter, so a Nothing accountNumber or
        ' name is rejected by SetValidValue just as a later assignment would be.
        Dim newVendor As New Vendor()
        newVendor.VendorID = vendorID
        newVendor.AccountNumber = accountNumber
        newVendor.Name = name
        newVendor.CreditRating = creditRating
        newVendor.PreferredVendorStatus = preferredVendorStatus
        newVendor.ActiveFlag = activeFlag
        newVendor.ModifiedDate = modifiedDate
        Return newVendor
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty := true, IsNullable := false),  _
     DataMemberAttribute()>  _
    Public Property VendorID() As Integer
        Get
            Return Me._VendorID
        End Get
        Set
            ' Unlike the other setters, the key is only written when the value differs. For
            ' example, setting VendorID to 5 on an entity already holding 5 raises no change
            ' notification at all.
            If (Me._VendorID <> value) Then
                Me.ReportPropertyChanging("VendorID")
                Me._VendorID = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("VendorID")
            End If
        End Set
    End Property
    Private _VendorID As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty := false, IsNullable := false),  _
     DataMemberAttribute()>  _
    Public Property AccountNumber() As String
        Get
            Return Me._AccountNumber
        End Get
        Set
            ' Non-key setters notify on every assignment, even when the new value equals the old
            ' one.
            Me.ReportPropertyChanging("AccountNumber")
            ' Passing false declares the string non-nullable, matching IsNullable on the
            ' attribute, so SetValidValue rejects Nothing instead of storing it.
            Me._AccountNumber = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("AccountNumber")
        End Set
    End Property
    Private _AccountNumber As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty := false, IsNullable := false),  _
     DataMemberAttribute()>  _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            Me.ReportPropertyChanging("Name")
            Me._Name = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("Name")
        End Set
    End Property
    Private _Name As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty := false, IsNullable := false),  _
     DataMemberAttribute()>  _
    Public Property CreditRating() As Byte
        Get
            Return Me._CreditRating
        End Get
        Set
            Me.ReportPropertyChanging("CreditRating")
            Me._CreditRating = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("CreditRating")
        End Set
    End Property
    Private _CreditRating As Byte
    
    <EdmScalarPropertyAttribute(EntityKeyProperty := false, IsNullable := false),  _
     DataMemberAttribute()>  _
    Public Property PreferredVendorStatus() As Boolean
        Get
            Return Me._PreferredVendorStatus
        End Get
        Set
            Me.ReportPropertyChanging("PreferredVendorStatus")
            Me._PreferredVendorStatus = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("PreferredVendorStatus")
        End Set
    End Property
    Private _PreferredVendorStatus As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty := false, IsNullable := false),  _
     DataMemberAttribute()>  _
    Public Property ActiveFlag() As Boolean
        Get
            Return Me._ActiveFlag
        End Get
        Set
            Me.ReportPropertyChanging("ActiveFlag")
            Me._ActiveFlag = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ActiveFlag")
        End Set
    End Property
    Private _ActiveFlag As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty := false, IsNullable := true),  _
     DataMemberAttribute()>  _
    Public Property PurchasingWebServiceURL() As String
        Get
            Return Me._PurchasingWebServiceURL
        End Get
        Set
            Me.ReportPropertyChanging("PurchasingWebServiceURL")
            ' The true argument lets Nothing through, matching IsNullable true above. This is the
            ' only nullable scalar on the entity.
            Me._PurchasingWebServiceURL = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("PurchasingWebServiceURL")
        End Set
    End Property
    Private _PurchasingWebServiceURL As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty := false, IsNullable := false),  _
     DataMemberAttribute()>  _
    Public Property ModifiedDate() As Date
        Get
            Return Me._ModifiedDate
        End Get
        Set
            Me.ReportPropertyChanging("ModifiedDate")
            ' Nothing here stamps the current time; ModifiedDate holds whatever the caller
            ' assigns.
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date
    
    #End Region
    
    #Region "Navigation Properties"
    
    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related collection out of XML and SOAP output, while
    ''' DataMember still includes it in data-contract serialization.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_ProductVendor_Vendor_VendorID", "ProductVendor")>  _
    Public Property ProductVendor() As EntityCollection(Of ProductVendor)
        Get
            ' The collection is fetched from the RelationshipManager on each read, by fully
            ' qualified relationship name and target role, rather than kept in a field of this
            ' class.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ProductVendor)("AdventureWorksModel.FK_ProductVendor_Vendor_VendorID", "ProductVendor")
        End Get
        Set
            ' Assigning Nothing is ignored, so this setter cannot clear the relationship. A
            ' non-null collection goes to InitializeRelatedCollection, which attaches a collection
            ' such as one produced by deserialization to this entity.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ProductVendor)("AdventureWorksModel.FK_ProductVendor_Vendor_VendorID", "ProductVendor", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_VendorAddress_Vendor_VendorID", "VendorAddress")>  _
    Public Property VendorAddress() As EntityCollection(Of VendorAddress)
        Get
            ' Same pattern as ProductVendor. The other end of this relationship is the Vendor
            ' reference on VendorAddress, so both sides navigate one association.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of VendorAddress)("AdventureWorksModel.FK_VendorAddress_Vendor_VendorID", "VendorAddress")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of VendorAddress)("AdventureWorksModel.FK_VendorAddress_Vendor_VendorID", "VendorAddress", value)
            End If
        End Set
    End Property
    
    #End Region
End Class
