''' <summary>
''' Prints how changes reach the caller: the structure shows 20 before and after WertetypÄndern,
''' because the Sub edits its own copy; the class shows 30 after VerweistypÄndern, because both
''' names refer to one object; through the interface it prints 40 from the boxed copy, then 20 for
''' EinWertetyp, which the boxing left unchanged. ReadLine then waits for Enter.
''' </summary>
Module mdlMain
    Sub Main()
        Dim EinWertetyp As New Wertetyp(10)
        Dim EinVerweistyp As New Verweistyp(10)

        EinWertetyp.Value = 20

        System.Console.WriteLine(EinWertetyp.Value)
        WertetypÄndern(EinWertetyp)
        System.Console.WriteLine(EinWertetyp.Value)

        VerweistypÄndern(EinVerweistyp)
        System.Console.WriteLine(EinVerweistyp.Value)

        Dim EinInterface As IMussValueHaben
        EinInterface = EinWertetyp
        ÜberInterfaceÄndern(EinInterface)
        System.Console.WriteLine(EinInterface.Value)
        System.Console.WriteLine(EinWertetyp.Value)

        System.Console.WriteLine()
        System.Console.WriteLine("Taste drücken zum Beenden")
        System.Console.ReadLine()
    End Sub


    Public Sub WertetypÄndern(ByVal EinWertetyp As Wertetyp)
        EinWertetyp.Value = 30
    End Sub
    Public Sub VerweistypÄndern(ByVal EinVerweistyp As Verweistyp)
        EinVerweistyp.Value = 30
    End Sub
    Public Sub ÜberInterfaceÄndern(ByVal EinInterface As IMussValueHaben)
        EinInterface.Value = 40
    End Sub

End Module
