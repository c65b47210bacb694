''' <summary>
''' Assigns one VierteKlasse object to variables of all four class types and checks that
''' EineFunktion returns "Vierte Klasse" through each of them.
''' </summary>
Public Class ShadowingTests
    <Fact>
    Public Sub VierteKlasseAntwortetÜberJedenVariablentyp()
        Dim mVar4 As New VierteKlasse
        Dim mVar1 As ErsteKlasse = mVar4
        Dim mVar2 As ZweiteKlasse = mVar4
        Dim mVar3 As DritteKlasse = mVar4

        Assert.Equal("Vierte Klasse", mVar1.EineFunktion())
        Assert.Equal("Vierte Klasse", mVar2.EineFunktion())
        Assert.Equal("Vierte Klasse", mVar3.EineFunktion())
        Assert.Equal("Vierte Klasse", mVar4.EineFunktion())
    End Sub
End Class
