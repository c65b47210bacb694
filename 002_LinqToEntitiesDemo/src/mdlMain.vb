''' <summary>
''' Prints every vendor with ActiveFlag set, in name order, with its account number, each followed
''' by the address line and city of its vendor addresses, then waits for one input line.
''' </summary>
Module mdlMain
    Sub Main()
        Using db As New AdventureWorksEntities
            'LINQ to Entities: die aktiven Lieferanten, nach Namen geordnet
            Dim lieferanten = From v In db.Vendor
                              Where v.ActiveFlag
                              Order By v.Name
                              Select v

            For Each v In lieferanten
                Console.WriteLine("{0} ({1})", v.Name, v.AccountNumber)
                ' The addresses load lazily for each vendor, while the Using block still keeps the
                ' context open.
                For Each va In v.VendorAddress
                    Console.WriteLine("    {0}, {1}", va.Address.AddressLine1, va.Address.City)
                Next
            Next
        End Using

        Console.WriteLine()
        Console.WriteLine("Taste drücken zum Beenden!")
        Console.ReadLine()
    End Sub
End Module
