''' <summary>
''' Runs mdlMain.Main with captured output and empty input so its final ReadLine returns, then
''' compares the first seven printed lines.
''' </summary>
Public Class BoxingTests
    <Fact>
    Public Sub MainZeigtWerteNachKopieVerweisUndBoxing()
        Dim aus As New IO.StringWriter
        Console.SetOut(aus)
        Console.SetIn(New IO.StringReader(""))

        mdlMain.Main()

        Assert.Equal({"20", "20", "30", "40", "20", "", "Taste drücken zum Beenden"},
                     aus.ToString().Split({Environment.NewLine}, StringSplitOptions.None).Take(7).ToArray())
    End Sub
End Class
