' Holds two customers, finds one by its ID and writes the dataset as XML.
Module Program
    Sub Main()
        ' The typed set builds its Customer table when constructed, so rows can be added at once
        ' without defining any columns.
        Dim customers As New CustomerDataSetSchema
        ' AddCustomerRow takes one value per column, in column order, and the first value is the
        ' ID key.
        customers.Customer.AddCustomerRow(1, 100, "Alpine Ski House", "Ann", "Lee", "Ms", "Owner", 12500D, "1 Main St", "", "Seattle", "WA", "USA", "98101", "ann@alpine.test", "alpine.test", "555-0100", "555-0101")
        customers.Customer.AddCustomerRow(2, 200, "Coho Winery", "Ben", "Ortiz", "Mr", "Buyer", 8300.75D, "9 Vine Rd", "", "Napa", "CA", "USA", "94558", "ben@coho.test", "coho.test", "555-0200", "555-0201")

        ' The lookup goes by the key; for an ID not in the table it returns Nothing, and the field
        ' reads below would then fail.
        Dim found = customers.Customer.FindByCustomer_ID(2)
        Console.WriteLine("Found customer {0}: {1}, {2} {3} ({4}), {5}, {6}, sales {7}",
                          found.Customer_ID, found.Customer_Name, found.Contact_First_Name,
                          found.Contact_Last_Name, found.Contact_Position, found.City, found.Country,
                          found._Last_Year_s_Sales)

        ' Writes the set's rows to standard output as XML.
        customers.WriteXml(Console.Out)
        Console.WriteLine()
    End Sub
End Module
