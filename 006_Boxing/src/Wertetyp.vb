''' <summary>
''' Holds one integer, readable through the public field or Value; assignment and ByVal passing copy
''' it, and assigning it to IMussValueHaben boxes a separate copy.
''' </summary>
Structure Wertetyp
    Implements IMussValueHaben

    Public myValue As Integer
    Sub New(ByVal Value As Integer)
        myValue = Value
    End Sub
    Public Property Value() As Integer Implements IMussValueHaben.Value
        Get
            Return myValue
        End Get
        Set(ByVal value As Integer)
            myValue = value
        End Set
    End Property
End Structure
