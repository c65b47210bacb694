' Builds a four-level inheritance chain where each class overrides one string function, so calling
' it through any base-typed reference runs the version of the object's actual runtime class.
Imports System

Public Class ErsteKlasse
    ''' <summary>
    ''' Overridable enables that dispatch: a VierteKlasse object held as ErsteKlasse returns "Vierte
    ''' Klasse".
    ''' </summary>
    Public Overridable Function EineFunktion() As String
        Return "Erste Klasse"
    End Function
End Class

Public Class ZweiteKlasse
    Inherits ErsteKlasse

    Public Overrides Function EineFunktion() As String
        Return "Zweite Klasse"
    End Function
End Class

Public Class DritteKlasse
    Inherits ZweiteKlasse

    Public Overrides Function EineFunktion() As String
        Return "Dritte Klasse"
    End Function
End Class

Public Class VierteKlasse
    Inherits DritteKlasse

    Public Overrides Function EineFunktion() As String
        Return "Vierte Klasse"
    End Function
End Class
