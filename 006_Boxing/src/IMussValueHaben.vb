''' <summary>
''' Lets a class and a structure expose one read-write integer Value.
''' </summary>
Interface IMussValueHaben

    Property Value() As Integer
End Interface
