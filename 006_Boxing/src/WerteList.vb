''' <summary>
''' Same typed wrapper as VerweisList but for the structure: Add boxes each Wertetyp, and the Item
''' getter unboxes a copy, so changes to that copy never reach the stored element.
''' </summary>
Class WerteList
    Inherits System.Collections.ArrayList

    Overloads Sub Add(ByVal Value As Wertetyp)
        MyBase.Add(Value)
    End Sub
    Default Overloads Property Item(ByVal Index As Integer) As Wertetyp
        Get
            Return DirectCast(MyBase.Item(Index), Wertetyp)
        End Get
        Set(ByVal Value As Wertetyp)
            MyBase.Item(Index) = Value
        End Set
    End Property
End Class
