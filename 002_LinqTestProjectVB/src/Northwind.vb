' Loads four Northwind tables from SQL Server into in-memory lists of plain classes, with one
' loader method per table. Each loader opens its own connection, runs a query, reads each row into
' an object array and copies the values into a new object by column position, then appends that
' object to the matching public list. The loaders share only the connection string and do not
' depend on one another, so they can run in any order. Errors are caught and shown in a message
' box instead of being passed to the caller.
Imports System.Data.SqlClient

Public Class Northwind
    ''' <summary>
    ''' Every loader builds its connection from this string; Integrated Security=SSPI signs in with
    ''' the Windows account of the running process.
    ''' </summary>
    Dim strConn As String = "Server=localhost;Database=Northwind;Integrated Security=SSPI"

    ''' <summary>
    ''' Every field is text, filled from columns 0 to 10 of SELECT * in table order; null columns
    ''' arrive as empty strings, not Nothing.
    ''' </summary>
    Public Class Customer
        Public CustomerID As String
        Public CompanyName As String
        Public ContactName As String
        Public ContactTitle As String
        Public Address As String
        Public City As String
        Public Region As String
        Public PostalCode As String
        Public Country As String
        Public Phone As String
        Public Fax As String
    End Class

    ''' <summary>
    ''' The three nullable fields are the only ones the loader checks for DBNull; the other
    ''' value-type fields need a non-null column.
    ''' </summary>
    Public Class Order
        Public OrderID As Integer
        Public CustomerID As String
        Public EmployeeID As Integer
        Public OrderDate As Date
        Public RequiredDate As Date?
        Public ShippedDate As Date?
        Public ShipVia As Integer
        Public Freight As Decimal?
        Public ShipCountry As String
    End Class

    ''' <summary>
    ''' One row of the order items table, linking an order to a product with its price, quantity and
    ''' discount.
    ''' </summary>
    Public Class Item
        Public OrderID As Integer
        Public ProductID As Integer
        Public UnitPrice As Decimal
        Public Quantity As Int16
        Public discount As Decimal
    End Class

    Public Class Product
        Public ProductID As Integer
        Public ProductName As String
        Public SupplierID As Integer
        Public CategoryID As Integer
        Public QuantityPerUnit As String
        Public UnitPrice As Decimal
        Public UnitsInStock As Int16
        Public UnitsOnOrder As Int16
        Public ReorderLevel As Int16
        Public Discontinued As Boolean
    End Class

    ''' <summary>
    ''' The loaders append to these lists but never clear them, so each list must be assigned before
    ''' its loader runs, and a second call adds every row again.
    ''' </summary>
    Public Customers As List(Of Customer)
    Public Orders As List(Of Order)
    Public Items As List(Of Item)
    Public Products As List(Of Product)

#Region "Collections"
    Public Sub GetCustomers()
        Dim connNorthwind As New SqlConnection(strConn)
        ' SELECT * ties the Case numbers below to the table's column order; columns past index 10
        ' are ignored, and if there are fewer columns the later fields stay Nothing.
        Dim cmdCustomers As New SqlCommand("SELECT * FROM Customers", connNorthwind)

        Try
            connNorthwind.Open()
            Dim dr As SqlDataReader = cmdCustomers.ExecuteReader

            With dr
                If .HasRows Then
                    Dim i As Object()
                    ' ReDim takes an upper bound, so FieldCount 11 gives indexes 0 to 10; the
                    ' array is allocated once and reused because GetValues overwrites it for each
                    ' row.
                    ReDim i(.FieldCount - 1)
                    While .Read
                        .GetValues(i)
                        ' A new object is needed for each row because the list stores references;
                        ' reusing one object would leave every entry pointing at the last row.
                        Dim customerTemp As New Customer
                        For k As Integer = 0 To i.Length - 1
                            Select Case k
                                Case 0
                                    customerTemp.CustomerID = i(k).ToString
                                Case 1
                                    customerTemp.CompanyName = i(k).ToString
                                Case 2
                                    customerTemp.ContactName = i(k).ToString
                                Case 3
                                    customerTemp.ContactTitle = i(k).ToString
                                Case 4
                                    customerTemp.Address = i(k).ToString
                                Case 5
                                    customerTemp.City = i(k).ToString
                                Case 6
                                    ' DBNull.ToString returns an empty string, so a customer with
                                    ' no region gets "" rather than Nothing.
                                    customerTemp.Region = i(k).ToString
                                Case 7
                                    customerTemp.PostalCode = i(k).ToString
                                Case 8
                                    customerTemp.Country = i(k).ToString
                                Case 9
                                    customerTemp.Phone = i(k).ToString
                                Case 10
                                    customerTemp.Fax = i(k).ToString
                            End Select
                        Next
                        Customers.Add(customerTemp)
                    End While
                End If
                ' Closes only the reader; the connection is closed in Finally.
                .Close()
            End With
        Catch ex As Exception
            ' The error is shown but not rethrown, so rows added before the failure stay in the
            ' list and the caller gets no exception.
            MsgBox(ex.Message)
        Finally
            ' Runs whether the load succeeds or fails, so the connection and command are always
            ' released.
            connNorthwind.Close()
            connNorthwind.Dispose()
            cmdCustomers.Dispose()
        End Try
    End Sub

    Public Sub GetOrders()
        Dim connNorthwind As New SqlConnection(strConn)
        ' Naming the columns fixes their positions, so the Case numbers below match this list and
        ' not the table's physical column order.
        Dim cmdOrders As New SqlCommand("SELECT OrderID, CustomerID, EmployeeID, OrderDate, RequiredDate, ShippedDate, ShipVia, Freight, ShipCountry FROM Orders", connNorthwind)

        Try
            connNorthwind.Open()
            Dim dr As SqlDataReader = cmdOrders.ExecuteReader()

            With dr
                If .HasRows Then
                    Dim i As Object()
                    ReDim i(.FieldCount - 1)
                    While .Read()
                        .GetValues(i)
                        Dim orderTemp As New Order
                        For k As Integer = 0 To i.Length - 1
                            Select Case k
                                Case 0
                                    ' Assigning straight from Object depends on implicit
                                    ' conversion; a DBNull in an unchecked column such as this one
                                    ' throws InvalidCastException, which ends the load in the
                                    ' Catch.
                                    orderTemp.OrderID = i(k)
                                Case 1
                                    orderTemp.CustomerID = i(k).ToString
                                Case 2
                                    orderTemp.EmployeeID = i(k)
                                Case 3
                                    orderTemp.OrderDate = i(k)
                                Case 4
                                    ' The DBNull check leaves the nullable date without a value
                                    ' (HasValue False); an order whose RequiredDate column is null
                                    ' ends up with no RequiredDate instead of causing a failed
                                    ' conversion.
                                    If IsDBNull(i(k)) Then
                                        orderTemp.RequiredDate = Nothing
                                    Else
                                        orderTemp.RequiredDate = i(k)
                                    End If
                                Case 5
                                    If IsDBNull(i(k)) Then
                                        orderTemp.ShippedDate = Nothing
                                    Else
                                        orderTemp.ShippedDate = i(k)
                                    End If
                                Case 6
                                    orderTemp.ShipVia = i(k)
                                Case 7
                                    ' A null Freight is kept as an empty Decimal? rather than
                                    ' zero, so "no freight recorded" stays distinct from a freight
                                    ' of 0.
                                    If IsDBNull(i(k)) Then
                                        orderTemp.Freight = Nothing
                                    Else
                                        orderTemp.Freight = i(k)
                                    End If
                                Case 8
                                    orderTemp.ShipCountry = i(k).ToString
                            End Select
                        Next
                        Orders.Add(orderTemp)
                    End While
                End If
                .Close()
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            connNorthwind.Close()
            connNorthwind.Dispose()
            cmdOrders.Dispose()
        End Try
    End Sub

    Public Sub GetItems()
        Dim connNorthwind As New SqlConnection(strConn)
        ' The brackets are required because the table name contains a space.
        Dim cmdItems As New SqlCommand("SELECT * FROM [Order Items]", connNorthwind)

        Try
            connNorthwind.Open()
            Dim dr As SqlDataReader = cmdItems.ExecuteReader

            With dr
                If .HasRows Then
                    Dim i As Object()
                    ReDim i(.FieldCount - 1)
                    While .Read
                        .GetValues(i)
                        Dim ItemTemp As New Item
                        ' Positions 0 to 4 are mapped; any further columns returned by SELECT *
                        ' are skipped.
                        For k As Integer = 0 To i.Length - 1
                            Select Case k
                                Case 0
                                    ItemTemp.OrderID = i(k)
                                Case 1
                                    ItemTemp.ProductID = i(k)
                                Case 2
                                    ItemTemp.UnitPrice = i(k)
                                Case 3
                                    ' Quantity is Int16, so the value must fit between -32768 and
                                    ' 32767 or the conversion throws OverflowException.
                                    ItemTemp.Quantity = i(k)
                                Case 4
                                    ItemTemp.discount = i(k)
                            End Select
                        Next
                        Items.Add(ItemTemp)
                    End While
                End If
                .Close()
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            connNorthwind.Close()
            connNorthwind.Dispose()
            cmdItems.Dispose()
        End Try
    End Sub

    Public Sub GetProducts()
        Dim connNorthwind As New SqlConnection(strConn)
        ' As with Customers, SELECT * makes the mapping below depend on the table's column order,
        ' here positions 0 to 9.
        Dim cmdProducts As New SqlCommand("SELECT * FROM Products", connNorthwind)

        Try
            connNorthwind.Open()
            Dim dr As SqlDataReader = cmdProducts.ExecuteReader

            With dr
                If .HasRows Then
                    Dim i As Object()
                    ReDim i(.FieldCount - 1)
                    While .Read
                        .GetValues(i)
                        Dim ProductTemp As New Product
                        For k As Integer = 0 To i.Length - 1
                            Select Case k
                                Case 0
                                    ProductTemp.ProductID = i(k)
                                Case 1
                                    ProductTemp.ProductName = i(k).ToString
                                Case 2
                                    ProductTemp.SupplierID = i(k)
                                Case 3
                                    ProductTemp.CategoryID = i(k)
                                Case 4
                                    ProductTemp.QuantityPerUnit = i(k).ToString
                                Case 5
                                    ProductTemp.UnitPrice = i(k)
                                Case 6
                                    ' The three stock counts are Int16 fields, so each value has
                                    ' to fit the Short range.
                                    ProductTemp.UnitsInStock = i(k)
                                Case 7
                                    ProductTemp.UnitsOnOrder = i(k)
                                Case 8
                                    ProductTemp.ReorderLevel = i(k)
                                Case 9
                                    ' Converts the column value to Boolean; a DBNull here would
                                    ' throw and end the load like the other unchecked columns.
                                    ProductTemp.Discontinued = i(k)
                            End Select
                        Next
                        Products.Add(ProductTemp)
                    End While
                End If
                ' On an empty table HasRows is False, nothing is added, and the reader is still
                ' closed here.
                .Close()
            End With
        Catch ex As Exception
            ' As in the other loaders, the message is the only sign of failure; the products read
            ' so far remain in the list.
            MsgBox(ex.Message)
        Finally
            connNorthwind.Close()
            connNorthwind.Dispose()
            cmdProducts.Dispose()
        End Try
    End Sub
#End Region
End Class
