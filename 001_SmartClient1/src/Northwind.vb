Public Class Northwind
    Private blnLoaded As Boolean

    Private Sub bindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bindingNavigatorSaveItem.Click
        If Me.Validate Then
            ' Mono's Validate checks nothing: the box being edited writes its text here, as .NET's
            ' Validate has it do, and each grid ends its cell edit and the new order or line it holds.
            WriteActiveControl(sender, e)
            EndGridEdit(Me.OrdersDataGridView)
            EndGridEdit(Me.Order_DetailsDataGridView)
            ' EndEdit pushes pending edits from the bound controls into the rows, so Update sends
            ' them to the database.
            Me.CustomersBindingSource.EndEdit()
            Me.CustomersTableAdapter.Update(Me.NorthwindDataSet.Customers)
            Me.Order_DetailsBindingSource.EndEdit()
            ' Lines are deleted before their orders, and inserted after them: an order must exist for
            ' its lines.
            Me.Order_DetailsTableAdapter.Update(Me.NorthwindDataSet.Order_Details.Select("", "", System.Data.DataViewRowState.Deleted))
            ' A new customer has no orders. Mono's CurrencyManager keeps a position in that empty list
            ' and fails to end an edit there, where .NET has nothing to end.
            If Me.OrdersBindingSource.Count > 0 Then Me.OrdersBindingSource.EndEdit()
            Me.OrdersTableAdapter.Update(Me.NorthwindDataSet.Orders)
            ' The lines source reads the lines again, under the OrderID a new order was given.
            CType(Me.Order_DetailsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.Order_DetailsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Order_DetailsTableAdapter.Update(Me.NorthwindDataSet.Order_Details)
        Else
            System.Windows.Forms.MessageBox.Show(Me, "Validation errors occurred.", "Save", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' The box being edited writes its text to the customer it was typed for before the navigator
    ''' moves or adds a customer, as .NET's CurrencyManager has it do; Mono's binding writes only when
    ''' the box is left. The form's handlers run before the BindingNavigator's own.
    ''' </summary>
    Private Sub WriteActiveControl(ByVal sender As Object, ByVal e As System.EventArgs) Handles bindingNavigatorMoveFirstItem.Click, bindingNavigatorMovePreviousItem.Click, bindingNavigatorMoveNextItem.Click, bindingNavigatorMoveLastItem.Click, bindingNavigatorAddNewItem.Click
        If Me.ActiveControl IsNot Nothing Then
            For Each binding As System.Windows.Forms.Binding In Me.ActiveControl.DataBindings
                binding.WriteValue()
            Next
        End If
    End Sub

    ''' <summary>
    ''' The database gives a new order its OrderID when Save inserts it, and the order's lines take it
    ''' too before they are inserted.
    ''' </summary>
    Private Sub Orders_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles NorthwindDataSet.Orders.ColumnChanging
        If e.Column.ColumnName = "OrderID" AndAlso Not e.ProposedValue.Equals(e.Row("OrderID")) Then
            For Each line As System.Data.DataRow In e.Row.GetChildRows("FK_Order_Details_Orders")
                line("OrderID") = e.ProposedValue
            Next
        End If
    End Sub

    Private Sub Northwind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The grids are bound again once the tables are filled (below), so a refill leaves them
            ' unbound while the lists they show are cleared and refilled.
            Me.OrdersDataGridView.DataSource = Nothing
            Me.Order_DetailsDataGridView.DataSource = Nothing
            ' Employees and Products are filled first because the Salesperson and ProductName
            ' combo columns look up their values there.
            Me.EmployeesTableAdapter.Fill(Me.NorthwindDataSet.Employees)
            Me.ProductsTableAdapter.Fill(Me.NorthwindDataSet.Products)
            Me.Order_DetailsTableAdapter.FillByLast100Orders(Me.NorthwindDataSet.Order_Details)
            Me.OrdersTableAdapter.FillLast100Orders(Me.NorthwindDataSet.Orders)
            Me.CustomersTableAdapter.FillByLast100Orders(Me.NorthwindDataSet.Customers)
            ' The chained sources are joined by their relations, and the grids bound to them, once the
            ' parent rows are there: Mono's BindingSource finds a relation only through a parent row and
            ' drops it while there is none, and Mono's grid maps its columns when it is bound.
            Me.OrdersBindingSource.DataMember = "FK_Orders_Customers"
            Me.Order_DetailsBindingSource.DataMember = "FK_Order_Details_Orders"
            Me.OrdersDataGridView.DataSource = Me.OrdersBindingSource
            Me.Order_DetailsDataGridView.DataSource = Me.Order_DetailsBindingSource
            Me.OrdersCurrencyManager = Me.OrdersBindingSource.CurrencyManager
            Me.Order_DetailsCurrencyManager = Me.Order_DetailsBindingSource.CurrencyManager

            blnLoaded = True
        Catch ex As System.Exception
            Dim strError As String = "Error loading the Northwind form, which probably is the result of a problem connecting to the Northwind sample database. If you're using SQL Server 2005 Express, change the NorthwindConnectionString to '.\EXPRESS'."
            MsgBox(strError, , "Northwind Form Load Error")
        End Try
    End Sub

    ''' <summary>
    ''' Mono's BindingSource stays on the current row after Add new; as in .NET, the new row becomes
    ''' the current one. blnLoaded keeps the rows that a fill adds from moving the position.
    ''' </summary>
    Private Sub CustomersBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles CustomersBindingSource.ListChanged
        If blnLoaded AndAlso e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded Then
            Me.CustomersBindingSource.Position = e.NewIndex
        End If
    End Sub

    ''' <summary>
    ''' Mono's BindingSource takes a new list for orders or lines while its CurrencyManager still holds
    ''' the position in the old one; the grid then moves to that position and Mono fails there. Refresh
    ''' moves the position into the new list first.
    ''' </summary>
    Private WithEvents OrdersCurrencyManager As System.Windows.Forms.CurrencyManager
    Private WithEvents Order_DetailsCurrencyManager As System.Windows.Forms.CurrencyManager

    Private Sub ChildList_MetaDataChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OrdersCurrencyManager.MetaDataChanged, Order_DetailsCurrencyManager.MetaDataChanged
        If sender.Position >= sender.Count Then sender.Refresh()
    End Sub

    ''' <summary>
    ''' The grids end the order or line being typed, as a click on another row does, before they
    ''' show the next customer's. The lines source reads the current order while the orders take
    ''' their new list, before the orders' position is moved into it; it waits until the orders'
    ''' list is reset.
    ''' </summary>
    Private Sub CustomersBindingSource_CurrentItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CustomersBindingSource.CurrentItemChanged
        EndGridEdit(Me.Order_DetailsDataGridView)
        EndGridEdit(Me.OrdersDataGridView)
        CType(Me.Order_DetailsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    End Sub

    Private Sub ChildList_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles OrdersBindingSource.ListChanged, Order_DetailsBindingSource.ListChanged
        Dim grid As System.Windows.Forms.DataGridView = If(sender Is Me.OrdersBindingSource, Me.OrdersDataGridView, Me.Order_DetailsDataGridView)
        ' Mono's DataView reports a new row as added once more when it is stored, and the grid adds a
        ' second, empty row for it.
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded AndAlso grid.Rows.Count > sender.Count + If(grid.AllowUserToAddRows, 1, 0) Then grid.Rows.RemoveAt(sender.Count)
        If e.ListChangedType = System.ComponentModel.ListChangedType.Reset Then
            ' A new list holds no new row of the form's (see Grid_CellEnter).
            grid.AllowUserToAddRows = True
            If sender Is Me.OrdersBindingSource Then CType(Me.Order_DetailsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        End If
    End Sub

    ''' <summary>
    ''' Entering a grid's new row (*) starts a new order or line of the current customer or order. Mono's
    ''' grid adds it and then cancels it again while it removes the new row; the form adds it itself,
    ''' and takes the new row away until EndGridEdit ends the added one. Tag keeps the added row until
    ''' the user edits it.
    ''' </summary>
    Private Sub Grid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles OrdersDataGridView.CellEnter, Order_DetailsDataGridView.CellEnter
        If sender.DataSource IsNot Nothing AndAlso e.RowIndex = sender.NewRowIndex AndAlso sender.Rows(e.RowIndex).DataBoundItem Is Nothing Then
            sender.AllowUserToAddRows = False
            sender.Tag = sender.DataSource.AddNew()
            sender.CurrentCell = sender.Rows(sender.Rows.Count - 1).Cells(e.ColumnIndex)
        End If
    End Sub

    Private Sub Grid_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles OrdersDataGridView.CellBeginEdit, Order_DetailsDataGridView.CellBeginEdit
        sender.Tag = Nothing
    End Sub

    ''' <summary>
    ''' A click on another row leaves the current one; Mono would store an added row there without the
    ''' checks of .NET's grid, so the grid's edit is ended first.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OrdersDataGridView.MouseDown, Order_DetailsDataGridView.MouseDown
        Dim intRow As Integer = sender.HitTest(e.X, e.Y).RowIndex
        If intRow >= 0 AndAlso intRow <> sender.CurrentCellAddress.Y Then EndGridEdit(sender)
    End Sub

    ''' <summary>
    ''' Keys that leave a grid's added row, Up and Page Up, and Tab or Enter from its last cell, end it
    ''' first, as a click on another row does: Mono's grid would store it unchecked, or keep the user in
    ''' it with no new row under it. When it is dropped, the user is on the row above it already.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim grid As Object = System.Windows.Forms.Control.FromHandle(msg.HWnd)
        If TypeOf grid Is System.Windows.Forms.DataGridViewTextBoxEditingControl Then grid = grid.EditingControlDataGridView
        If TypeOf grid Is System.Windows.Forms.DataGridView AndAlso Not grid.AllowUserToAddRows AndAlso (keyData = System.Windows.Forms.Keys.Up OrElse keyData = System.Windows.Forms.Keys.PageUp OrElse ((keyData = System.Windows.Forms.Keys.Tab OrElse keyData = System.Windows.Forms.Keys.Enter) AndAlso grid.CurrentCellAddress.X = grid.Columns.Count - 1)) Then
            Dim intRow As Integer = grid.CurrentCellAddress.Y
            EndGridEdit(grid)
            If grid.CurrentCellAddress.Y < intRow Then Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Ends the grid's cell edit and the row it added (see Grid_CellEnter): the row is stored, or
    ''' dropped when the user left it unchanged, as .NET's grid does, or when the table refuses it (a
    ''' required value missing, a product twice in one order).
    ''' </summary>
    Private Sub EndGridEdit(ByVal grid As Object)
        ' Mono loses the keyboard focus when it hides a focused editing control; the grid takes it first.
        If grid.ContainsFocus Then grid.Focus()
        If Not grid.EndEdit() OrElse grid.DataSource Is Nothing OrElse grid.AllowUserToAddRows Then Return
        Try
            If grid.Tag Is grid.DataSource.Current Then grid.DataSource.CancelEdit() Else grid.DataSource.EndEdit()
        Catch ex As System.Data.DataException
            grid.DataSource.CancelEdit()
        End Try
        grid.AllowUserToAddRows = True
    End Sub

    ''' <summary>
    ''' Mono's combo cells commit the name they show, which the ID columns refuse, and stay in edit
    ''' mode then; a pick writes the picked item's value, and the edit ends when the list closes.
    ''' </summary>
    Private Sub Grid_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles OrdersDataGridView.EditingControlShowing, Order_DetailsDataGridView.EditingControlShowing
        Dim combo As System.Windows.Forms.ComboBox = TryCast(e.Control, System.Windows.Forms.ComboBox)
        If combo IsNot Nothing Then
            AddHandler combo.SelectionChangeCommitted, AddressOf ComboColumn_SelectionChangeCommitted
            AddHandler combo.DropDownClosed, AddressOf ComboColumn_DropDownClosed
        End If
    End Sub

    Private Sub ComboColumn_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.EditingControlDataGridView.CurrentCell.Value = sender.SelectedValue
        ComboColumn_DropDownClosed(sender, e)
    End Sub

    Private Sub ComboColumn_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.EditingControlDataGridView.CancelEdit()
    End Sub

    ''' <summary>
    ''' Mono's BindingNavigator does not read its position box; Enter, Tab or leaving the box moves to
    ''' the typed position, and the box shows the position again.
    ''' </summary>
    Private Sub bindingNavigatorPositionItem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bindingNavigatorPositionItem.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter OrElse e.KeyCode = System.Windows.Forms.Keys.Tab Then bindingNavigatorPositionItem_Leave(sender, e)
    End Sub

    Private Sub bindingNavigatorPositionItem_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bindingNavigatorPositionItem.Leave
        Dim intPosition As Integer
        If Integer.TryParse(Me.bindingNavigatorPositionItem.Text, intPosition) Then Me.CustomersBindingSource.Position = intPosition - 1
        Me.bindingNavigatorPositionItem.Text = (Me.CustomersBindingSource.Position + 1).ToString
    End Sub

    Private Sub rbAsc_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAsc.CheckedChanged
        With Me.CustomersBindingSource
            'Set the position at the beginning.
            .Position = 0
            'Set the sort order and sort.
            If rbAsc.Checked Then
                .Sort = "CustomerID ASC"
            Else
                .Sort = "CustomerID DESC"
            End If
        End With
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        With Me.CustomersBindingSource
            ' Find returns -1 when no row matches.
            .Position = .Find("CustomerID", "RATTC")
        End With
    End Sub

    Private Sub chkFilterUSA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFilterUSA.CheckedChanged
        With Me.CustomersBindingSource
            ' As before a sort: Mono's CurrencyManager reads its current row in the filtered list
            ' before it moves the position into that list.
            .Position = 0
            If chkFilterUSA.Checked Then
                'Set filter
                .Filter = "Country = 'USA'"
            Else
                'Remove filter
                .RemoveFilter()
            End If
        End With
    End Sub

    ''' <summary>
    ''' With this handler empty, the grid shows no error dialog for any data error, not only the
    ''' combo lookup case.
    ''' </summary>
    Private Sub Order_DetailsDataGridView_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles Order_DetailsDataGridView.DataError
        'This happens if the whole ProductsBindinSource has not yet been loaded into the combo box.
        'Will ignore that error.
    End Sub

    ''' <summary>
    ''' Mono's combo cells show the value itself; this shows the DisplayMember of the item that the
    ''' value picks, the salesperson's and the product's name, as the combo columns are set up to.
    ''' </summary>
    Private Sub ComboColumn_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles OrdersDataGridView.CellFormatting, Order_DetailsDataGridView.CellFormatting
        Dim column As System.Windows.Forms.DataGridViewComboBoxColumn = TryCast(sender.Columns(e.ColumnIndex), System.Windows.Forms.DataGridViewComboBoxColumn)
        If column IsNot Nothing AndAlso Not IsDBNull(e.Value) AndAlso e.Value IsNot Nothing Then
            Dim index As Integer = column.DataSource.Find(column.ValueMember, e.Value)
            If index >= 0 Then
                e.Value = column.DataSource(index)(column.DisplayMember)
                e.FormattingApplied = True
            End If
        End If
    End Sub

    Private Sub ProductsBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProductsBindingSource.CurrentChanged
        ' blnLoaded stays False while the tables are filled, so the position changes raised by
        ' filling Products do not write into the order details grid.
        If blnLoaded Then
            'Updates the UnitPrice and Discount when Product changes
            Dim intProductNum As Integer
            Dim decPrice As Decimal
            With Me.ProductsBindingSource
                intProductNum = .Current(0)
                decPrice = .Current(3)
            End With
            With Me.Order_DetailsDataGridView
                ' Cells(2) is the ProductID (SKU) column and Cells(4) is UnitPrice, in the grid's
                ' designer column order, so reordering those columns moves these writes to other
                ' fields.
                .CurrentRow.Cells(2).Value = intProductNum
                .CurrentRow.Cells(4).Value = decPrice
            End With
        End If
    End Sub

    ''' <summary>
    ''' ClearBeforeFill is True on every adapter, so refilling drops any unsaved edits.
    ''' </summary>
    Private Sub btnRefillDataSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefillDataSet.Click
        ' This last resort button restores the clean copy of the data set and then 
        ' forces Northwind_Load to be executed again. 

        blnLoaded = False

        ' Give the user hourglass feedback so that they know that some thing useful is happening
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Northwind_Load(Nothing, Nothing)

        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

End Class
