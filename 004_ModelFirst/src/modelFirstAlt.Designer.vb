Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

<Assembly: EdmSchemaAttribute()>
#Region "EDM Relationship Metadata"

<Assembly: EdmRelationshipAttribute("modelFirstAlt", "ProjekteMitarbeiter", "Projekte", Metadata.Edm.RelationshipMultiplicity.Many, GetType(Projekte), "Mitarbeiter", Metadata.Edm.RelationshipMultiplicity.One, GetType(Mitarbeiter))>
<Assembly: EdmRelationshipAttribute("modelFirstAlt", "MitarbeiterProjektMitarbeiterZuordnung", "Mitarbeiter", Metadata.Edm.RelationshipMultiplicity.One, GetType(Mitarbeiter), "ProjektMitarbeiterZuordnung", Metadata.Edm.RelationshipMultiplicity.Many, GetType(ProjektMitarbeiterZuordnung), True)>
<Assembly: EdmRelationshipAttribute("modelFirstAlt", "ProjekteProjektMitarbeiterZuordnung", "Projekte", Metadata.Edm.RelationshipMultiplicity.One, GetType(Projekte), "ProjektMitarbeiterZuordnung", Metadata.Edm.RelationshipMultiplicity.Many, GetType(ProjektMitarbeiterZuordnung), True)>

#End Region


Public Class modelFirstAltContainer
    Inherits ObjectContext
    
    #Region "Constructors"
    
    '''<summary>
    '''Initializes a new modelFirstAltContainer object using the connection string found in the 'modelFirstAltContainer' section of the application configuration file.
    '''</summary>
    Public Sub New()
        MyBase.New("name=modelFirstAltContainer", "modelFirstAltContainer")
        Me.ContextOptions.LazyLoadingEnabled = true
    End Sub
    
    '''<summary>
    '''Initialize a new modelFirstAltContainer object.
    '''</summary>
    Public Sub New(ByVal connectionString As String)
        MyBase.New(connectionString, "modelFirstAltContainer")
        Me.ContextOptions.LazyLoadingEnabled = true
    End Sub
    
    '''<summary>
    '''Initialize a new modelFirstAltContainer object.
    '''</summary>
    Public Sub New(ByVal connection As EntityClient.EntityConnection)
        MyBase.New(connection, "modelFirstAltContainer")
        Me.ContextOptions.LazyLoadingEnabled = true
    End Sub
    
    #End Region
    
    #Region "ObjectSet Properties"
    
    Public ReadOnly Property Mitarbeiter() As ObjectSet(Of Mitarbeiter)
        Get
            If (Me._Mitarbeiter Is Nothing) Then
                Me._Mitarbeiter = MyBase.CreateObjectSet(Of Mitarbeiter)("Mitarbeiter")
            End If
            Return Me._Mitarbeiter
        End Get
    End Property
    Private _Mitarbeiter As ObjectSet(Of Mitarbeiter)
    
    Public ReadOnly Property Projekte() As ObjectSet(Of Projekte)
        Get
            If (Me._Projekte Is Nothing) Then
                Me._Projekte = MyBase.CreateObjectSet(Of Projekte)("Projekte")
            End If
            Return Me._Projekte
        End Get
    End Property
    Private _Projekte As ObjectSet(Of Projekte)
    
    Public ReadOnly Property ProjektMitarbeiterZuordnung() As ObjectSet(Of ProjektMitarbeiterZuordnung)
        Get
            If (Me._ProjektMitarbeiterZuordnung Is Nothing) Then
                Me._ProjektMitarbeiterZuordnung = MyBase.CreateObjectSet(Of ProjektMitarbeiterZuordnung)("ProjektMitarbeiterZuordnung")
            End If
            Return Me._ProjektMitarbeiterZuordnung
        End Get
    End Property
    Private _ProjektMitarbeiterZuordnung As ObjectSet(Of ProjektMitarbeiterZuordnung)
    
    #End Region
    
    #Region "AddTo Methods"
    
    '''<summary>
    '''Deprecated Method for adding a new object to the Mitarbeiter EntitySet. Consider using the .Add method of the associated ObjectSet(Of T) property instead.
    '''</summary>
    Public Sub AddToMitarbeiter(ByVal mitarbeiter As Mitarbeiter)
        MyBase.AddObject("Mitarbeiter", mitarbeiter)
    End Sub
    
    '''<summary>
    '''Deprecated Method for adding a new object to the Projekte EntitySet. Consider using the .Add method of the associated ObjectSet(Of T) property instead.
    '''</summary>
    Public Sub AddToProjekte(ByVal projekte As Projekte)
        MyBase.AddObject("Projekte", projekte)
    End Sub
    
    '''<summary>
    '''Deprecated Method for adding a new object to the ProjektMitarbeiterZuordnung EntitySet. Consider using the .Add method of the associated ObjectSet(Of T) property instead.
    '''</summary>
    Public Sub AddToProjektMitarbeiterZuordnung(ByVal projektMitarbeiterZuordnung As ProjektMitarbeiterZuordnung)
        MyBase.AddObject("ProjektMitarbeiterZuordnung", projektMitarbeiterZuordnung)
    End Sub
    
    #End Region
    
End Class

<EdmEntityTypeAttribute(NamespaceName:="modelFirstAlt", Name:="Mitarbeiter"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Mitarbeiter
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new Mitarbeiter object.
    '''</summary>
    '''<param name="mitarbeiterID">Initial value of the MitarbeiterID property.</param>
    '''<param name="nachname">Initial value of the Nachname property.</param>
    '''<param name="vorname">Initial value of the Vorname property.</param>
    Public Shared Function CreateMitarbeiter(ByVal mitarbeiterID As Global.System.Int32, ByVal nachname As Global.System.String, ByVal vorname As Global.System.String) As Mitarbeiter
        Dim newMitarbeiter As New Mitarbeiter()
        newMitarbeiter.MitarbeiterID = mitarbeiterID
        newMitarbeiter.Nachname = nachname
        newMitarbeiter.Vorname = vorname
        Return newMitarbeiter
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property MitarbeiterID() As Integer
        Get
            Return Me._MitarbeiterID
        End Get
        Set
            If (Me._MitarbeiterID <> value) Then
                Me.ReportPropertyChanging("MitarbeiterID")
                Me._MitarbeiterID = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("MitarbeiterID")
            End If
        End Set
    End Property
    Private _MitarbeiterID As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Nachname() As String
        Get
            Return Me._Nachname
        End Get
        Set
            Me.ReportPropertyChanging("Nachname")
            Me._Nachname = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("Nachname")
        End Set
    End Property
    Private _Nachname As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Vorname() As String
        Get
            Return Me._Vorname
        End Get
        Set
            Me.ReportPropertyChanging("Vorname")
            Me._Vorname = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("Vorname")
        End Set
    End Property
    Private _Vorname As String
    
    #End Region
    
    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("modelFirstAlt", "ProjekteMitarbeiter", "Projekte")>  _
    Public Property Leitet() As EntityCollection(Of Projekte)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Projekte)("modelFirstAlt.ProjekteMitarbeiter", "Projekte")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Projekte)("modelFirstAlt.ProjekteMitarbeiter", "Projekte", value)
            End If
        End Set
    End Property
    
    <SoapIgnoreAttribute(),  _
     XmlIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("modelFirstAlt", "MitarbeiterProjektMitarbeiterZuordnung", "ProjektMitarbeiterZuordnung")>  _
    Public Property ProjektMitarbeiterZuordnung() As EntityCollection(Of ProjektMitarbeiterZuordnung)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ProjektMitarbeiterZuordnung)("modelFirstAlt.MitarbeiterProjektMitarbeiterZuordnung", "ProjektMitarbeiterZuordnung")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ProjektMitarbeiterZuordnung)("modelFirstAlt.MitarbeiterProjektMitarbeiterZuordnung", "ProjektMitarbeiterZuordnung", value)
            End If
        End Set
    End Property
    
    #End Region
    
End Class

<EdmEntityTypeAttribute(NamespaceName:="modelFirstAlt", Name:="Projekte"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Projekte
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new Projekte object.
    '''</summary>
    '''<param name="projektID">Initial value of the ProjektID property.</param>
    '''<param name="beschreibung">Initial value of the Beschreibung property.</param>
    '''<param name="kostenstelle">Initial value of the Kostenstelle property.</param>
    Public Shared Function CreateProjekte(ByVal projektID As Global.System.Int32, ByVal beschreibung As Global.System.String, ByVal kostenstelle As Global.System.Int32) As Projekte
        Dim newProjekte As New Projekte()
        newProjekte.ProjektID = projektID
        newProjekte.Beschreibung = beschreibung
        newProjekte.Kostenstelle = kostenstelle
        Return newProjekte
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProjektID() As Integer
        Get
            Return Me._ProjektID
        End Get
        Set
            If (Me._ProjektID <> value) Then
                Me.ReportPropertyChanging("ProjektID")
                Me._ProjektID = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("ProjektID")
            End If
        End Set
    End Property
    Private _ProjektID As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Beschreibung() As String
        Get
            Return Me._Beschreibung
        End Get
        Set
            Me.ReportPropertyChanging("Beschreibung")
            Me._Beschreibung = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("Beschreibung")
        End Set
    End Property
    Private _Beschreibung As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Kostenstelle() As Integer
        Get
            Return Me._Kostenstelle
        End Get
        Set
            Me.ReportPropertyChanging("Kostenstelle")
            Me._Kostenstelle = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Kostenstelle")
        End Set
    End Property
    Private _Kostenstelle As Integer
    
    #End Region
    
    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("modelFirstAlt", "ProjekteMitarbeiter", "Mitarbeiter")>  _
    Public Property Leiter() As Mitarbeiter
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Mitarbeiter)("modelFirstAlt.ProjekteMitarbeiter", "Mitarbeiter").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Mitarbeiter)("modelFirstAlt.ProjekteMitarbeiter", "Mitarbeiter").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property LeiterReference() As EntityReference(Of Mitarbeiter)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Mitarbeiter)("modelFirstAlt.ProjekteMitarbeiter", "Mitarbeiter")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Mitarbeiter)("modelFirstAlt.ProjekteMitarbeiter", "Mitarbeiter", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("modelFirstAlt", "ProjekteProjektMitarbeiterZuordnung", "ProjektMitarbeiterZuordnung")>  _
    Public Property ProjektMitarbeiterZuordnung() As EntityCollection(Of ProjektMitarbeiterZuordnung)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ProjektMitarbeiterZuordnung)("modelFirstAlt.ProjekteProjektMitarbeiterZuordnung", "ProjektMitarbeiterZuordnung")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ProjektMitarbeiterZuordnung)("modelFirstAlt.ProjekteProjektMitarbeiterZuordnung", "ProjektMitarbeiterZuordnung", value)
            End If
        End Set
    End Property
    
    #End Region
    
End Class

<EdmEntityTypeAttribute(NamespaceName:="modelFirstAlt", Name:="ProjektMitarbeiterZuordnung"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ProjektMitarbeiterZuordnung
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new ProjektMitarbeiterZuordnung object.
    '''</summary>
    '''<param name="projektID">Initial value of the ProjektID property.</param>
    '''<param name="mitarbeiterID">Initial value of the MitarbeiterID property.</param>
    Public Shared Function CreateProjektMitarbeiterZuordnung(ByVal projektID As Global.System.Int32, ByVal mitarbeiterID As Global.System.Int32) As ProjektMitarbeiterZuordnung
        Dim newZuordnung As New ProjektMitarbeiterZuordnung()
        newZuordnung.ProjektID = projektID
        newZuordnung.MitarbeiterID = mitarbeiterID
        Return newZuordnung
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProjektID() As Integer
        Get
            Return Me._ProjektID
        End Get
        Set
            If (Me._ProjektID <> value) Then
                Me.ReportPropertyChanging("ProjektID")
                Me._ProjektID = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("ProjektID")
            End If
        End Set
    End Property
    Private _ProjektID As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property MitarbeiterID() As Integer
        Get
            Return Me._MitarbeiterID
        End Get
        Set
            If (Me._MitarbeiterID <> value) Then
                Me.ReportPropertyChanging("MitarbeiterID")
                Me._MitarbeiterID = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("MitarbeiterID")
            End If
        End Set
    End Property
    Private _MitarbeiterID As Integer
    
    #End Region
    
    #Region "Navigation Properties"
    
    <SoapIgnoreAttribute(),  _
     XmlIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("modelFirstAlt", "ProjekteProjektMitarbeiterZuordnung", "Projekte")>  _
    Public Property Projekte() As Projekte
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Projekte)("modelFirstAlt.ProjekteProjektMitarbeiterZuordnung", "Projekte").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Projekte)("modelFirstAlt.ProjekteProjektMitarbeiterZuordnung", "Projekte").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ProjekteReference() As EntityReference(Of Projekte)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Projekte)("modelFirstAlt.ProjekteProjektMitarbeiterZuordnung", "Projekte")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Projekte)("modelFirstAlt.ProjekteProjektMitarbeiterZuordnung", "Projekte", value)
            End If
        End Set
    End Property
    
    <SoapIgnoreAttribute(),  _
     XmlIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("modelFirstAlt", "MitarbeiterProjektMitarbeiterZuordnung", "Mitarbeiter")>  _
    Public Property Mitarbeiter() As Mitarbeiter
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Mitarbeiter)("modelFirstAlt.MitarbeiterProjektMitarbeiterZuordnung", "Mitarbeiter").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Mitarbeiter)("modelFirstAlt.MitarbeiterProjektMitarbeiterZuordnung", "Mitarbeiter").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property MitarbeiterReference() As EntityReference(Of Mitarbeiter)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Mitarbeiter)("modelFirstAlt.MitarbeiterProjektMitarbeiterZuordnung", "Mitarbeiter")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Mitarbeiter)("modelFirstAlt.MitarbeiterProjektMitarbeiterZuordnung", "Mitarbeiter", value)
            End If
        End Set
    End Property
    
    #End Region
    
End Class
