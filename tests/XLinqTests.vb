Imports Xunit
Imports XLinkTestProjectVB

' Windows Forms wants one UI thread, so no test runs beside another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class XLinqTests

    ''' <summary>
    ''' Passing Nothing shows the form without clicking anything. The text box is read before Using
    ''' disposes the form.
    ''' </summary>
    Private Shared Function ShowAndClick(ByVal button As Func(Of XLinq, Windows.Forms.Button)) As String
        Using frm As New XLinq
            frm.Show()
            If button IsNot Nothing Then button(frm).PerformClick()
            Return frm.txtXML.Text
        End Using
    End Function

    <Fact>
    Public Sub OpeningShowsTheIntroduction()
        Dim text = ShowAndClick(Nothing)
        Assert.StartsWith("This project expands on the examples", text)
        Assert.EndsWith("the XLinq API's XElement object.", text)
    End Sub

    <Fact>
    Public Sub XDocumentButtonShowsTheOrderDocumentWithoutSummary()
        Dim text = ShowAndClick(Function(f) f.btnXDocument)
        Dim doc = XDocument.Parse(text)
        ' Single also asserts that the document has exactly one comment and one processing
        ' instruction.
        Assert.Equal("This is a demonstration of parenting a complex XElement", doc.Nodes.OfType(Of XComment).Single.Value)
        Assert.Equal("XLinkTestProjectVB", doc.Nodes.OfType(Of XProcessingInstruction).Single.Target)
        Dim order = doc.Root
        Assert.Equal("SalesOrder", order.Name.LocalName)
        Assert.Equal("RATTC", order.Element("BillTo").Attribute("CustomerID").Value)
        Assert.Equal("USA", order.Element("ShipTo").Element("ShipCountry").Value)
        Assert.Equal(3, order.Element("LineItems").Elements("LineItem").Count)
        ' Only the XElement and literal buttons add a Summary.
        Assert.Null(order.Element("Summary"))
    End Sub

    Private Shared Sub AssertOrderWithSummary(ByVal text As String)
        Dim order = XElement.Parse(text)
        Assert.Equal(3, order.Element("LineItems").Elements("LineItem").Count)
        ' Summary must be the order's last element, directly after LineItems. Its Items and
        ' Freight add up to the OrderTotal: 584.0 + 48.29 = 632.29.
        Dim summary = order.Elements.Last
        Assert.Equal("Summary", summary.Name.LocalName)
        Assert.Equal("LineItems", CType(summary.PreviousNode, XElement).Name.LocalName)
        Assert.Equal("584.0", summary.Element("Items").Value)
        Assert.Equal("48.29", summary.Element("Freight").Value)
        Assert.Equal("632.29", summary.Element("OrderTotal").Value)
    End Sub

    <Fact>
    Public Sub XElementButtonShowsTheOrderWithSummary()
        Dim text = ShowAndClick(Function(f) f.btnXElement)
        AssertOrderWithSummary(text)
        ' The XElement output has LF line breaks only.
        Assert.DoesNotContain(vbCr, text)
    End Sub

    <Fact>
    Public Sub LiteralsButtonShowsTheOrderWithSummaryInCrLfLines()
        Dim text = ShowAndClick(Function(f) f.Button1)
        AssertOrderWithSummary(text)
        Assert.Contains(vbCrLf, text)
        ' Once every CRLF is removed no LF remains, so each line ends in CRLF.
        Assert.DoesNotContain(vbLf, text.Replace(vbCrLf, ""))
    End Sub

    <Fact>
    Public Sub SalesOrderTotalSumsDiscountedLinesAtAnyDepthRoundedToCents()
        ' One LineItem sits directly under SalesOrder and one inside LineItems, with children in a
        ' different order. SalesOrderTotal must therefore find line items at any depth and read
        ' their values by name.
        Dim order = <SalesOrder>
                        <LineItem><UnitPrice>10</UnitPrice><Quantity>3</Quantity><Discount>0.5</Discount></LineItem>
                        <LineItems>
                            <LineItem><Quantity>1</Quantity><UnitPrice>0.125</UnitPrice><Discount>0</Discount></LineItem>
                        </LineItems>
                    </SalesOrder>
        ' 3 x 10 x 0.5 = 15, plus 0.125, which rounds to the even cent: 15.12.
        Assert.Equal(15.12D, New XLinq().SalesOrderTotal(order))
    End Sub

End Class
