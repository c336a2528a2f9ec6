Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Xunit
Imports SmartClient1

' Needs the Northwind SQL Server stand-in running (README). Each test drives its own Northwind
' form; the edits that Save Data writes touch rows no other test reads.
Public Class SmartClientTests

    Private Shared Function OpenForm() As Northwind
        Dim frm As New Northwind
        frm.Show()
        Return frm
    End Function

    Private Shared Function ReadBack(ByVal sql As String, ByVal id As Object) As Object
        Using conn As New SqlConnection(SmartClient1.My.MySettings.Default.NorthwindConnectionString)
            Using cmd As New SqlCommand(sql, conn)
                cmd.Parameters.AddWithValue("@id", id)
                conn.Open()
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Private Shared Sub Type(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        box.DataBindings(0).WriteValue()
    End Sub

    <Fact>
    Public Sub OpeningLoadsCustomersTheirOrdersAndTheOrderLines()
        Using frm = OpenForm()
            Assert.Equal(10, frm.CustomersBindingSource.Count)
            Assert.Equal("BERGE", frm.CustomerIDTextBox.Text)
            Assert.Equal("Bergen Delikatesser", frm.CompanyNameTextBox.Text)
            Dim order = frm.OrdersDataGridView.Rows(0)
            Assert.Equal(10254, order.Cells("OrderID").Value)
            Assert.Equal("Dorsey, Frank", order.Cells("EmployeeID").FormattedValue)
            Dim lines = frm.Order_DetailsDataGridView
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
            frm.CustomersBindingSource.Position = frm.CustomersBindingSource.Find("CustomerID", "LAKES")
            Type(frm.ContactTitleTextBox, "Owner")
            frm.OrdersDataGridView.Rows(0).Cells("ShipCity").Value = "Two Harbors"
            Dim line = frm.Order_DetailsDataGridView.Rows(0)
            Assert.Equal(2, line.Cells("ProductID").Value)
            line.Cells("Quantity").Value = 55S
            frm.bindingNavigatorSaveItem.PerformClick()

            frm.bindingNavigatorAddNewItem.PerformClick()
            Type(frm.CustomerIDTextBox, "NEWCO")
            Type(frm.CompanyNameTextBox, "New Company")
            frm.bindingNavigatorSaveItem.PerformClick()
            Assert.Equal("New Company", ReadBack("SELECT CompanyName FROM Customers WHERE CustomerID = @id", "NEWCO"))

            frm.CustomersBindingSource.Position = frm.CustomersBindingSource.Find("CustomerID", "NEWCO")
            frm.bindingNavigatorDeleteItem.PerformClick()
            frm.bindingNavigatorSaveItem.PerformClick()
            Assert.Null(ReadBack("SELECT CompanyName FROM Customers WHERE CustomerID = @id", "NEWCO"))
        End Using
        Assert.Equal("Owner", ReadBack("SELECT ContactTitle FROM Customers WHERE CustomerID = @id", "LAKES"))
        Assert.Equal("Two Harbors", ReadBack("SELECT ShipCity FROM Orders WHERE OrderID = @id", 10258))
        Assert.Equal(55L, ReadBack("SELECT Quantity FROM [Order Details] WHERE ProductID = 2 AND OrderID = @id", 10258))
    End Sub

    <Fact>
    Public Sub SortOrderButtonsSortByCustomerID()
        Using frm = OpenForm()
            frm.rbDesc.Checked = True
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
            Assert.Equal(3, frm.OrdersBindingSource.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FilterUSAShowsOnlyUSACustomersUntilCleared()
        Using frm = OpenForm()
            frm.chkFilterUSA.Checked = True
            Assert.Equal(4, frm.CustomersBindingSource.Count)
            Assert.All(frm.CustomersBindingSource.Cast(Of Object), Sub(c) Assert.Equal("USA", c("Country")))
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
            CType(grid.EditingControl, ComboBox).SelectedValue = 8
            Assert.Equal(8, grid.Rows(1).Cells("ProductID").Value)
            Assert.Equal(14D, CDec(grid.Rows(1).Cells("UnitPrice").Value))
        End Using
    End Sub

    <Fact>
    Public Sub RefillDropsUnsavedEdits()
        Using frm = OpenForm()
            Type(frm.CompanyNameTextBox, "Unsaved Name")
            frm.CustomersBindingSource.EndEdit()
            frm.btnRefillDataSet.PerformClick()
            Assert.Equal("Bergen Delikatesser", frm.CompanyNameTextBox.Text)
            Assert.Equal(10254, frm.OrdersDataGridView.Rows(0).Cells("OrderID").Value)
            Assert.Equal("Coastal Coffee", frm.Order_DetailsDataGridView.Rows(0).Cells("ProductName").FormattedValue)
        End Using
    End Sub

End Class
