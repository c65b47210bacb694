' One class: every test points |DataDirectory| at its own fresh database, so none may run beside another.
Public Class ModelFirstTests
    ''' <summary>
    ''' The initializer runs for each test instance, so each test gets a fresh database; the path is
    ''' kept for the explicit connection string below.
    ''' </summary>
    Private ReadOnly datei As String = FrischeDatenbank.Anlegen("modelFirstAlt.edmx.sql", "modelFirstAlt.sqlite")

    <Fact>
    Public Sub MainSpeichertUndZeigtDasProjektMitLeiterUndAnzahl()
        Dim aus As New IO.StringWriter
        Console.SetOut(aus)
        Console.SetIn(New IO.StringReader(""))

        mdlMain.Main()

        ' The fresh database holds only the project that Main saves, and its single assignment
        ' gives the count of 1.
        Assert.Equal({"Neues Projekt (Kostenstelle 4711): Leiter Erika Mustermann, 1 Mitarbeiter", "", "Taste drücken zum Beenden!"},
                     aus.ToString().Split({Environment.NewLine}, StringSplitOptions.None).Take(3).ToArray())
    End Sub

    <Fact>
    Public Sub ProjektMitLeiterUndZweiMitarbeiternWirdGespeichertUndGelesen()
        ' Points the context at the same file through an entity connection string that names the
        ' model's three metadata resources and the SQLite EF6 provider.
        Dim verbindung As String = "metadata=res://*/modelFirstAlt.csdl|res://*/modelFirstAlt.ssdl|res://*/modelFirstAlt.msl;" &
            "provider=System.Data.SQLite.EF6;provider connection string='data source=" & datei & "'"
        Using db As New modelFirstAltContainer(verbindung)
            Dim leiter As Mitarbeiter = Mitarbeiter.CreateMitarbeiter(0, "Leiter", "Lea")
            Dim zweiter As Mitarbeiter = Mitarbeiter.CreateMitarbeiter(0, "Zweiter", "Zoe")
            Dim projekt As Projekte = Projekte.CreateProjekte(0, "Umzug", 100)
            projekt.Leiter = leiter
            ' zweiter cannot be reached from projekt before the loop runs, so it is added by
            ' itself; adding projekt brings leiter along.
            db.Mitarbeiter.AddObject(zweiter)
            db.AddToProjekte(projekt)
            For Each m In {leiter, zweiter}
                Dim zuordnung As ProjektMitarbeiterZuordnung = ProjektMitarbeiterZuordnung.CreateProjektMitarbeiterZuordnung(0, 0)
                zuordnung.Projekte = projekt
                zuordnung.Mitarbeiter = m
                db.AddToProjektMitarbeiterZuordnung(zuordnung)
            Next
            db.SaveChanges()
        End Using

        Using db As New modelFirstAltContainer(verbindung)
            Dim lea As Mitarbeiter = db.Mitarbeiter.Single(Function(m) m.Vorname = "Lea")
            ' Leitet is the other side of Leiter, so Lea's collection holds exactly the project
            ' she leads.
            Dim projekt As Projekte = Assert.Single(lea.Leitet)
            Assert.Equal("Umzug", projekt.Beschreibung)
            ' Same object, not just an equal one: the context returns one instance per key.
            Assert.Same(lea, projekt.Leiter)
            Assert.Equal(lea.MitarbeiterID, projekt.LeiterReference.EntityKey.EntityKeyValues.Single().Value)
            ' Sorted so that the check does not depend on the order in which the collection loads.
            Assert.Equal({"Lea", "Zoe"}, projekt.ProjektMitarbeiterZuordnung.Select(Function(z) z.Mitarbeiter.Vorname).OrderBy(Function(v) v))
            Assert.All(projekt.ProjektMitarbeiterZuordnung, Sub(z) Assert.Same(projekt, z.Projekte))
            Assert.Empty(db.Mitarbeiter.Single(Function(m) m.Vorname = "Zoe").Leitet)
        End Using
    End Sub

    <Fact>
    Public Sub NamenVerlangenEinenWertUndDerSchlüsselBleibtFest()
        ' Nothing for either name throws ConstraintException inside the factory, before any object
        ' is returned.
        Assert.Throws(Of ConstraintException)(Sub() Mitarbeiter.CreateMitarbeiter(0, Nothing, "Max"))
        Assert.Throws(Of ConstraintException)(Sub() Mitarbeiter.CreateMitarbeiter(0, "Muster", Nothing))

        Using db As New modelFirstAltContainer
            Dim m As Mitarbeiter = Mitarbeiter.CreateMitarbeiter(0, "Muster", "Max")
            db.AddToMitarbeiter(m)
            db.SaveChanges()
            Dim schlüssel As Integer = m.MitarbeiterID
            ' After SaveChanges, m is tracked with its stored key; rewriting that value is
            ' allowed, while any other value throws and the key stays as it was.
            m.MitarbeiterID = schlüssel
            Assert.Throws(Of InvalidOperationException)(Sub() m.MitarbeiterID = schlüssel + 1)
            Assert.Equal(schlüssel, m.MitarbeiterID)
        End Using
    End Sub
End Class
