''' <summary>
''' Entity mapped to the Address type of the model, with the columns that the demo prints.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName := "AdventureWorksModel", Name := "Address"),  _
 Serializable(),  _
 DataContractAttribute(IsReference := true)>  _
Public Class Address
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new Address object.
    '''</summary>
    '''<param name="addressID">Initial value of AddressID.</param>
    '''<param name="addressLine1">Initial value of AddressLine1.</param>
    '''<param name="city">Initial value of City.</param>
    Public Shared Function CreateAddress(addressID As Integer, addressLine1 As String, city As String) As Address
        ' Assigns through the property setters, so the values get the same change reporting and
        ' null checks as later writes; a Nothing addressLine1 or city throws ConstraintException
        ' here.
        Dim newAddress As New Address()
        newAddress.AddressID = addressID
        newAddress.AddressLine1 = addressLine1
        newAddress.City = city
        Return newAddress
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty := true, IsNullable := false),  _
     DataMemberAttribute()>  _
    Public Property AddressID() As Integer
        Get
            Return Me._AddressID
        End Get
        Set
            ' Assigning the current key again does nothing and reports nothing; only a different
            ' value reaches ReportPropertyChanging, which refuses the change once a context tracks
            ' the entity.
            If (Me._AddressID <> value) Then
                ' The Changing and Changed calls bracket the write so that the change tracker and
                ' property change listeners see it.
                Me.ReportPropertyChanging("AddressID")
                Me._AddressID = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("AddressID")
            End If
        End Set
    End Property
    Private _AddressID As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty := false, IsNullable := false),  _
     DataMemberAttribute()>  _
    Public Property AddressLine1() As String
        Get
            Return Me._AddressLine1
        End Get
        Set
            ' Unlike the key, there is no equality check here, so assigning the same string still
            ' reports a change.
            Me.ReportPropertyChanging("AddressLine1")
            ' False marks the value as not nullable, so Nothing throws ConstraintException before
            ' the field is overwritten.
            Me._AddressLine1 = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("AddressLine1")
        End Set
    End Property
    Private _AddressLine1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty := false, IsNullable := false),  _
     DataMemberAttribute()>  _
    Public Property City() As String
        Get
            Return Me._City
        End Get
        Set
            Me.ReportPropertyChanging("City")
            ' Same rules as AddressLine1: every assignment is reported, and Nothing is rejected.
            Me._City = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("City")
        End Set
    End Property
    Private _City As String
    
    #End Region
End Class
