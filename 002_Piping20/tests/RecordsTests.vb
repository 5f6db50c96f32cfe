Public Class RecordsTests

    <Fact>
    Public Sub SavedCustomersAreFoundByCustomerLookUp()
        Dim book As New AddressBook()
        Dim first As Address = book.AddAddress()
        first.CustomerNumber = "1"
        first.CompanyName = "Acme Cooling"
        first.LastName = "Smith"
        Dim second As Address = book.AddAddress()
        second.CustomerNumber = "2"
        second.CompanyName = "Polar Air"
        second.City = "Fargo"
        book.Save(Path.Combine(Environment.CurrentDirectory, "Customer.xml"))

        Dim lookUp As New RPCalcXmlDataSet()
        Assert.Equal("Polar Air", lookUp.CustomerLookUp("CustomerNumber", "2", "CompanyName", "Address", "Customer.xml", "Customer.xsd"))
        Assert.Equal("Smith", lookUp.CustomerLookUp("CustomerNumber", "1", "LastName", "Address", "Customer.xml", "Customer.xsd"))
        Assert.Equal("", lookUp.CustomerLookUp("CustomerNumber", "3", "CompanyName", "Address", "Customer.xml", "Customer.xsd"))
    End Sub

End Class
