Imports Xunit
Imports LinqTestProjectVB

' Needs the Northwind SQL Server stand-in running (README).
Public Class LinqTests

    <Fact>
    Public Sub GetMethodsFillTheCallersListsFromTheDatabase()
        Dim nw As New Northwind
        nw.Customers = New List(Of Northwind.Customer)
        nw.Orders = New List(Of Northwind.Order)
        nw.Items = New List(Of Northwind.Item)
        nw.Products = New List(Of Northwind.Product)
        Dim orderWithoutRequiredDateAndFreight = DLinqTests.AddOrderWithoutRequiredDateAndFreight()
        AddHandler System.Windows.Forms.Application.Idle, AddressOf DLinqTests.CloseMessageBoxes
        Try
            nw.GetCustomers()
            nw.GetOrders()
            nw.GetItems()
            nw.GetProducts()
        Finally
            RemoveHandler System.Windows.Forms.Application.Idle, AddressOf DLinqTests.CloseMessageBoxes
            SmartClientTests.ReadBack("DELETE FROM Orders WHERE OrderID = @id", orderWithoutRequiredDateAndFreight)
        End Try

        Dim customer = nw.Customers.Single(Function(c) c.CustomerID = "BERGE")
        Assert.Equal("Bergen Delikatesser", customer.CompanyName)
        Assert.Equal("Norway", customer.Country)
        Assert.Equal("", customer.Region)

        Dim order = nw.Orders.Single(Function(o) o.OrderID = 10256)
        Assert.Equal("PRAIR", order.CustomerID)
        Assert.Equal(New Date(1996, 8, 13), order.RequiredDate.Value)
        Assert.Null(order.ShippedDate)
        Assert.Equal(2, order.ShipVia)
        Assert.Equal(13.97D, order.Freight.Value)
        Assert.Equal("Canada", order.ShipCountry)
        Dim copy = nw.Orders.Single(Function(o) o.OrderID = orderWithoutRequiredDateAndFreight)
        Assert.Null(copy.RequiredDate)
        Assert.Null(copy.Freight)

        Dim item = nw.Items.Single(Function(i) i.OrderID = 10250 AndAlso i.ProductID = 3)
        Assert.Equal(24D, item.UnitPrice)
        Assert.Equal(35S, item.Quantity)
        Assert.Equal(0.15D, item.discount)

        Dim product = nw.Products.Single(Function(p) p.ProductID = 5)
        Assert.Equal("Egg Noodles", product.ProductName)
        Assert.Equal(9.75D, product.UnitPrice)
        Assert.True(product.Discontinued)
    End Sub

End Class
