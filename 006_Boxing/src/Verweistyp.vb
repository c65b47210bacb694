''' <summary>
''' Holds one integer behind Value as a reference type, so every reference to the same instance sees
''' a change made through any of them.
''' </summary>
Class Verweistyp
    Implements IMussValueHaben

    Private myValue As Integer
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

End Class
