''' <summary>
''' Runs Main with captured output and empty input, expecting 10 and 20 before EinWert is set to 15,
''' then 15 and 25.
''' </summary>
Public Class VererbungTests
    <Fact>
    Public Sub MainZeigtGeerbtenWertVorUndNachDerÄnderung()
        Dim aus As New IO.StringWriter
        Console.SetOut(aus)
        Console.SetIn(New IO.StringReader(""))

        mdlMain.Main()

        Assert.Equal({"10", "20", "15", "25", "", "Taste drücken zum Beenden!"},
                     aus.ToString().Split({Environment.NewLine}, StringSplitOptions.None).Take(6).ToArray())
    End Sub
End Class
