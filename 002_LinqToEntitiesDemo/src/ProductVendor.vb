''' <summary>
''' Entity mapped to the ProductVendor type of the model: which vendor supplies which product. Its key
''' is the pair ProductID and VendorID.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName := "AdventureWorksModel", Name := "ProductVendor"),  _
 Serializable(),  _
 DataContractAttribute(IsReference := true)>  _
Public Class ProductVendor
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new ProductVendor object.
    '''</summary>
    '''<param name="productID">Initial value of ProductID.</param>
    '''<param name="vendorID">Initial value of VendorID.</param>
    Public Shared Function CreateProductVendor(productID As Integer, vendorID As Integer) As ProductVendor
        Dim newProductVendor As New ProductVendor()
        newProductVendor.ProductID = productID
        newProductVendor.VendorID = vendorID
        Return newProductVendor
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty := true, IsNullable := false),  _
     DataMemberAttribute()>  _
    Public Property ProductID() As Integer
        Get
            Return Me._ProductID
        End Get
        Set
            If (Me._ProductID <> value) Then
                Me.ReportPropertyChanging("ProductID")
                Me._ProductID = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("ProductID")
            End If
        End Set
    End Property
    Private _ProductID As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty := true, IsNullable := false),  _
     DataMemberAttribute()>  _
    Public Property VendorID() As Integer
        Get
            Return Me._VendorID
        End Get
        Set
            If (Me._VendorID <> value) Then
                Me.ReportPropertyChanging("VendorID")
                Me._VendorID = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("VendorID")
            End If
        End Set
    End Property
    Private _VendorID As Integer
    
    #End Region
End Class
