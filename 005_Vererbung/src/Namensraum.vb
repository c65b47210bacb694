''' <summary>
''' Keeps an integer that starts at 10 and exposes it as a property and as text, while a derived
''' class adds a read-only value ten higher.
''' </summary>
Friend Class ErsteKlasse
	Private myEinWert As Integer = 10

    Public Sub New()

    End Sub

	Public Sub New(test As Integer)
		Debug.Print("test")
	End Sub

	Public Property EinWert As Integer
		Get
			Return myEinWert
		End Get
		Set(value As Integer)
			myEinWert = value
		End Set
	End Property

	Public Function AlsZeichenkette() As String
		Return CStr(myEinWert)
	End Function
End Class

Friend Class ZweiteKlasse
	Inherits ErsteKlasse
	Public ReadOnly Property Um10Mehr As Integer
		Get
			' Reads through the inherited property, so with the default 10 this returns 20.
			Return EinWert + 10
		End Get
	End Property
End Class
