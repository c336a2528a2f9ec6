' Loads three tables from a local SQL Server database into in-memory lists with SqlDataReader,
' then runs LINQ queries over those lists and prints each result as a fixed-width console table.
' Main drives everything in order: each Get routine fills its module-level list just before the
' query that reads it, so a query run earlier would see an empty list. A query can also call an
' ordinary function, as shown with freight adjustment. Three small routines at the end run LINQ
' and initializer syntax over data built in code, with no database.
Imports System.Linq
Imports System.Data.SqlClient

Module Module1

    ''' <summary>
    ''' Windows integrated authentication against the local default instance, so no user name or
    ''' password is passed; every Get routine opens its own connection with this string.
    ''' </summary>
    Private strConn As String = "Server=localhost;Database=Northwind;Integrated Security=SSPI"
    ''' <summary>
    ''' These lists are only appended to, so calling a Get routine twice duplicates its rows.
    ''' </summary>
    Private Customers As New List(Of Customer)
    Private Orders As New List(Of Order)
    Private Products As New List(Of Product)

    ''' <summary>
    ''' Prints four reports in sequence, then the in-code samples, and waits for Enter so the
    ''' console stays open.
    ''' </summary>
    Public Sub Main()

        Console.WriteLine("Northwind Customers in USA" & vbCrLf)
        Console.WriteLine("ID    Company Name                             Contact Name")
        Console.WriteLine("----- ---------------------------------------- -----------------------------")

        GetCustomers()
        ' The query runs against whatever GetCustomers managed to add; if the load failed, the
        ' loop simply prints nothing under the header.
        For Each cust In From c In Customers _
         Where c.Country = "USA" _
         Select c
            ' Negative widths left-align and pad, so an ID of five characters fills six columns;
            ' longer values are not cut and push the next column right.
            Console.WriteLine("{0, -6}{1, -41}{2, -31}", cust.CustomerID, cust.CompanyName, cust.ContactName)
        Next

        Console.WriteLine(vbCrLf & "Northwind Orders for Shipment to USA" & vbCrLf)
        Console.WriteLine("OrderID CustID EmpID  OrderDate  Req'dDate   ShipDate ShipVia Freight")
        Console.WriteLine("-----   -----  --    ---------- ---------- ---------- --      -------")

        GetOrders()
        ' Sorts by customer ID first, and by order ID only among orders of the same customer.
        For Each ord In From o In Orders _
         Where o.ShipCountry = "USA" _
         Order By o.CustomerID, o.OrderID _
         Select o

            ' Positive widths right-align, ":d" gives the short date and ":c2" currency with two
            ' decimals. A RequiredDate or ShippedDate with no value formats as an empty string
            ' padded to its width.
            Console.WriteLine("{0, -8}{1, -7}{2, 2}{3, 14:d}{4, 11:d}{5, 11:d}{6, 3}{7, 13:c2}" _
              , ord.OrderID, ord.CustomerID, ord.EmployeeID, ord.OrderDate _
              , ord.RequiredDate, ord.ShippedDate, ord.ShipVia, ord.Freight)
        Next

        Console.WriteLine(vbCrLf & "Northwind Products Not Discontinued" & vbCrLf)
        Console.WriteLine("ID ProductName                              VendID CatID QuantityPerUnit      ")
        Console.WriteLine("-- ---------------------------------------- --     --    -------------------- ")

        GetProducts()
        ' The comparison to False keeps every product whose Discontinued flag was read as False,
        ' then sorts them by name.
        For Each prod In From p In Products _
         Where p.Discontinued = False _
         Order By p.ProductName _
         Select p

            Console.WriteLine("{0, 2} {1, -41}{2, 2}     {3,2}    {4, -21}" _
              , prod.ProductID, prod.ProductName, prod.SupplierID _
              , prod.CategoryID, prod.QuantityPerUnit, prod.UnitPrice, prod.UnitsInStock _
              , prod.UnitsOnOrder, prod.ReorderLevel, prod.Discontinued)
        Next

        Console.WriteLine(vbCrLf & "Query 'Expression Service' (similar to the Jet Expression Service)" & vbCrLf)
        ' The function is called once per matching order as the loop enumerates, in list order,
        ' since no Order By is given.
        For Each c In From o In Orders _
         Where o.ShipCountry = "Canada" _
         Select decFixFreight(o.ShipVia, o.Freight)
            Console.WriteLine("Adjusted Freight: {0, 10}", c)
        Next

        SimpleListOfCustomers()
        PrimeNumbers()
        ObjectInitializers()

        Console.WriteLine(vbCrLf & "Press any key to exit ...")
        Console.ReadLine()

    End Sub

    ''' <summary>
    ''' Scales freight by a shipper-specific factor, e.g. 10.00 with ship method 2 gives 10.00 * 1.2
    ''' = 12.000. When the freight has no value, no Return runs and the function yields Nothing,
    ''' which prints as blank.
    ''' </summary>
    Public Function decFixFreight(ByVal intShipVia As Integer, ByVal decFreight As Decimal?) As Decimal?

        If decFreight.HasValue Then

            Select Case intShipVia
                Case 1  ' increase UPS freight by 10%
                    Return decFreight * CDec(1.1)

                Case 2  ' increase Federal Express freight by 20%
                    Return decFreight * CDec(1.2)

                Case 3  ' increase Postal Service freight by 30%
                    Return decFreight * CDec(1.3)

                ' Any other ship method returns the freight unchanged.
                Case Else  ' no other shippers handle shipments to Canada
                    Return decFreight

            End Select

        End If

    End Function

    ''' <summary>
    ''' Copies every row of the table into Customers, mapping columns purely by position, so the
    ''' table's column order must match the Case numbers. Columns past position 10 are ignored, and
    ''' a table with fewer columns leaves the rest of the fields Nothing.
    ''' </summary>
    Public Sub GetCustomers()

        Dim dbConn As SqlConnection
        Dim dbCmd As SqlCommand
        Dim drd As SqlDataReader

        dbConn = New SqlConnection(strConn)
        dbCmd = New SqlCommand("SELECT * FROM Customers", dbConn)

        Try

            Dim objItems() As Object

            dbConn.Open()
            drd = dbCmd.ExecuteReader()

            With drd

                ' With no rows the list is left as it was.
                If .HasRows Then

                    ' Sized once to the column count; GetValues overwrites every element on each
                    ' row, so the array can be reused.
                    ReDim objItems(.FieldCount - 1)

                    Do While (.Read)

                        .GetValues(objItems)
                        ' A new object per row is needed because the list stores references;
                        ' reusing one object would make every entry the last row.
                        Dim objCustomer As New Customer

                        For fld As Int32 = 0 To objItems.Length - 1

                            Select Case fld
                                Case 0
                                    ' ToString turns a DBNull column into an empty string, so
                                    ' missing text values become "" rather than Nothing.
                                    objCustomer.CustomerID = objItems(fld).ToString
                                Case 1
                                    objCustomer.CompanyName = objItems(fld).ToString
                                Case 2
                                    objCustomer.ContactName = objItems(fld).ToString
                                Case 3
                                    objCustomer.ContactTitle = objItems(fld).ToString
                                Case 4
                                    objCustomer.Address = objItems(fld).ToString
                                Case 5
                                    objCustomer.City = objItems(fld).ToString
                                Case 6
                                    objCustomer.Region = objItems(fld).ToString
                                Case 7
                                    objCustomer.PostalCode = objItems(fld).ToString
                                Case 8
                                    objCustomer.Country = objItems(fld).ToString
                                Case 9
                                    objCustomer.Phone = objItems(fld).ToString
                                Case 10
                                    objCustomer.Fax = objItems(fld).ToString

                            End Select

                        Next

                        Customers.Add(objCustomer)

                    Loop

                End If

                .Close()
                drd = Nothing

            End With

        Catch exc As Exception

            ' Any open or read error is reported in a message box and the routine returns with
            ' whatever rows were added before the failure.
            MsgBox(exc.Message)

        Finally

            ' Runs on success and failure alike, so the connection is released in both cases.
            dbConn.Close()
            dbConn.Dispose()
            dbCmd.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Same load pattern as GetCustomers, but the column list is named explicitly, so the Case
    ''' numbers follow the SELECT order, not the table's layout.
    ''' </summary>
    Public Sub GetOrders()

        Dim dbConn As SqlConnection
        Dim dbCmd As SqlCommand
        Dim drd As SqlDataReader

        dbConn = New SqlConnection(strConn)
        dbCmd = New SqlCommand("SELECT OrderID, CustomerID, EmployeeID, OrderDate, RequiredDate, ShippedDate, ShipVia" & _
                                ", Freight, ShipCountry" & _
                                " FROM Orders", dbConn)

        Try

            Dim objItems() As Object

            dbConn.Open()
            drd = dbCmd.ExecuteReader()

            With drd

                If .HasRows Then

                    ReDim objItems(.FieldCount - 1)

                    Do While (.Read)

                        .GetValues(objItems)
                        Dim objOrder As New Order

                        For fld As Int32 = 0 To objItems.Length - 1

                            Select Case fld
                                Case 0
                                    ' Numeric columns are assigned straight from Object and rely
                                    ' on implicit conversion to the field's type.
                                    objOrder.OrderID = objItems(fld)
                                Case 1
                                    objOrder.CustomerID = objItems(fld).ToString
                                Case 2
                                    objOrder.EmployeeID = objItems(fld)
                                Case 3
                                    objOrder.OrderDate = objItems(fld)
                                Case 4
                                    ' Nullable columns are checked for DBNull first, because
                                    ' converting DBNull to a date or decimal would throw; Nothing
                                    ' leaves the nullable field without a value.
                                    If IsDBNull(objItems(fld)) Then
                                        objOrder.RequiredDate = Nothing
                                    Else
                                        objOrder.RequiredDate = CDate(objItems(fld))
                                    End If
                                Case 5
                                    If IsDBNull(objItems(fld)) Then
                                        objOrder.ShippedDate = Nothing
                                    Else
                                        objOrder.ShippedDate = CDate(objItems(fld))
                                    End If
                                Case 6
                                    objOrder.ShipVia = objItems(fld)
                                Case 7
                                    If IsDBNull(objItems(fld)) Then
                                        objOrder.Freight = Nothing
                                    Else
                                        objOrder.Freight = CDec(objItems(fld))
                                    End If
                                Case 8
                                    objOrder.ShipCountry = objItems(fld).ToString

                            End Select

                        Next

                        Orders.Add(objOrder)

                    Loop

                End If

                .Close()
                drd = Nothing

            End With

        Catch exc As Exception

            MsgBox(exc.Message)

        Finally

            dbConn.Close()
            dbConn.Dispose()
            dbCmd.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Reads every product column by position into Products, using the same open, read, close
    ''' sequence as the other loaders.
    ''' </summary>
    Public Sub GetProducts()

        Dim dbConn As SqlConnection
        Dim dbCmd As SqlCommand
        Dim drd As SqlDataReader

        dbConn = New SqlConnection(strConn)
        dbCmd = New SqlCommand("SELECT * FROM Products", dbConn)

        Try

            Dim objItems() As Object

            dbConn.Open()
            drd = dbCmd.ExecuteReader()

            With drd

                If .HasRows Then

                    ReDim objItems(.FieldCount - 1)

                    Do While (.Read)

                        .GetValues(objItems)
                        Dim objProduct As New Product

                        For fld As Int32 = 0 To objItems.Length - 1

                            Select Case fld
                                Case 0
                                    objProduct.ProductID = objItems(fld)
                                Case 1
                                    objProduct.ProductName = objItems(fld).ToString
                                Case 2
                                    objProduct.SupplierID = objItems(fld)
                                Case 3
                                    objProduct.CategoryID = objItems(fld)
                                Case 4
                                    objProduct.QuantityPerUnit = objItems(fld).ToString
                                Case 5
                                    ' Values go in without a DBNull check, so each of these
                                    ' columns must hold a value for the implicit conversion to
                                    ' succeed.
                                    objProduct.UnitPrice = objItems(fld)
                                Case 6
                                    objProduct.UnitsInStock = objItems(fld)
                                Case 7
                                    objProduct.UnitsOnOrder = objItems(fld)
                                Case 8
                                    objProduct.ReorderLevel = objItems(fld)
                                Case 9
                                    ' A bit column arrives as a Boolean, which the filter in Main
                                    ' compares with False.
                                    objProduct.Discontinued = objItems(fld)

                            End Select

                        Next

                        Products.Add(objProduct)

                    Loop

                End If

                .Close()
                drd = Nothing

            End With

        Catch exc As Exception

            MsgBox(exc.Message)

        Finally

            dbConn.Close()
            dbConn.Dispose()
            dbCmd.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Builds a three-item list in code and prints it twice: all entries, then only those whose
    ''' name equals the literal in the Where clause.
    ''' </summary>
    Public Sub SimpleListOfCustomers()
        ' From VBTeam

        Dim CustomerList As New List(Of TestCust)
        Dim oCustomer, oCustomer2, oCustomer3 As TestCust

        oCustomer2 = New TestCust
        oCustomer2.Name = "Nancy"
        oCustomer2.Address = "123 Main St."
        CustomerList.Add(oCustomer2)

        oCustomer3 = New TestCust
        oCustomer3.Name = "Joel"
        oCustomer3.Address = "234 Elm St."
        CustomerList.Add(oCustomer3)

        ' Reassigning the variable to a new instance leaves the previously added entry intact,
        ' since the list already holds its own reference.
        oCustomer3 = New TestCust
        oCustomer3.Name = "Billy"
        oCustomer3.Address = "456 Maple St."
        CustomerList.Add(oCustomer3)

        Console.WriteLine(vbCrLf & "Simple Customer List (from VBTeam)" & vbCrLf)
        For Each oCustomer In CustomerList
            ' Addresses such as "123 Main St." are 12 characters, wider than the 10-column field,
            ' so they print in full without trailing padding.
            Console.WriteLine("{0, -10}{1, -10}", oCustomer.Name, oCustomer.Address)
        Next

        Console.WriteLine(vbCrLf & "Select from Simple Customer List (from VBTeam)" & vbCrLf)
        For Each oCustomer In From c In CustomerList _
         Where c.Name = "Joel" _
         Select c
            Console.WriteLine("{0, -10}{1, -10}", oCustomer.Name, oCustomer.Address)
        Next

        Console.WriteLine()

    End Sub

    Public Sub PrimeNumbers()
        ' From VBTeam

        Dim PrimeNumArray() As Integer = {2, 3, 5, 7, 11, 13}

        ' The query is deferred; the filter runs when the loop enumerates it, yielding 7, 11 and
        ' 13.
        Dim PrimeNumGreaterThanFive = From p In PrimeNumArray _
         Where p > 5 _
         Select p

        Console.WriteLine(vbCrLf & "Prime Numbers > 5 (from VBTeam)" & vbCrLf)
        For Each i In PrimeNumGreaterThanFive
            Console.WriteLine(i)
        Next

        Console.WriteLine()

    End Sub

    ''' <summary>
    ''' Declares values with initializer syntax only, including a 2-by-2 string array and an array
    ''' of mixed types; nothing is printed.
    ''' </summary>
    Public Sub ObjectInitializers()
        ' From VBTeam

        Dim a As Integer = 1, b As Double = 1.2
        Dim e As String = "Hello"
        Dim c1() As Integer = New Integer() {1, 2, 3}
        Dim c2(,) As String = New String(,) {{"Fred", "Barney"}, {"George", "Judy"}}
        Dim c3() As System.Text.StringBuilder = New System.Text.StringBuilder() {New System.Text.StringBuilder, New System.Text.StringBuilder}
        Dim d() As Object = New Object() {"Fred", 10}

    End Sub

    ''' <summary>
    ''' Field order matches the column positions that GetCustomers maps in its Select Case.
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
    ''' RequiredDate, ShippedDate and Freight are nullable because GetOrders maps DBNull in those
    ''' columns to Nothing.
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
    ''' Int16 fields take the small integer stock and reorder columns that GetProducts assigns by
    ''' position.
    ''' </summary>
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
    ''' A plain two-field type for the in-code list, with no link to the database.
    ''' </summary>
    Public Class TestCust
        ' From VBTeam

        Public Name As String
        Public Address As String

    End Class

End Module
