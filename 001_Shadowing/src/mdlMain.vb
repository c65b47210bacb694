Module mdlMain
    Sub Main()
        'Variablenzuweisung von erster, zweiter, dritter und vierter Klasse 
        'aber Initialisierung als vierte Klasse
        Dim mVar4 As VierteKlasse = New VierteKlasse
        ' All four variables hold the same object, so every call below prints "Vierte Klasse".
        Dim mVar1 As ErsteKlasse = mVar4
        Dim mVar2 As ZweiteKlasse = mVar4
        Dim mVar3 As DritteKlasse = mVar4

        Console.WriteLine(mVar1.EineFunktion)
        Console.WriteLine(mVar2.EineFunktion)
        Console.WriteLine(mVar3.EineFunktion)
        Console.WriteLine(mVar4.EineFunktion())

        Console.WriteLine()
        Console.WriteLine("Taste drücken zum Beenden!")
        ' Blocks until a key is pressed.
        Console.ReadKey()
    End Sub
End Module
