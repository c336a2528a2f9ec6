Imports System.Text.RegularExpressions
Imports Xunit
Imports DLinqTestProjectVB

' Needs the Northwind SQL Server stand-in running (README).
Public Class DLinqTests

    Private Shared Function Section(ByVal text As String, ByVal title As String, ByVal nextTitle As String) As String
        Dim start = text.IndexOf(title)
        Return text.Substring(start, text.IndexOf(nextTitle, start) - start)
    End Function

    Private Shared Function FirstWords(ByVal text As String, ByVal pattern As String) As String()
        Return Regex.Matches(text, pattern, RegexOptions.Multiline).Cast(Of Match).Select(Function(m) m.Groups(1).Value).ToArray
    End Function

    ' A message box that a load shows for its error closes as it opens, where a test would wait for a
    ' click.
    Friend Shared Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each box In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).Where(Function(f) f.Modal).ToList
            box.Close()
        Next
    End Sub

    ' A copy of order 10252 (GREAT, USA) with no RequiredDate and no Freight; returns its OrderID.
    Friend Shared Function AddOrderWithoutRequiredDateAndFreight() As Object
        SmartClientTests.ReadBack("INSERT INTO Orders (CustomerID, EmployeeID, OrderDate, ShipVia, ShipCountry) SELECT CustomerID, EmployeeID, OrderDate, ShipVia, ShipCountry FROM Orders WHERE OrderID = @id", 10252)
        Return SmartClientTests.ReadBack("SELECT MAX(OrderID) FROM Orders WHERE CustomerID = @id", "GREAT")
    End Function

    <Fact>
    Public Sub MainPrintsTheFourReportsAndTheDemosThenWaitsForEnter()
        Dim output As New IO.StringWriter
        Dim input As New IO.StringReader(vbLf)
        Dim oldOut = Console.Out, oldIn = Console.In
        Dim orderWithoutRequiredDateAndFreight = AddOrderWithoutRequiredDateAndFreight()
        Console.SetOut(output)
        Console.SetIn(input)
        AddHandler System.Windows.Forms.Application.Idle, AddressOf CloseMessageBoxes
        Try
            Module1.Main()
        Finally
            RemoveHandler System.Windows.Forms.Application.Idle, AddressOf CloseMessageBoxes
            Console.SetOut(oldOut)
            Console.SetIn(oldIn)
            SmartClientTests.ReadBack("DELETE FROM Orders WHERE OrderID = @id", orderWithoutRequiredDateAndFreight)
        End Try
        Dim text = output.ToString

        Dim customers = Section(text, "Northwind Customers in USA", "Northwind Orders")
        Assert.Equal({"RATTC", "GREAT", "HILLS", "LAKES"}, FirstWords(customers, "^([A-Z]{5}) "))
        Assert.Contains("RATTC Rattlesnake Canyon Grocery               Paula Wilson", customers)

        ' Ordered by CustomerID, then OrderID; 10258 is not shipped yet.
        Dim orders = Section(text, "Northwind Orders for Shipment to USA", "Northwind Products")
        Assert.Equal({"10252", CStr(orderWithoutRequiredDateAndFreight), "10257", "10258", "10250", "10255", "10262"}, FirstWords(orders, "^(\d{5}) "))

        Dim products = Section(text, "Northwind Products Not Discontinued", "Query 'Expression Service'")
        Assert.Equal({"Alpine Cheese", "Blackberry Jam", "Coastal Coffee", "Dried Apples", "Fjord Salmon", "Herb Tea"},
                     FirstWords(products, "^ ?\d+ (\S.*?\S)\s{2,}"))

        ' Canada's freight 41.34 by ShipVia 1, 58.17 by 3, 13.97 by 2 and 55.09 by 1.
        Dim freight = Section(text, "Query 'Expression Service'", "Simple Customer List")
        Assert.Equal({"45.474", "75.621", "16.764", "60.599"},
                     FirstWords(freight, "Adjusted Freight:\s+(\d+\.\d{3})0*\s*$"))

        Assert.Contains("Joel      234 Elm St.", Section(text, "Select from Simple Customer List", "Prime Numbers"))
        Assert.Equal({"7", "11", "13"}, FirstWords(Section(text, "Prime Numbers > 5", "Press any key"), "^(\d+)\s*$"))
        Assert.EndsWith("Press any key to exit ..." & Environment.NewLine, text)
        Assert.Equal(-1, input.Peek)
    End Sub

    <Fact>
    Public Sub DecFixFreightRaisesFreightByShipper()
        Assert.Equal(110D, Module1.decFixFreight(1, 100D).Value)
        Assert.Equal(120D, Module1.decFixFreight(2, 100D).Value)
        Assert.Equal(130D, Module1.decFixFreight(3, 100D).Value)
        Assert.Equal(100D, Module1.decFixFreight(4, 100D).Value)
        Assert.Null(Module1.decFixFreight(1, Nothing))
    End Sub

End Class
