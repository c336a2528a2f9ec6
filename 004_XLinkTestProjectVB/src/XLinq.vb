' Fills the form's text box with XML describing one sales order, built in one of three ways
' depending on which button is clicked. Each click handler calls one builder. The document builder
' nests prebuilt XElement trees inside an XDocument that also holds a declaration, a comment and a
' processing instruction. The other two builders make a bare SalesOrder element, either through
' constructor calls or through XML literals with embedded expressions, then use SalesOrderTotal to
' insert a computed Summary after LineItems. Nothing is kept between clicks: every builder makes a
' fresh tree and overwrites txtXML.Text, so Summary never accumulates.
Imports System.Xml.Linq

Public Class XLinq

    ''' <summary>
    ''' Runs when the form loads and shows introductory prose rather than XML until a button is
    ''' pressed; any later click replaces this text.
    ''' </summary>
    Private Sub XLinq_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim xlText As String

        xlText = "This project expands on the examples included in Erik Meijer's ""XLinq: XML Programming Refactored (The Return Of The Monoids)"" presentation at the XML 2005 conference to be held in Atlanta on November 14 - 18, 2005. " & _
           "Following is the abstract of the presentation:" & vbCrLf & vbCrLf
        xlText &= """We propose to refactor special-purpose XML centric languages into their essential constituents. " & _
          "Instead of creating specialized languages for querying XML, general purpose languages should be extended with query capabilities based on monoids, allowing pprogrammers to query any form of data, using a broad notion of 'collection'." & vbCrLf & vbCrLf
        xlText &= "Instead of the DOM, we need to create a lightweight, rational, and simple API for manipulating XML that is designed specifically to play well with this general query infrastructure. " & _
          "In particular this implies that the API needs to support creation of XML that is node centric as opposed to document centric, and expression-oriented as opposed to the imperative statement-oriented style of the DOM.""" & vbCrLf & vbCrLf
        xlText &= "This project demonstrates composing well-formed XML documents with expressions that use the XLinq API's XElement object."

        txtXML.Text = xlText
    End Sub

#Region "Object Initializers"
    ''' <summary>
    ''' Builds the order as a whole document. The standalone elements made first are passed into the
    ''' SalesOrder constructor, so they become its children in argument order: BillTo, the date and
    ''' freight elements, ShipTo, then LineItems holding the three items.
    ''' </summary>
    Private Sub SalesOrderDocument()
        Dim xeBillTo As XElement
        Dim xeLineItem1 As XElement
        Dim xeLineItem2 As XElement
        Dim xeLineItem3 As XElement
        Dim xeShipTo As XElement
        Dim xdSalesOrder As XDocument

        xeBillTo = New XElement("BillTo", _
            New XAttribute("CustomerID", "RATTC"), _
            New XElement("CompanyName", "Rattlesnake Canyon Grocery"), _
            New XElement("ContactName", "Paula Wilson"), _
            New XElement("ContactTitle", "Assistant Sales Representative"), _
            New XElement("Address", "2817 Milton Dr."), _
            New XElement("City", "Albuquerque"), _
            New XElement("Region", "NM"), _
            New XElement("PostalCode", "87110"), _
            New XElement("Country", "USA"), _
            New XElement("Phone", "(505) 555-5939"), _
            New XElement("Fax", "(505) 555-3620"))

        xeShipTo = New XElement("ShipTo", _
            New XElement("ShipName", "Rattlesnake Canyon Grocery"), _
            New XElement("ShipAddress", "2821 Milton Dr."), _
            New XElement("ShipCity", "Albuquerque"), _
            New XElement("ShipRegion", "NM"), _
            New XElement("ShipPostalCode", "87110"), _
            New XElement("ShipCountry", "USA"))

        xeLineItem1 = New XElement("LineItem", _
            New XAttribute("OrderID", 10262), _
            New XElement("ProductID", 5), _
            New XElement("UnitPrice", 17.0), _
            New XElement("Quantity", 12), _
            New XElement("Discount", 0.2))

        xeLineItem2 = New XElement("LineItem", _
            New XAttribute("OrderID", 10262), _
            New XElement("ProductID", 7), _
            New XElement("UnitPrice", 24.0), _
            New XElement("Quantity", 15), _
            New XElement("Discount", 0.0))

        ' Quantity is passed before the OrderID attribute here, but the constructor still puts the
        ' XAttribute in the attribute list. Only the child order changes, so this item prints
        ' Quantity first. SalesOrderTotal finds children by name, so the order does not change any
        ' totals.
        xeLineItem3 = New XElement("LineItem", _
            New XElement("Quantity", 2), _
            New XAttribute("OrderID", 10262), _
            New XElement("ProductID", 56), _
            New XElement("UnitPrice", 30.4), _
            New XElement("Discount", 0.0))

        ' The XDeclaration argument sets the document's Declaration property, while the comment
        ' and processing instruction become top-level nodes placed ahead of the SalesOrder root.
        xdSalesOrder = New XDocument( _
            New XDeclaration("1.0", "UTF-8", "yes"), _
            New XComment("This is a demonstration of parenting a complex XElement"), _
            New XProcessingInstruction("XLinkTestProjectVB", "ProcessingInstructions"), _
            New XElement("SalesOrder", _
                New XAttribute("OrderID", 10262), _
                New XAttribute("EmployeeID", 8), _
                New XAttribute("ShipVia", 3), _
                xeBillTo, _
                New XElement("OrderDate", "1996-7-22"), _
                New XElement("RequiredDate", "1996-8-19"), _
                New XElement("ShipDate", "1996-7-25"), _
                New XElement("Freight", 48.29), _
                xeShipTo, _
                New XElement("LineItems", _
                    xeLineItem1, _
                    xeLineItem2, _
                    xeLineItem3)))

        ' XDocument.ToString leaves out the XML declaration, so the text box shows the comment,
        ' the processing instruction and the indented SalesOrder tree.
        txtXML.Text = xdSalesOrder.ToString
    End Sub

    ''' <summary>
    ''' Builds the same order as a bare SalesOrder element with no document wrapper and then adds a
    ''' computed Summary, so this output has no comment or processing instruction.
    ''' </summary>
    Private Sub SalesOrderExpression()
        Dim xeBillTo As XElement
        Dim xeLineItem1 As XElement
        Dim xeLineItem2 As XElement
        Dim xeLineItem3 As XElement
        Dim xeShipTo As XElement
        Dim xeSO As XElement
        Dim xeLineItems As XElement

        xeBillTo = New XElement("BillTo", _
            New XAttribute("CustomerID", "RATTC"), _
            New XElement("CompanyName", "Rattlesnake Canyon Grocery"), _
            New XElement("ContactName", "Paula Wilson"), _
            New XElement("ContactTitle", "Assistant Sales Representative"), _
            New XElement("Address", "2817 Milton Dr."), _
            New XElement("City", "Albuquerque"), _
            New XElement("Region", "NM"), _
            New XElement("PostalCode", "87110"), _
            New XElement("Country", "USA"), _
            New XElement("Phone", "(505) 555-5939"), _
            New XElement("Fax", "(505) 555-3620"))

        xeShipTo = New XElement("ShipTo", _
            New XElement("ShipName", "Rattlesnake Canyon Grocery"), _
            New XElement("ShipAddress", "2821 Milton Dr."), _
            New XElement("ShipCity", "Albuquerque"), _
            New XElement("ShipRegion", "NM"), _
            New XElement("ShipPostalCode", "87110"), _
            New XElement("ShipCountry", "USA"))

        xeLineItem1 = New XElement("LineItem", _
            New XAttribute("OrderID", 10262), _
            New XElement("ProductID", 5), _
            New XElement("UnitPrice", 17.0), _
            New XElement("Quantity", 12), _
            New XElement("Discount", 0.2))

        xeLineItem2 = New XElement("LineItem", _
            New XAttribute("OrderID", 10262), _
            New XElement("ProductID", 7), _
            New XElement("UnitPrice", 24.0), _
            New XElement("Quantity", 15), _
            New XElement("Discount", 0.0))

        xeLineItem3 = New XElement("LineItem", _
            New XElement("Quantity", 2), _
            New XAttribute("OrderID", 10262), _
            New XElement("ProductID", 56), _
            New XElement("UnitPrice", 30.4), _
            New XElement("Discount", 0.0))

        xeSO = New XElement("SalesOrder", _
            New XAttribute("OrderID", 10262), _
            New XAttribute("EmployeeID", 8), _
            New XAttribute("ShipVia", 3), _
            xeBillTo, _
            New XElement("OrderDate", "1996-7-22"), _
            New XElement("RequiredDate", "1996-8-19"), _
            New XElement("ShipDate", "1996-7-25"), _
            New XElement("Freight", 48.29), _
            xeShipTo, _
            New XElement("LineItems", _
                xeLineItem1, _
                xeLineItem2, _
                xeLineItem3))

        ' Element returns the direct LineItems child. AddAfterSelf makes Summary its next sibling,
        ' so Summary becomes the last child of SalesOrder.
        xeLineItems = xeSO.Element("LineItems")

        ' Both SalesOrderTotal calls run before Summary is attached and scan the same three items,
        ' each returning 584.00, so OrderTotal is 584.00 + 48.29 = 632.29. The freight figure is
        ' typed in again here instead of being read from the order's Freight element, so the two
        ' values must be changed together.
        xeLineItems.AddAfterSelf(New XElement("Summary", _
                                          New XElement("Items", SalesOrderTotal(xeSO)), _
                                          New XElement("Freight", 48.29), _
                                          New XElement("OrderTotal", SalesOrderTotal(xeSO) + 48.29)))

        txtXML.Text = xeSO.ToString
    End Sub

    ''' <summary>
    ''' Sums quantity times unit price times (1 - discount) over every LineItem below xeSO, then
    ''' rounds the result to two decimals. With the shown items: 12 * 17 * 0.8 = 163.2, 15 * 24 * 1
    ''' = 360 and 2 * 30.4 * 1 = 60.8, for a total of 584.0.
    ''' </summary>
    Function SalesOrderTotal(ByVal xeSO As XElement) As Decimal
        Dim items As Decimal
        Dim dUnitPrice As Decimal
        Dim nQuantity As Integer
        Dim dDiscount As Decimal

        ' Descendants searches every depth, so any LineItem element anywhere under xeSO is
        ' counted, not only the children of LineItems. An order with no LineItem elements returns
        ' 0.
        For Each xeItem As XElement In xeSO.Descendants("LineItem")
            ' The explicit XElement conversions parse element text in invariant XML format, so
            ' "17" or "0.2" written in a literal read the same as values created from numbers. A
            ' missing child gives Nothing and the conversion throws, and non-numeric text raises a
            ' format error.
            dUnitPrice = CType(xeItem.Element("UnitPrice"), Decimal)
            nQuantity = CType(xeItem.Element("Quantity"), Integer)
            dDiscount = CType(xeItem.Element("Discount"), Decimal)
            items += nQuantity * dUnitPrice * (1 - dDiscount)
        Next

        ' Math.Round on a Decimal uses banker's rounding by default, so a midpoint value such as
        ' 0.125 becomes 0.12 rather than 0.13.
        Return Math.Round(items, 2)
    End Function

    ''' <summary>
    ''' Builds the same order with VB XML literals. Values inside literal tags stay as text, and
    ''' each &lt;%= %&gt; places an already built element as a child at that position, giving the
    ''' same shape as the constructor versions.
    ''' </summary>
    Private Sub SalesOrderLiteral()
        Dim xeBillTo As XElement
        Dim xeLineItem1 As XElement
        Dim xeLineItem2 As XElement
        Dim xeLineItem3 As XElement
        Dim xeShipTo As XElement
        Dim xeSO As XElement
        Dim xeLineItems As XElement

        xeBillTo = _
            <BillTo CustomerID="RATTC">
                <CompanyName>Rattlesnake Canyon Grocery</CompanyName>
                <ContactName>Paula Wilson</ContactName>
                <ContactTitle>Assistant Sales Representative</ContactTitle>
                <Address>2817 Milton Dr.</Address>
                <City>Albuquerque</City>
                <Region>NM</Region>
                <PostalCode>87110</PostalCode>
                <Country>USA</Country>
                <Phone>(505) 555-5939</Phone>
                <Fax>(505) 555-3620</Fax>
            </BillTo>

        xeShipTo = _
            <ShipTo>
                <ShipName>Rattlesnake Canyon Grocery</ShipName>
                <ShipAddress>2821 Milton Dr.</ShipAddress>
                <ShipCity>Albuquerque</ShipCity>
                <ShipRegion>NM</ShipRegion>
                <ShipPostalCode>87110</ShipPostalCode>
                <ShipCountry>USA</ShipCountry>
            </ShipTo>

        xeLineItem1 = _
            <LineItem OrderID="10262">
                <ProductID>5</ProductID>
                <UnitPrice>17</UnitPrice>
                <Quantity>12</Quantity>
                <Discount>0.2</Discount>
            </LineItem>

        xeLineItem2 = _
            <LineItem OrderID="10262">
                <ProductID>7</ProductID>
                <UnitPrice>24</UnitPrice>
                <Quantity>15</Quantity>
                <Discount>0</Discount>
            </LineItem>

        xeLineItem3 = _
            <LineItem OrderID="10262">
                <Quantity>2</Quantity>
                <ProductID>56</ProductID>
                <UnitPrice>30.4</UnitPrice>
                <Discount>0</Discount>
            </LineItem>

        xeSO = _
            <SalesOrder OrderID="10262" EmployeeID="8" ShipVia="3">
                <%= xeBillTo %>
                <OrderDate>1996-7-22</OrderDate>
                <RequiredDate>1996-8-19</RequiredDate>
                <ShipDate>1996-7-25</ShipDate>
                <Freight>48.29</Freight>
                <%= xeShipTo %>
                <LineItems>
                    <%= xeLineItem1 %>
                    <%= xeLineItem2 %>
                    <%= xeLineItem3 %>
                </LineItems>
            </SalesOrder>

        ' If LineItems were removed or renamed in the literal above, Element would return Nothing
        ' and the AddAfterSelf call below would fail.
        xeLineItems = xeSO.Element("LineItems")

        ' Computes Summary exactly as the expression builder does; the text values from the
        ' literals parse to the same 584.00 items total and 632.29 order total.
        xeLineItems.AddAfterSelf(New XElement("Summary", _
                                          New XElement("Items", SalesOrderTotal(xeSO)), _
                                          New XElement("Freight", 48.29), _
                                          New XElement("OrderTotal", SalesOrderTotal(xeSO) + 48.29)))

        ' Every bare line feed in the serialized text becomes a carriage return plus line feed,
        ' which is the line break a Windows Forms TextBox displays.
        txtXML.Text = Replace(xeSO.ToString, vbLf, vbCrLf)
    End Sub
#End Region

    ''' <summary>
    ''' Shows the full document form, including its comment and processing instruction but without a
    ''' Summary.
    ''' </summary>
    Private Sub btnXDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXDocument.Click
        SalesOrderDocument()
    End Sub

    ''' <summary>
    ''' Shows the constructor-built element with its appended Summary.
    ''' </summary>
    Private Sub btnXElement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXElement.Click
        SalesOrderExpression()
    End Sub

    ''' <summary>
    ''' Button1 runs the literal builder, which produces the same element and Summary as the
    ''' expression builder.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SalesOrderLiteral()
    End Sub

End Class
