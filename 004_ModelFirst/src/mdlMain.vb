''' <summary>
''' Saves one project whose leader is also assigned to it as an employee. Then prints each stored
''' project in ProjektID order with its cost centre, its leader's first and last name and its
''' assignment count, and waits for one input line.
''' </summary>
Module mdlMain
    Sub Main()
        Using db As New modelFirstAltContainer
            'Ein Projekt mit seinem Leiter, der ihm auch zugeordnet wird
            Dim leiter As Mitarbeiter = Mitarbeiter.CreateMitarbeiter(0, "Mustermann", "Erika")
            Dim projekt As Projekte = Projekte.CreateProjekte(0, "Neues Projekt", 4711)
            projekt.Leiter = leiter
            ' The links come from the navigation properties set next, and adding projekt brings
            ' leiter and zuordnung into the context with it.
            Dim zuordnung As ProjektMitarbeiterZuordnung = ProjektMitarbeiterZuordnung.CreateProjektMitarbeiterZuordnung(0, 0)
            zuordnung.Projekte = projekt
            zuordnung.Mitarbeiter = leiter
            db.Projekte.AddObject(projekt)
            db.SaveChanges()

            Dim abfrage = From p In db.Projekte
                          Order By p.ProjektID
                          Select p.Beschreibung, p.Kostenstelle, p.Leiter.Vorname, p.Leiter.Nachname,
                                 Anzahl = p.ProjektMitarbeiterZuordnung.Count()
            For Each p In abfrage
                Console.WriteLine("{0} (Kostenstelle {1}): Leiter {2} {3}, {4} Mitarbeiter",
                                  p.Beschreibung, p.Kostenstelle, p.Vorname, p.Nachname, p.Anzahl)
            Next
        End Using

        Console.WriteLine()
        Console.WriteLine("Taste drücken zum Beenden!")
        Console.ReadLine()
    End Sub
End Module
