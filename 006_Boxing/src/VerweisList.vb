''' <summary>
''' Wraps ArrayList with an Add and a default Item that are typed to Verweistyp; the getter casts
''' back with DirectCast, which throws if an element of another type was stored.
''' </summary>
Class VerweisList
    Inherits System.Collections.ArrayList

    Overloads Sub Add(ByVal Value As Verweistyp)
        MyBase.Add(Value)
    End Sub
    Default Overloads Property Item(ByVal Index As Integer) As Verweistyp
        Get
            Return DirectCast(MyBase.Item(Index), Verweistyp)
        End Get
        Set(ByVal Value As Verweistyp)
            MyBase.Item(Index) = Value
        End Set
    End Property
End Class
