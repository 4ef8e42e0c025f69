Imports DevExpress.XtraReports.UI
Imports Xunit

''' <summary>
''' The two bill formats, plugged by name as the page plugs them, against the database. Each test
''' puts in its own bill numbers.
''' </summary>
Public Class BillFormatTests

    Private Shared ReadOnly Billed As Object() = {1, True, 100D}

    <Fact>
    Public Sub RetailInvoice_IsFilledFromTheBill()
        PutBill(1, 90001, "1;AWB1", Billed, {0, False, 0D}, {2, True, 50D})

        Dim report As XtraReport = CreatePrint("LantaRia", 1)

        Assert.IsType(Of rptLantaRia)(report)
        Assert.Equal("TS1", Text(report, "cellInvoiceNo"))
        Assert.Equal("09.11.2016", Text(report, "cellDate"))
        Assert.Equal("150.00", Text(report, "cellGtotal"))
        Assert.Equal("Test Store", Text(report, "lblStoreBrandName"))
        Assert.Equal("To" & vbNewLine & "Ms.Test Customer" & vbNewLine, Text(report, "cellCustomerDetails"))
        Assert.Equal({"B0", "B1", "B2"}, Column(report, "AlphaBatchId"))
        Assert.Equal({"Item 0" & vbCrLf & "B0", "Item 1" & vbCrLf & "B1", "Item 2" & vbCrLf & "B2"}, Column(report, "ProductFullName"))
        Dim dispatchBill As XtraReport = CType(Control(report, "XrSubreport1"), XRSubreport).ReportSource
        Assert.IsType(Of rptLantaRiaSub)(dispatchBill)
        Assert.Equal("TS1", Text(dispatchBill, "cellInvoiceNo"))
    End Sub

    <Fact>
    Public Sub DispatchBill_IsFilledFromTheBill()
        PutBill(2, 90001, "1;AWB2", Billed, {0, False, 0D}, {2, True, 50D})

        Dim report As XtraReport = CreatePrint("LantaRiaSub", 2)

        Assert.IsType(Of rptLantaRiaSub)(report)
        Assert.Equal("TS2", Text(report, "cellInvoiceNo"))
        Assert.Equal("09.11.2016", Text(report, "cellDate"))
        Assert.Equal("150.00", Text(report, "cellGtotal"))
        Assert.Equal("Test Store", Text(report, "lblStoreBrandName"))
        Assert.Equal("To" & vbNewLine & "Ms.Test Customer" & vbNewLine, Text(report, "cellCustomerDetails"))
        Assert.Equal({"B0", "B1", "B2"}, Column(report, "AlphaBatchId"))
        Assert.Equal({"Item 0" & vbCrLf & "B0", "Item 1" & vbCrLf & "B1", "Item 2" & vbCrLf & "B2"}, Column(report, "ProductFullName"))
    End Sub

    <Theory>
    <InlineData("LantaRia", 10)>
    <InlineData("LantaRiaSub", 20)>
    Public Sub SubItems_AreNumberedUnderTheLastBilledItem(ByVal formatName As String, ByVal number As Integer)
        PutBill(number, 90001, Nothing, {0, False, 1D}, {3, True, 1D}, {0, False, 1D}, {0, False, 1D}, {4, True, 1D})

        Assert.Equal({"0.1", "3", "3.1", "3.2", "4"}, Column(CreatePrint(formatName, number), "SNo"))
    End Sub

    <Theory>
    <InlineData("LantaRia", 11)>
    <InlineData("LantaRiaSub", 21)>
    Public Sub Totals_AreOverAllRows_AndTheGrandTotalRoundsHalfToEven(ByVal formatName As String, ByVal number As Integer)
        PutBill(number, 90001, Nothing, {1, True, 10.25D}, {0, False, 0.25D})

        Dim report As XtraReport = CreatePrint(formatName, number)

        Assert.Equal("10.50", Text(report, "cellGtotal"))
        Assert.Equal("10.00", Text(report, "cellGrandTotalValue"))
        Assert.Equal("1.00", Text(report, "cellGtax"))
        Assert.Equal("10.50", Text(report, "cellGprice"))
        Assert.Equal("12.50", Text(report, "cellGMRP"))
        Assert.Equal("2.00", Text(report, "cellGDisc"))
        Assert.Equal("2", Text(report, "cellGqty"))
        Assert.Equal("0.25", Text(report, "cellGROD"))
    End Sub

    <Theory>
    <InlineData("LantaRia", 12, "6")>
    <InlineData("LantaRiaSub", 22, "5")>
    Public Sub MissingBillProductsOrStore_EndInErrorAt_WithTheProcedureText(ByVal formatName As String, ByVal number As Integer, ByVal billStep As String)
        Execute("DELETE FROM BillHeader WHERE StoreCode = @p0 AND BillSeries = @p1 AND BillNumber = @p2", Store, Series, number)
        Dim missingBill = Assert.Throws(Of ApplicationException)(Function() CreatePrint(formatName, number))
        Assert.StartsWith("Error At : " & billStep & " ", missingBill.Message)
        Assert.EndsWith("Bill TS" & number & " of 2016-11-09 not found in store 901 - ssp_BillCopyHeader4Print", missingBill.Message)

        PutBill(number, 90001, Nothing)
        Dim noProducts = Assert.Throws(Of ApplicationException)(Function() CreatePrint(formatName, number))
        Assert.EndsWith("Bill TS" & number & " of 2016-11-09 has no products in store 901 - ssp_BillCopyDetail4Print", noProducts.Message)

        Execute("DELETE FROM Store WHERE StoreCode = @p0", 902)
        PutBillOf(902, number, 90001, Nothing, {Billed})
        Dim missingStore = Assert.Throws(Of ApplicationException)(Function() CreatePrint(formatName, number, 902))
        Assert.StartsWith("Error At : 8 ", missingStore.Message)
        Assert.EndsWith("Store 902 not found - ssp_GetStoreDetails4PrintOut", missingStore.Message)
    End Sub

    <Theory>
    <InlineData("LantaRia", 13)>
    <InlineData("LantaRiaSub", 23)>
    Public Sub BillWithoutCustomer_LeavesTheCustomerBlockOut(ByVal formatName As String, ByVal number As Integer)
        PutBill(number, Nothing, Nothing, Billed)

        Assert.Equal("", Text(CreatePrint(formatName, number), "cellCustomerDetails"))
    End Sub

    <Theory>
    <InlineData("LantaRia", 14)>
    <InlineData("LantaRiaSub", 24)>
    Public Sub OrderReference_IsSplitIntoOrderThroughAndAwb(ByVal formatName As String, ByVal number As Integer)
        PutBill(number, 90001, " 1 ; AWB 9 ;x", Billed)
        Dim report As XtraReport = CreatePrint(formatName, number)
        Assert.Equal("AWB9", Text(report, "cellAWBNo"))
        Assert.Equal("Web Order", Text(report, "cellOrderThrough"))

        PutBill(number, 90001, "AWB9", Billed)
        report = CreatePrint(formatName, number)
        Assert.Equal("", Text(report, "cellAWBNo"))
        Assert.Equal("", Text(report, "cellOrderThrough"))
    End Sub

    <Theory>
    <InlineData("LantaRia", 15)>
    <InlineData("LantaRiaSub", 25)>
    Public Sub LookupsThatFindNothing_LeaveTheirCellsBlank(ByVal formatName As String, ByVal number As Integer)
        Const Keys As String = " WHERE StoreCode = @p0 AND BillSeries = @p1 AND BillNumber = @p2"
        PutBill(number, 90001, "1;AWB1", Billed)
        Assert.Equal("Courier", Text(CreatePrint(formatName, number), "cellDocTh"))

        Execute("UPDATE BillHeader SET OrderReference = @p3" & Keys, Store, Series, number, "999;AWB1")
        Execute("UPDATE DCHeaderOtherInfo SET DocByCode = @p3, Destination = @p3" & Keys, Store, Series, number, 999)
        Dim report As XtraReport = CreatePrint(formatName, number)
        Assert.Equal("", Text(report, "cellDocTh"))
        Assert.Equal("", Text(report, "cellDestinations"))
        Assert.Equal("", Text(report, "cellOrderThrough"))

        ' Without other info, the order-through lookup after it is skipped as well.
        Execute("UPDATE BillHeader SET OrderReference = @p3" & Keys, Store, Series, number, "1;AWB1")
        Execute("DELETE FROM DCHeaderOtherInfo" & Keys, Store, Series, number)
        report = CreatePrint(formatName, number)
        Assert.Equal("", Text(report, "cellOrderThrough"))
        Assert.Equal("AWB1", Text(report, "cellAWBNo"))
    End Sub

    <Fact>
    Public Sub DispatchBill_TakesOnlyANumericOrderThroughCode()
        PutBill(26, 90001, "W1;AWB1", Billed)
        Dim report As XtraReport = CreatePrint("LantaRiaSub", 26)
        Assert.Equal("", Text(report, "cellOrderThrough"))
        Assert.Equal("AWB1", Text(report, "cellAWBNo"))
    End Sub

End Class
