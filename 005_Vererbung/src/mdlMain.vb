''' <summary>
''' Prints the string form and Um10Mehr of a ZweiteKlasse, sets EinWert to 15, prints both again,
''' then waits for one input line.
''' </summary>
Module mdlMain
    Sub Main()
        'ZweiteKlasse erbt EinWert und AlsZeichenkette von ErsteKlasse
        Dim mVar As New ZweiteKlasse

        Console.WriteLine(mVar.AlsZeichenkette())
        Console.WriteLine(mVar.Um10Mehr)

        mVar.EinWert = 15
        Console.WriteLine(mVar.AlsZeichenkette())
        Console.WriteLine(mVar.Um10Mehr)

        Console.WriteLine()
        Console.WriteLine("Taste drücken zum Beenden!")
        Console.ReadLine()
    End Sub
End Module
