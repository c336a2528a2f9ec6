Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Xunit
Imports SmartClient1

' Needs the Northwind SQL Server stand-in running (README). Each test drives its own Northwind
' form; the edits that Save Data writes touch rows no other test reads.
Public Class SmartClientTests

    ''' <summary>
    ''' Show raises the form's Load event and creates its window, so whatever the form fills on load
    ''' is in place before a test's first assertion. Each caller disposes the form through Using,
    ''' which closes it.
    ''' </summary>
    Private Shared Function OpenForm() As Northwind
        Dim frm As New Northwind
        frm.Show()
        Return frm
    End Function

    Friend Shared Function ReadBack(ByVal sql As String, ByVal id As Object) As Object
        Using conn As New SqlConnection(SmartClient1.My.MySettings.Default.NorthwindConnectionString)
            Using cmd As New SqlCommand(sql, conn)
                ' AddWithValue takes the parameter's SQL type from the .NET value, so the tests
                ' pass a String for customer IDs and an Integer for order IDs.
                cmd.Parameters.AddWithValue("@id", id)
                conn.Open()
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Setting Text alone leaves the bound row unchanged until the box validates. WriteValue on the
    ''' box's first binding pushes the text into the current row at once. The box must have at least
    ''' one binding, or DataBindings(0) throws.
    ''' </summary>
    Private Shared Sub Type(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        box.DataBindings(0).WriteValue()
    End Sub

    ' What the user types into the grid's current cell.
    Private Shared Sub Type(ByVal grid As DataGridView, ByVal text As String)
        ' BeginEdit(True) creates the editing control. Setting its text marks the cell dirty but
        ' does not commit it: the value reaches the row only when the test later moves
        ' CurrentCell, presses a key or clicks a navigator item.
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
    End Sub

    ' The user's pick from the current combo cell's list, which the list reports as committed.
    Private Shared Sub Pick(ByVal grid As DataGridView, ByVal value As Object)
        grid.BeginEdit(True)
        ' The cast only succeeds when the current cell belongs to a combo box column.
        Dim combo = CType(grid.EditingControl, ComboBox)
        combo.SelectedValue = value
        ' Setting SelectedValue from code raises SelectedIndexChanged but not
        ' SelectionChangeCommitted, which a real user pick raises. The protected
        ' OnSelectionChangeCommitted is therefore invoked by reflection. Compare
        ' PickingAProductWritesItsIDAndPriceIntoTheLine, which sets SelectedValue alone.
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(combo, {EventArgs.Empty})
    End Sub

    ' A key pressed in a grid, its cell editor or the navigator's position box, handed on as Windows
    ' Forms does: to the form's command keys and the dialog keys first, then to the control.
    Private Shared Sub Press(ByVal target As Control, ByVal key As Keys)
        ' &H100 is the Win32 WM_KEYDOWN message. Reading target.Handle creates the control's
        ' window if it has none yet.
        Dim msg = Message.Create(target.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        ' PreProcessMessage returns True when ProcessCmdKey or the dialog-key handling consumed
        ' the key. Only otherwise does the key reach the protected OnKeyDown, which is invoked by
        ' reflection.
        If Not target.PreProcessMessage(msg) Then GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {New KeyEventArgs(key)})
    End Sub

    <Fact>
    Public Sub OpeningLoadsCustomersTheirOrdersAndTheOrderLines()
        Using frm = OpenForm()
            ' BERGE is both the first customer and the first by ID, consistent with the ascending
            ' order that SortOrderButtonsSortByCustomerID restores.
            Assert.Equal(10, frm.CustomersBindingSource.Count)
            Assert.Equal("BERGE", frm.CustomerIDTextBox.Text)
            Assert.Equal("Bergen Delikatesser", frm.CompanyNameTextBox.Text)
            Dim order = frm.OrdersDataGridView.Rows(0)
            Assert.Equal(10254, order.Cells("OrderID").Value)
            ' The EmployeeID and ProductName columns display a name rather than the stored key, so
            ' these checks read FormattedValue instead of Value.
            Assert.Equal("Dorsey, Frank", order.Cells("EmployeeID").FormattedValue)
            Dim lines = frm.Order_DetailsDataGridView
            ' The lines binding source follows the current order, here order 10254, which has two
            ' lines.
            Assert.Equal(2, frm.Order_DetailsBindingSource.Count)
            Assert.Equal("Coastal Coffee", lines.Rows(0).Cells("ProductName").FormattedValue)
            Assert.Equal("Fjord Salmon", lines.Rows(1).Cells("ProductName").FormattedValue)
        End Using
    End Sub

    <Fact>
    Public Sub NavigatorMovesAndShowsThePosition()
        Using frm = OpenForm()
            frm.bindingNavigatorMoveNextItem.PerformClick()
            Assert.Equal("GREAT", frm.CustomerIDTextBox.Text)
            ' The position box is 1-based, so the second customer shows "2" beside "of 10".
            Assert.Equal("2", frm.bindingNavigatorPositionItem.Text)
            Assert.Equal("of 10", frm.bindingNavigatorCountItem.Text)
            frm.bindingNavigatorMoveLastItem.PerformClick()
            Assert.Equal("ZOCAL", frm.CustomerIDTextBox.Text)
            frm.bindingNavigatorMovePreviousItem.PerformClick()
            Assert.Equal("SOLEI", frm.CustomerIDTextBox.Text)
            Assert.Equal("9", frm.bindingNavigatorPositionItem.Text)
            frm.bindingNavigatorMoveFirstItem.PerformClick()
            Assert.Equal("BERGE", frm.CustomerIDTextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveDataWritesEditsAndAddedAndDeletedCustomers()
        Using frm = OpenForm()
            ' Find returns the index of the LAKES row. Setting Position makes it current, and the
            ' orders and lines grids then show its orders and the first order's lines.
            frm.CustomersBindingSource.Position = frm.CustomersBindingSource.Find("CustomerID", "LAKES")
            Type(frm.ContactTitleTextBox, "Owner")
            frm.OrdersDataGridView.Rows(0).Cells("ShipCity").Value = "Two Harbors"
            Dim line = frm.Order_DetailsDataGridView.Rows(0)
            ' Checks that the first line is product 2, the key the final query at the end of this
            ' test filters on.
            Assert.Equal(2, line.Cells("ProductID").Value)
            ' The Value is assigned as a Short literal.
            line.Cells("Quantity").Value = 55S
            frm.bindingNavigatorSaveItem.PerformClick()

            frm.bindingNavigatorAddNewItem.PerformClick()
            ' A new customer starts with empty boxes. ContactName is never typed, so it is saved
            ' as NULL and read back as DBNull.Value below.
            Assert.Equal("", frm.ContactNameTextBox.Text)
            Type(frm.CustomerIDTextBox, "NEWCO")
            Type(frm.CompanyNameTextBox, "New Company")
            frm.bindingNavigatorSaveItem.PerformClick()
            Assert.Equal("New Company", ReadBack("SELECT CompanyName FROM Customers WHERE CustomerID = @id", "NEWCO"))
            Assert.Equal(DBNull.Value, ReadBack("SELECT ContactName FROM Customers WHERE CustomerID = @id", "NEWCO"))

            ' Deleting the current row and then saving sends a DELETE. With no row left, ReadBack
            ' returns Nothing rather than DBNull.
            frm.CustomersBindingSource.Position = frm.CustomersBindingSource.Find("CustomerID", "NEWCO")
            frm.bindingNavigatorDeleteItem.PerformClick()
            frm.bindingNavigatorSaveItem.PerformClick()
            Assert.Null(ReadBack("SELECT CompanyName FROM Customers WHERE CustomerID = @id", "NEWCO"))
        End Using
        ' These reads run after the form is disposed, on fresh connections, so they see what the
        ' first save wrote for LAKES, its order 10258 and that order's product-2 line.
        Assert.Equal("Owner", ReadBack("SELECT ContactTitle FROM Customers WHERE CustomerID = @id", "LAKES"))
        Assert.Equal("Two Harbors", ReadBack("SELECT ShipCity FROM Orders WHERE OrderID = @id", 10258))
        Assert.Equal(55L, ReadBack("SELECT Quantity FROM [Order Details] WHERE ProductID = 2 AND OrderID = @id", 10258))
    End Sub

    ' Text typed in a focused customer box, not yet left, then a navigator item clicked.
    <Fact>
    Public Sub TextTypedInACustomerBoxStaysWithItsCustomerWhenTheNavigatorMovesOrAdds()
        Using frm = OpenForm()
            ' Focus is given and Text set without WriteValue. The edit can therefore reach the row
            ' only through whatever the navigator click does with the focused box.
            frm.ActiveControl = frm.ContactNameTextBox
            frm.ContactNameTextBox.Text = "Edited Name"
            frm.bindingNavigatorMoveNextItem.PerformClick()
            ' Dale Harmon belongs to GREAT, the next customer, so the box now shows the moved-to
            ' row rather than the typed text.
            Assert.Equal("Dale Harmon", frm.ContactNameTextBox.Text)
            frm.bindingNavigatorMovePreviousItem.PerformClick()
            ' Back on BERGE, the row itself holds the typed name, not just the box.
            Assert.Equal("Edited Name", frm.CustomersBindingSource.Current("ContactName"))

            frm.bindingNavigatorAddNewItem.PerformClick()
            Type(frm.CustomerIDTextBox, "CEOAB")
            frm.ActiveControl = frm.CompanyNameTextBox
            frm.CompanyNameTextBox.Text = "Test Co"
            frm.bindingNavigatorMovePreviousItem.PerformClick()
            ' Find locates the added CEOAB row wherever the move left it, and its CompanyName must
            ' hold the text that was never pushed.
            Assert.Equal("Test Co", frm.CustomersBindingSource(frm.CustomersBindingSource.Find("CustomerID", "CEOAB"))("CompanyName"))
        End Using
    End Sub

    ' A new order with a line, after an order added and deleted elsewhere: the database gives the
    ' new order a later OrderID than the form does.
    <Fact>
    Public Sub EnteringTheNewOrderRowStartsAnOrderThatSaveInsertsBeforeItsLines()
        ' ReadBack also runs plain statements. The insert and delete together consume an OrderID
        ' in the database while the form's data has never seen it.
        ReadBack("INSERT INTO Orders (CustomerID) VALUES (@id)", "SOLEI")
        ReadBack("DELETE FROM Orders WHERE OrderDate IS NULL AND CustomerID = @id", "SOLEI")
        Using frm = OpenForm()
            frm.CustomersBindingSource.Position = frm.CustomersBindingSource.Find("CustomerID", "SOLEI")
            Dim grid = frm.OrdersDataGridView
            ' SOLEI's grid shows its one order in row 0, so row 1 is the new-row placeholder.
            ' Making a cell there current starts the new order.
            grid.CurrentCell = grid.Rows(1).Cells("OrderDate")
            ' The new order already carries the current customer's ID, and no lines are bound to
            ' it yet.
            Assert.Equal("SOLEI", grid.CurrentRow.Cells("CustomerID").Value)
            Assert.Equal(0, frm.Order_DetailsBindingSource.Count)
            Type(grid, "1996-07-30")
            ' Moving to another cell commits the typed date.
            grid.CurrentCell = grid.CurrentRow.Cells("RequiredDate")
            Dim lines = frm.Order_DetailsDataGridView
            ' With no lines, row 0 of the lines grid is its new-row placeholder.
            lines.CurrentCell = lines.Rows(0).Cells("Quantity")
            Type(lines, "5")
            lines.CurrentCell = lines.CurrentRow.Cells("ProductName")
            Pick(lines, 8)
            lines.CurrentCell = lines.CurrentRow.Cells("Discount")
            Type(lines, "0")
            ' Tab from the last edited cell ends the line's edit before saving.
            Press(lines.EditingControl, Keys.Tab)
            frm.bindingNavigatorSaveItem.PerformClick()
            ' After the save the grid shows SOLEI's first order, the new order and the placeholder
            ' row.
            Assert.Equal(3, grid.Rows.Count)
            ' The OrderID is read from the grid after the save. The test then uses this value to
            ' find both the order and its line in the database.
            Dim orderID = grid.Rows(1).Cells("OrderID").Value
            Assert.Equal(#7/30/1996#, ReadBack("SELECT OrderDate FROM Orders WHERE OrderID = @id", orderID))
            Assert.Equal(5L, ReadBack("SELECT Quantity FROM [Order Details] WHERE ProductID = 8 AND OrderID = @id", orderID))
            ' The library and the reports need every order's salesperson and dates, which this one
            ' lacks, so it goes again.
            frm.Order_DetailsBindingSource.RemoveAt(0)
            ' The line is removed before its order. Index 1 is the new order, after SOLEI's
            ' existing one, and the save sends both deletes.
            frm.OrdersBindingSource.RemoveAt(1)
            frm.bindingNavigatorSaveItem.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub ANorthwindDataSetReadBackFromItsSerializedFormHasItsTypedTablesAndRows()
        Dim data As New NorthwindDataSet
        ' Rows.Add fills columns in table order, here CustomerID and CompanyName. The other
        ' columns keep their defaults.
        data.Customers.Rows.Add("CEOAD", "Test Co")
        Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Using stream As New IO.MemoryStream
            formatter.Serialize(stream, data)
            stream.Position = 0
            ' The cast and the typed Customers(0).CompanyName access below only work if
            ' deserialization rebuilds the typed tables, not just plain DataTables.
            Dim copy = CType(formatter.Deserialize(stream), NorthwindDataSet)
            Assert.Equal("Test Co", copy.Customers(0).CompanyName)
        End Using
    End Sub

    <Fact>
    Public Sub EnteringTheNewLineRowStartsALineOfTheOrderThatSaveInserts()
        Using frm = OpenForm()
            frm.CustomersBindingSource.Position = frm.CustomersBindingSource.Find("CustomerID", "HILLS")
            Dim grid = frm.Order_DetailsDataGridView
            ' HILLS's first order has two lines, so row 2 is the placeholder for a new line.
            grid.CurrentCell = grid.Rows(2).Cells("Quantity")
            Type(grid, "5")
            grid.CurrentCell = grid.CurrentRow.Cells("ProductName")
            Pick(grid, 8)
            ' Picking product 8 copies its price, 14, into the line. CDec compares the value
            ' whatever numeric type the cell holds.
            Assert.Equal(14D, CDec(grid.CurrentRow.Cells("UnitPrice").Value))
            grid.CurrentCell = grid.CurrentRow.Cells("Discount")
            Type(grid, "0.05")
            ' The new line takes its OrderID, 10257, from the current order.
            Assert.Equal(10257, grid.CurrentRow.Cells("OrderID").Value)
            frm.bindingNavigatorSaveItem.PerformClick()
            Assert.Equal(5L, ReadBack("SELECT Quantity FROM [Order Details] WHERE ProductID = 8 AND OrderID = @id", 10257))
            ' Removing the line and saving again deletes it, so product 8 on order 10257 is gone
            ' for later tests.
            frm.Order_DetailsBindingSource.RemoveCurrent()
            frm.bindingNavigatorSaveItem.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub MovingOnWhileANewLineIsTypedStoresIt()
        Using frm = OpenForm()
            frm.CustomersBindingSource.Position = frm.CustomersBindingSource.Find("CustomerID", "HILLS")
            Dim grid = frm.Order_DetailsDataGridView
            ' The cells are filled in a different order from the previous test. Quantity is still
            ' in edit when the navigator is clicked.
            grid.CurrentCell = grid.Rows(2).Cells("ProductName")
            Pick(grid, 8)
            grid.CurrentCell = grid.CurrentRow.Cells("Discount")
            Type(grid, "0")
            grid.CurrentCell = grid.CurrentRow.Cells("Quantity")
            Type(grid, "5")
            frm.bindingNavigatorMoveNextItem.PerformClick()
            ' LAKES follows HILLS, so the move itself succeeded.
            Assert.Equal("LAKES", frm.CustomerIDTextBox.Text)
            frm.bindingNavigatorSaveItem.PerformClick()
        End Using
        ' The save ran after moving away, yet the line was stored. The direct DELETE then removes
        ' it for later tests.
        Assert.Equal(5L, ReadBack("SELECT Quantity FROM [Order Details] WHERE ProductID = 8 AND OrderID = @id", 10257))
        ReadBack("DELETE FROM [Order Details] WHERE ProductID = 8 AND OrderID = @id", 10257)
    End Sub

    <Fact>
    Public Sub UpFromAnUnfinishedNewLineDropsItForTheLineAbove()
        Using frm = OpenForm()
            Dim grid = frm.Order_DetailsDataGridView
            grid.CurrentCell = grid.Rows(2).Cells("Quantity")
            Type(grid, "5")
            ' Tab commits Quantity and moves to the next cell of the same new line. Up then leaves
            ' the line, which still lacks a product.
            Press(grid.EditingControl, Keys.Tab)
            Press(grid, Keys.Up)
            Assert.Equal(1, grid.CurrentCellAddress.Y)
            ' The binding source is back to BERGE's first two lines. The grid's three rows are
            ' those lines plus the placeholder.
            Assert.Equal(2, frm.Order_DetailsBindingSource.Count)
            Assert.Equal(3, grid.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TabOrEnterFromTheLastCellEndsTheNewLineAndTheNextOneFollows()
        Using frm = OpenForm()
            frm.CustomersBindingSource.Position = frm.CustomersBindingSource.Find("CustomerID", "GREAT")
            Dim grid = frm.Order_DetailsDataGridView
            For Each key In {Keys.Tab, Keys.Enter}
                ' The last row is always the placeholder, so each pass starts a fresh line on
                ' GREAT's first order.
                grid.CurrentCell = grid.Rows(grid.Rows.Count - 1).Cells("Quantity")
                Type(grid, "5")
                grid.CurrentCell = grid.CurrentRow.Cells("ProductName")
                ' Each line gets a different product, so the two inserts do not share a key.
                Pick(grid, If(key = Keys.Tab, 2, 7))
                grid.CurrentCell = grid.CurrentRow.Cells("Discount")
                Type(grid, "0")
                Press(grid.EditingControl, key)
                ' The placeholder must stay available after the key, so the next pass can start
                ' another line.
                Assert.True(grid.AllowUserToAddRows)
            Next
            frm.bindingNavigatorSaveItem.PerformClick()
        End Using
        ' The two added lines bring order 10252 to four. The DELETE below removes only those two.
        Assert.Equal(4L, ReadBack("SELECT COUNT(*) FROM [Order Details] WHERE OrderID = @id", 10252))
        ReadBack("DELETE FROM [Order Details] WHERE ProductID IN (2, 7) AND OrderID = @id", 10252)
    End Sub

    <Fact>
    Public Sub ANewLineLeftUnchangedIsNotStored()
        Using frm = OpenForm()
            Dim grid = frm.Order_DetailsDataGridView
            grid.CurrentCell = grid.Rows(2).Cells("Quantity")
            ' Making the placeholder's cell current already adds a pending row to the binding
            ' source.
            Assert.Equal(3, frm.Order_DetailsBindingSource.Count)
            frm.bindingNavigatorSaveItem.PerformClick()
            ' The save drops the untouched pending row. The grid keeps two lines plus a fresh
            ' placeholder, and the database still has two lines.
            Assert.Equal(2, frm.Order_DetailsBindingSource.Count)
            Assert.Equal(3, grid.Rows.Count)
            Assert.Equal(2L, ReadBack("SELECT COUNT(*) FROM [Order Details] WHERE OrderID = @id", 10254))
        End Using
    End Sub

    <Fact>
    Public Sub APickedSalespersonStaysWhenTheNavigatorMovesOn()
        Using frm = OpenForm()
            frm.CustomersBindingSource.Position = frm.CustomersBindingSource.Find("CustomerID", "NORTH")
            Dim grid = frm.OrdersDataGridView
            grid.CurrentCell = grid.Rows(0).Cells("EmployeeID")
            ' Picks employee 3 for NORTH's first order, 10253.
            Pick(grid, 3)
            frm.bindingNavigatorMoveNextItem.PerformClick()
            Assert.Equal("PRAIR", frm.CustomerIDTextBox.Text)
            frm.bindingNavigatorMovePreviousItem.PerformClick()
            ' The pick survives moving to PRAIR and back, and the save below stores 3.
            Assert.Equal("Chen, Mei", grid.Rows(0).Cells("EmployeeID").FormattedValue)
            frm.bindingNavigatorSaveItem.PerformClick()
        End Using
        Assert.Equal(3L, ReadBack("SELECT EmployeeID FROM Orders WHERE OrderID = @id", 10253))
    End Sub

    <Fact>
    Public Sub MovingOntoAndOffACustomerWithoutOrdersShowsEmptyGrids()
        Using frm = OpenForm()
            frm.bindingNavigatorMoveLastItem.PerformClick()
            ' ZOCAL's only order, removed as the Delete key removes a selected row.
            frm.OrdersBindingSource.RemoveAt(0)
            ' ZOCAL now has no orders.
            frm.bindingNavigatorMovePreviousItem.PerformClick()
            Assert.Equal("SOLEI", frm.CustomerIDTextBox.Text)
            frm.bindingNavigatorMoveNextItem.PerformClick()
            Assert.Equal("ZOCAL", frm.CustomerIDTextBox.Text)
            ' With no orders, the orders grid shows only its placeholder, and the lines grid has
            ' no current order to add a line to, so it shows no rows.
            Assert.Equal(1, frm.OrdersDataGridView.Rows.Count)
            Assert.Equal(0, frm.Order_DetailsDataGridView.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TypingAPositionMovesThere()
        Using frm = OpenForm()
            Dim box = frm.bindingNavigatorPositionItem
            box.Text = "5"
            ' Enter and Tab in the position box both move to the typed 1-based position: 5 is
            ' MAPLE, 8 is RATTC.
            Press(box.TextBox, Keys.Enter)
            Assert.Equal("MAPLE", frm.CustomerIDTextBox.Text)
            box.Text = "8"
            Press(box.TextBox, Keys.Tab)
            Assert.Equal("RATTC", frm.CustomerIDTextBox.Text)
            box.Text = "x"
            Press(box.TextBox, Keys.Enter)
            ' Text that is not a number leaves the position at 8, and the box shows the current
            ' position again.
            Assert.Equal("8", box.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SortOrderButtonsSortByCustomerID()
        Using frm = OpenForm()
            frm.rbDesc.Checked = True
            ' Descending order puts ZOCAL first and current, and BERGE at the last index, 9.
            Assert.Equal("ZOCAL", frm.CustomerIDTextBox.Text)
            Assert.Equal("BERGE", frm.CustomersBindingSource(9)("CustomerID"))
            frm.rbAsc.Checked = True
            Assert.Equal("BERGE", frm.CustomerIDTextBox.Text)
            Assert.Equal("ZOCAL", frm.CustomersBindingSource(9)("CustomerID"))
        End Using
    End Sub

    <Fact>
    Public Sub FindMovesToRATTC()
        Using frm = OpenForm()
            frm.btnFind.PerformClick()
            Assert.Equal("RATTC", frm.CustomerIDTextBox.Text)
            ' RATTC has three orders.
            Assert.Equal(3, frm.OrdersBindingSource.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FilterUSAShowsOnlyUSACustomersUntilCleared()
        Using frm = OpenForm()
            frm.btnFind.PerformClick()
            frm.chkFilterUSA.Checked = True
            Assert.Equal(4, frm.CustomersBindingSource.Count)
            ' Each item is a row view read late-bound by column name, and every one must show USA.
            Assert.All(frm.CustomersBindingSource.Cast(Of Object), Sub(c) Assert.Equal("USA", c("Country")))
            frm.bindingNavigatorMoveNextItem.PerformClick()
            ' Four customers remain after the filter, and the next one is HILLS.
            Assert.Equal("HILLS", frm.CustomerIDTextBox.Text)
            frm.chkFilterUSA.Checked = False
            Assert.Equal(10, frm.CustomersBindingSource.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PickingAProductWritesItsIDAndPriceIntoTheLine()
        Using frm = OpenForm()
            Dim grid = frm.Order_DetailsDataGridView
            grid.CurrentCell = grid.Rows(1).Cells("ProductName")
            grid.BeginEdit(True)
            ' Unlike Pick, this only sets SelectedValue, with no commit event. Setting it is
            ' enough to write ProductID 8 and price 14 into row 1.
            CType(grid.EditingControl, ComboBox).SelectedValue = 8
            Assert.Equal(8, grid.Rows(1).Cells("ProductID").Value)
            Assert.Equal(14D, CDec(grid.Rows(1).Cells("UnitPrice").Value))
        End Using
    End Sub

    <Fact>
    Public Sub RefillDropsUnsavedEdits()
        Using frm = OpenForm()
            Type(frm.CompanyNameTextBox, "Unsaved Name")
            ' EndEdit commits the typed name to the row, so the refill must discard a committed
            ' but unsaved change. The grids are checked too, since they reload along with the
            ' customers.
            frm.CustomersBindingSource.EndEdit()
            frm.btnRefillDataSet.PerformClick()
            Assert.Equal("Bergen Delikatesser", frm.CompanyNameTextBox.Text)
            Assert.Equal(10254, frm.OrdersDataGridView.Rows(0).Cells("OrderID").Value)
            Assert.Equal("Coastal Coffee", frm.Order_DetailsDataGridView.Rows(0).Cells("ProductName").FormattedValue)
        End Using
    End Sub

End Class
