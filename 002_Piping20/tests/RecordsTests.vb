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

Public Class LookUpTests

    <Fact>
    Public Sub FitReadsTheRowByPosition()
        Dim lookUp As New RPCalcXmlDataSet()
        Assert.Equal(0.875F, lookUp.FIT(6, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd"))
        Assert.Equal(0.785F, lookUp.FIT(6, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd"))
    End Sub

    <Fact>
    Public Sub RefrigCalcFindsExactRowNoneOrNearestBelow()
        Dim lookUp As New RPCalcXmlDataSet()
        Assert.Equal("1.025", lookUp.RefrigCalc("OdIn", "1.125", "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd"))
        Assert.Equal("", lookUp.RefrigCalc("OdIn", "1", "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd"))
        Assert.Equal("0.785", lookUp.RefrigCalc("LessThan", "OdIn", "1", "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd"))
        Assert.Equal("", lookUp.RefrigCalc("LessThan", "OdIn", "0.25", "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd"))
        Assert.Equal("1.265", lookUp.RefrigTestCalc("GreaterThan", "OdIn", "1", "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd", 1))
    End Sub

    <Fact>
    Public Sub RndnbrRoundsToTheDigitsAsked()
        Dim func As New RpFunc()
        Assert.Equal(12.3, func.RNDNBR(12.34F, 1), 6)
        Assert.Equal(3.0, func.RNDNBR(2.5))
    End Sub

End Class
