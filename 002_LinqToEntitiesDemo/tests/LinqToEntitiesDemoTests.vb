' One class: every test points |DataDirectory| at its own fresh database, so none may run beside another.
Public Class LinqToEntitiesDemoTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own database built from
    ''' AdventureWorks.sql and never sees rows saved by another test.
    ''' </summary>
    Public Sub New()
        FrischeDatenbank.Anlegen("AdventureWorks.sql", "AdventureWorks.sqlite")
    End Sub

    <Fact>
    Public Sub MainZeigtDieAktivenLieferantenNachNamenMitIhrenAdressen()
        Dim aus As New IO.StringWriter
        Console.SetOut(aus)
        ' Empty input makes the final Console.ReadLine in Main return at once instead of waiting.
        Console.SetIn(New IO.StringReader(""))

        mdlMain.Main()

        ' Kette und Ritzel has no address lines, and Altlager Handel exists but is left out by the
        ' ActiveFlag filter; Take(9) drops the empty element after the last newline.
        Assert.Equal({"Bergwerk Komponenten (BERGWERK0001)",
                      "    Schachtweg 1, Bochum",
                      "    Gleisring 40, Dortmund",
                      "Kette und Ritzel (KETTE0001)",
                      "Nordrad Teile (NORDRAD0001)",
                      "    Hafenstrasse 12, Hamburg",
                      "    Lagerweg 3, Bremen",
                      "",
                      "Taste drücken zum Beenden!"},
                     aus.ToString().Split({Environment.NewLine}, StringSplitOptions.None).Take(9).ToArray())
    End Sub

    <Fact>
    Public Sub VendorAddressErreichtLieferantUndAdresse()
        Using db As New AdventureWorksEntities
            Dim va As VendorAddress = db.VendorAddress.Single(Function(a) a.AddressID = 2)
            ' The vendor key 1 is read from the reference's EntityKey without loading the vendor,
            ' as the next assertion shows.
            Assert.Equal(1, va.VendorReference.EntityKey.EntityKeyValues.Single().Value)
            Assert.False(va.VendorReference.IsLoaded)
            ' Reading va.Vendor triggers lazy loading, after which the reference reports IsLoaded.
            Assert.Equal("Nordrad Teile", va.Vendor.Name)
            Assert.True(va.VendorReference.IsLoaded)
            Assert.Equal("Bremen", va.Address.City)
            Assert.Equal(3, va.Vendor.ProductVendor.Count)
            ' A vendor without product rows yields an empty collection, not Nothing.
            Assert.Empty(db.Vendor.Single(Function(v) v.Name = "Altlager Handel").ProductVendor)
        End Using
    End Sub

    <Fact>
    Public Sub NeuerLieferantMitAdresseWirdGespeichertUndGelesen()
        Using db As New AdventureWorksEntities
            Dim erfurt As Address = db.Address.Single(Function(a) a.City = "Erfurt")
            Dim neu As Vendor = Vendor.CreateVendor(0, "NEU0001", "Neuer Lieferant", 2, False, True, New Date(2026, 12, 16))
            Dim va As VendorAddress = VendorAddress.CreateVendorAddress(0, erfurt.AddressID, 3, New Date(2026, 12, 16))
            ' Only va.Vendor links the two objects; adding neu brings va into the context as part
            ' of its graph, so one SaveChanges stores both.
            va.Vendor = neu
            db.Vendor.AddObject(neu)
            db.SaveChanges()
        End Using

        ' A second context reads from the database, so these assertions do not see the first
        ' context's objects.
        Using db As New AdventureWorksEntities
            Dim gelesen As Vendor = db.Vendor.Single(Function(v) v.AccountNumber = "NEU0001")
            Assert.Equal("Neuer Lieferant", gelesen.Name)
            Assert.Equal(CByte(2), gelesen.CreditRating)
            Assert.Null(gelesen.PurchasingWebServiceURL)
            Assert.Equal(New Date(2026, 12, 16), gelesen.ModifiedDate)
            Assert.Equal("Marktplatz 2", Assert.Single(gelesen.VendorAddress).Address.AddressLine1)
        End Using
    End Sub

    <Fact>
    Public Sub PflichtfelderVerlangenEinenWertUndDerSchlüsselBleibtFest()
        Dim v As Vendor = Vendor.CreateVendor(0, "PRUEF0001", "Prüfung", 1, True, True, Date.Today)
        Assert.Throws(Of ConstraintException)(Sub() v.Name = Nothing)
        Assert.Throws(Of ConstraintException)(Sub() v.AccountNumber = Nothing)
        ' PurchasingWebServiceURL accepts Nothing, while the two required names throw.
        v.PurchasingWebServiceURL = Nothing

        Using db As New AdventureWorksEntities
            Dim nordrad As Vendor = db.Vendor.Single(Function(x) x.VendorID = 1)
            ' Assigning the unchanged key passes the setter's equality check; a different key on a
            ' tracked entity throws and leaves 1 in place.
            nordrad.VendorID = 1
            Assert.Throws(Of InvalidOperationException)(Sub() nordrad.VendorID = 99)
            Assert.Equal(1, nordrad.VendorID)
        End Using
    End Sub
End Class
