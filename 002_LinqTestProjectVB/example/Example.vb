Imports LinqTestProjectVB

''' <summary>
''' Example caller of the LinqTestProjectVB library: creates its four lists, fills them from the
''' Northwind database and prints the order lines shipped to Canada.
''' </summary>
Module Example

    Public Sub Main()
        Dim nw As New Northwind
        nw.Customers = New List(Of Northwind.Customer)
        nw.Orders = New List(Of Northwind.Order)
        nw.Items = New List(Of Northwind.Item)
        nw.Products = New List(Of Northwind.Product)
        nw.GetCustomers()
        nw.GetOrders()
        nw.GetItems()
        nw.GetProducts()

        Console.WriteLine("Order lines shipped to Canada" & vbCrLf)
        For Each line In From o In nw.Orders _
         Join c In nw.Customers On o.CustomerID Equals c.CustomerID _
         Join i In nw.Items On i.OrderID Equals o.OrderID _
         Join p In nw.Products On p.ProductID Equals i.ProductID _
         Where o.ShipCountry = "Canada" _
         Order By o.OrderID, p.ProductName _
         Select o.OrderID, c.CompanyName, p.ProductName, i.Quantity
            Console.WriteLine("{0, -8}{1, -41}{2, -41}{3, 5}", line.OrderID, line.CompanyName, line.ProductName, line.Quantity)
        Next
    End Sub

End Module
