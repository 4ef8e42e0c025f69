' Builds the printable invoice for one bill as a DevExpress report. The caller sets the store
' code, bill date, series and number on a LantaRia instance, then calls CreatePrint. CreatePrint
' opens one connection and fetches the bill header and detail XML, plus store and customer XML. It
' loads the details into a DataSet whose Product table drives the report rows, and sums the totals
' from the same detail XML. It then fills the store, customer and order blocks and attaches the
' subreport built by LantaRiaSub. The connection is closed in a Finally block on every path.
Imports System.Xml
Imports Fennoren.Web.Help
Imports Fennoren.Web.Util4BillPrint
Imports System.Data.Common
Imports DevExpress.XtraReports.UI
Imports Fennoren.Shopaid.Interfaces
Imports Fennoren.Shopaid
Imports Fennoren.Shopaid.Data4Sql


''' <summary>
''' Each IBillPrint property is a plain get/set over its own backing field. CreatePrint reads only
''' StoreCode, TransactionDate, TransactionSeries and TransactionNumber, so those four must be set
''' before it is called.
''' </summary>
Public Class LantaRia
    Implements IBillPrint
    ''' <summary>
    ''' Passed to the bill queries as SCode and to the subreport. A value of zero skips the
    ''' store-details lookup in CreatePrint.
    ''' </summary>
    Private Print_StoreCode As System.Int32
    Property StoreCode() As System.Int32 Implements IBillPrint.StoreCode
        Get
            Return Print_StoreCode
        End Get
        Set(ByVal Value As System.Int32)
            Print_StoreCode = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored for the interface only; CreatePrint never reads it.
    ''' </summary>
    Private Print_TerminalNumber As System.Int32
    Property TerminalNumber() As System.Int32 Implements IBillPrint.TerminalNumber
        Get
            Return Print_TerminalNumber
        End Get
        Set(ByVal Value As System.Int32)
            Print_TerminalNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' Used as the BDate query parameter, printed on the invoice as dd.MM.yyyy, and written as
    ''' yyyy-MM-dd in the DCHeaderOtherInfo filter.
    ''' </summary>
    Private Print_TransactionDate As System.DateTime
    Property TransactionDate() As System.DateTime Implements IBillPrint.TransactionDate
        Get
            Return Print_TransactionDate
        End Get
        Set(ByVal Value As System.DateTime)
            Print_TransactionDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Together with the series, this forms the printed invoice number. It is also quoted as text
    ''' in the DCHeaderOtherInfo filter.
    ''' </summary>
    Private Print_TransactionNumber As System.Int32
    Property TransactionNumber() As System.Int32 Implements IBillPrint.TransactionNumber
        Get
            Return Print_TransactionNumber
        End Get
        Set(ByVal Value As System.Int32)
            Print_TransactionNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' Prefixes the invoice number: series "AB" with number 105 prints as "AB105". When it is
    ''' placed in filter strings, each single quote is doubled, so A'B becomes 'A''B'.
    ''' </summary>
    Private Print_TransactionSeries As System.String
    Property TransactionSeries() As System.String Implements IBillPrint.TransactionSeries
        Get
            Return Print_TransactionSeries
        End Get
        Set(ByVal Value As System.String)
            Print_TransactionSeries = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored for the interface only; CreatePrint never reads it.
    ''' </summary>
    Private Print_Type As System.String
    Property Type() As System.String Implements IBillPrint.Type
        Get
            Return Print_Type
        End Get
        Set(ByVal Value As System.String)
            Print_Type = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored for the interface only; CreatePrint never reads it.
    ''' </summary>
    Private Print_FilePath As System.String
    Property FilePath() As System.String Implements IBillPrint.FilePath
        Get
            Return Print_FilePath
        End Get
        Set(ByVal Value As System.String)
            Print_FilePath = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored for the interface only; CreatePrint never reads it.
    ''' </summary>
    Private Print_Mode As System.String
    Property Mode() As System.String Implements IBillPrint.Mode
        Get
            Return Print_Mode
        End Get
        Set(ByVal Value As System.String)
            Print_Mode = Value
        End Set
    End Property
    ''' <summary>
    ''' Held at class level and opened by CreatePrint. Every lookup in that call shares it, and the
    ''' Finally block closes it whether the print succeeds or fails.
    ''' </summary>
    Dim Con As DbConnection
    ''' <summary>
    ''' Rebuilt on every CreatePrint call with the keys BDate, BSeries, BNumber and SCode. The
    ''' header query and the detail query both receive this same table.
    ''' </summary>
    Dim ParamTable As Hashtable
    ''' <summary>
    ''' Loop index for the batch-id pass over the product rows. The For statement resets it on each
    ''' call.
    ''' </summary>
    Dim Cnt As Integer
    ''' <summary>
    ''' Holds the header record found by store, series, date and number. Its DocByCode and
    ''' Destination values select the document-type and destination lookups.
    ''' </summary>
    Dim OtherInfo As DCHeaderOtherInfo
    ''' <summary>
    ''' A string, so it can be placed straight into the rethrown message. For example, if the store
    ''' XML lacks its root tag, the message reads "Error At : 8     Error : ...". Failures swallowed
    ''' by the inner Try blocks never reach that message.
    ''' </summary>
    Dim ErrorCheck As String
    ''' <summary>
    ''' Returns an rptLantaRia bound to the bill's product rows, with totals, store and customer
    ''' blocks, and a subreport attached. Any failure is rethrown as an ApplicationException
    ''' whose message starts with the last ErrorCheck marker.
    ''' </summary>
    Public Function CreatePrint() As Object Implements IBillPrint.CreatePrint
        ' The same detail XML is read twice: once as an XmlDocument to sum the totals, and once as
        ' a DataSet that supplies the bound rows.
        Dim BillCopy_Details As System.String = ""
        Dim InvoiceNo, CustCode As System.String
        Dim xmlBillCopyHeader As System.String
        Dim xmlCustomer As System.String

        Dim CustomerInfoDoc As XmlDocument
        Dim xmlStoreDetails As System.String
        Dim StoreDetailsDoc As XmlDocument
        Dim xmlBDoc_Header As XmlDocument
        Dim xmlBDoc_Details As XmlDocument
        Dim ProductNodes As System.Xml.XmlNodeList
        ' Its CreatePrint result becomes the ReportSource of XrSubreport1 near the end of the
        ' method.
        Dim DispatchBill As New LantaRiaSub
        Dim rowFromXml As System.Data.DataRow
        Dim report As rptLantaRia
        Dim DispatchReport As DevExpress.XtraReports.UI.XtraReport
        ' All totals start at zero, so a bill with no Product nodes prints 0.00 in each total cell
        ' and 0 for quantity.
        Dim TaxAmount As Decimal = 0
        Dim TransactionAmount As Decimal = 0
        ' lastsno keeps the SNo of the most recent billed item, and secondindex counts the
        ' non-billed rows that follow it.
        Dim lastsno As Integer
        Dim secondindex As Integer
        Dim AWBNo As String
        Dim CustomerNode As System.Xml.XmlNode
        Dim GrossPrice As Double = 0
        Dim MRP As Double = 0
        Dim PDiscountAmt As Double = 0
        Dim quantity As Double = 0
        Dim HeaderNode As System.Xml.XmlNode
        Dim productNode As Object

        Try
            ErrorCheck = "1"
            ' The connection is opened only if it is not already open. The same object is then
            ' handed to every helper and entity lookup that follows.
            Con = Helper.GetConnection
            If Con.State <> ConnectionState.Open Then
                Con.Open()
            End If
            ErrorCheck = "2"


            report = New rptLantaRia
            ErrorCheck = "3"
            ParamTable = New Hashtable
            Me.StoreCode = Print_StoreCode
            ParamTable.Add("BDate", Print_TransactionDate)
            ParamTable.Add("BSeries", Print_TransactionSeries)
            ParamTable.Add("BNumber", Print_TransactionNumber)
            ParamTable.Add("SCode", StoreCode)
            ' Concatenation with no separator: series "AB" and number 7 give "AB7".
            InvoiceNo = Print_TransactionSeries & CStr(Print_TransactionNumber)

            ' The header is fetched before the subreport is built and the details after it.
            ' Neither result is checked until marker 6.
            xmlBillCopyHeader = BillPrintHelper.GetBillCopyHeader4Print(Con, ParamTable, 2)
            ErrorCheck = "4"
            'For PDF Printing -START
            Try
                DispatchBill.StoreCode = Me.StoreCode
                DispatchBill.TransactionDate = Print_TransactionDate
                DispatchBill.TransactionNumber = Print_TransactionNumber
                DispatchBill.TransactionSeries = Print_TransactionSeries
                ' The subreport is built in its own Try. If it fails, DispatchReport stays Nothing
                ' and the invoice is still produced without the subreport's content.
                DispatchReport = DispatchBill.CreatePrint
            Catch ex As Exception

            End Try
            ErrorCheck = "5"
            'For PDF Printing -END

            BillCopy_Details = BillPrintHelper.GetBillCopyDetail4Print(Con, ParamTable, 2)

            ErrorCheck = "6"
            ' Any header result without a "<BillInfo>" tag is treated as error text. It is
            ' rethrown with the procedure name appended, so a returned text X becomes "X -
            ' ssp_BillCopyHeader4Print".
            If xmlBillCopyHeader.Contains("<BillInfo>") = True Then
                xmlBDoc_Header = New XmlDocument
                xmlBDoc_Header.LoadXml(xmlBillCopyHeader)
            Else
                Throw New ApplicationException(xmlBillCopyHeader & " - ssp_BillCopyHeader4Print")
            End If
            ErrorCheck = "7"
            ' The same rule applies to the detail XML, which must contain "<BillInfo>".
            If BillCopy_Details.Contains("<BillInfo>") = True Then
                xmlBDoc_Details = New XmlDocument
                xmlBDoc_Details.LoadXml(BillCopy_Details)
            Else
                Throw New ApplicationException(BillCopy_Details & " - ssp_BillCopyDetail4Print")
            End If
            ErrorCheck = "8"
            ' The store XML must contain "<StoreDetails>"; any other result is rethrown as an
            ' error with the procedure name appended.
            If StoreCode <> 0 Then
                xmlStoreDetails = Helper.GetResult4StoredProcedure("ssp_GetStoreDetails4PrintOut", StoreCode)

                If xmlStoreDetails.Contains("<StoreDetails>") = True Then
                    StoreDetailsDoc = New XmlDocument
                    StoreDetailsDoc.LoadXml(xmlStoreDetails)
                Else
                    Throw New ApplicationException(xmlStoreDetails & " - ssp_GetStoreDetails4PrintOut")
                End If
            End If
            ErrorCheck = "9"
            ' The XPath starts with //, so it selects the first Store element under any
            ' StoreDetails element in the document.
            Dim StoreDetailsNode As System.Xml.XmlNode = StoreDetailsDoc.DocumentElement.SelectSingleNode("//StoreDetails/Store")
            ErrorCheck = "10"
            HeaderNode = xmlBDoc_Header.DocumentElement.SelectSingleNode("//BillInfo/BillHeader")
            ErrorCheck = "11"
            ' Customer details are fetched only when CustomerCode exists and is not blank.
            ' Otherwise CustomerNode stays Nothing.
            If HeaderNode.Attributes("CustomerCode") IsNot Nothing Then
                ' A code made only of spaces is skipped, but a code that passes is used untrimmed.
                If (Trim(HeaderNode.Attributes("CustomerCode").Value)) <> "" Then
                    CustCode = HeaderNode.Attributes("CustomerCode").Value
                    ' The comparison with 0 converts the code to a number, so a code of "0" or
                    ' "00" also skips the customer lookup.
                    If (CustCode <> "" And CustCode <> 0 And CustCode IsNot Nothing) Then
                        xmlCustomer = Helper.GetResult4StoredProcedure("ssp_GetCustomerDetails4PrintOut", CustCode)
                        If xmlCustomer.Contains("<CustomerDetails>") = True Then
                            CustomerInfoDoc = New XmlDocument
                            CustomerInfoDoc.LoadXml(xmlCustomer)
                        Else
                            Throw New ApplicationException(xmlCustomer & " - ssp_GetCustomerDetails4PrintOut")
                        End If
                        ' Takes the first Customer element under any CustomerDetails element.
                        CustomerNode = CustomerInfoDoc.DocumentElement.SelectSingleNode("//CustomerDetails/Customer")
                    End If
                End If
            End If
            ErrorCheck = "12"
            ' ReadXml infers the schema from the detail XML. Later loops count rows through
            ' Tables(0) but edit Tables("Product"), so the two line up only when Product is the
            ' first table the DataSet creates.
            Dim reader As New IO.StringReader(BillCopy_Details)
            Dim xmlProductInfo As New DataSet("Products")
            xmlProductInfo.ReadXml(reader)
            ErrorCheck = "13"

            ' Sub-numbers the non-billed rows under the billed item before them. Billed SNo 3, two
            ' non-billed rows, then billed SNo 4 print as 3, 3.1, 3.2, 4. A non-billed row that
            ' comes before any billed row becomes "0.1", because lastsno starts at 0.
            For Each rowFromXml In xmlProductInfo.Tables(0).Rows
                If rowFromXml("IsBilledItem") Then
                    lastsno = CType(rowFromXml("SNo"), Integer)
                    secondindex = 0
                Else
                    secondindex = secondindex + 1
                    rowFromXml("SNo") = CStr(lastsno) + "." + CStr(secondindex)
                End If
            Next
            ErrorCheck = "14"

            ' Totals come from the XmlDocument Product nodes, not from the DataSet, so the
            ' renumbering and name edits do not affect them.
            ProductNodes = xmlBDoc_Details.DocumentElement.SelectNodes("//BillInfo/Product")
            ErrorCheck = "15"
            ' productNode is declared as Object, so each Attributes(...).value call is late bound.
            ' Val reads the leading number of each attribute: "12.50" gives 12.5, and "" gives 0.
            For Each productNode In ProductNodes
                TaxAmount = TaxAmount + Val(productNode.Attributes("TaxAmount").value)
                TransactionAmount = TransactionAmount + Val(productNode.Attributes("TransactionAmount").value)
                quantity = quantity + Val(productNode.Attributes("Quantity").value)
                GrossPrice = GrossPrice + Val(productNode.Attributes("GrossAmount").value)
                MRP = MRP + Val(productNode.Attributes("MRP").value)
                PDiscountAmt = PDiscountAmt + Val(productNode.Attributes("PDiscountAmt").value)
            Next
            ErrorCheck = "16"
            ' F2 always shows two decimals: a total of 1234.5 prints as "1234.50".
            report.cellGtax.Text = String.Format("{0:F2}", TaxAmount)
            report.cellGtotal.Text = String.Format("{0:F2}", TransactionAmount)
            report.cellGprice.Text = String.Format("{0:F2}", GrossPrice)
            report.cellGDisc.Text = String.Format("{0:F2}", PDiscountAmt)
            report.cellGMRP.Text = String.Format("{0:F2}", MRP)
            ' Quantity has no fixed format: 3 prints as "3" and 2.5 prints as "2.5".
            report.cellGqty.Text = CType(quantity, String)
            ' ROD is copied as text with no formatting. The BillHeader must carry this attribute.
            report.cellGROD.Text = HeaderNode.Attributes("ROD").Value
            ' Math.Round on a Decimal rounds halves to even by default. A total of 1234.5 gives
            ' "1234.00", while 1235.5 gives "1236.00".
            report.cellGrandTotalValue.Text = String.Format("{0:F2}", Math.Round(TransactionAmount))
            ErrorCheck = "17"
            ' These constructions sit inside the outer Try, so a failure in any of them aborts the
            ' whole print with marker 17, 18 or 19.
            Dim OG_BillFormat As New OptionGroup("OptionGroupDescription = 'Bill'", Con)
            ErrorCheck = "18"
            Dim OP_BillFormat As New OptionParameter("ParameterKey = 'BillFormat'", Con)
            ErrorCheck = "19"
            Dim MyNSObj As New NumberSeries("SeriesName = '" & Replace(Print_TransactionSeries, "'", "''") & "'", Con)
            '-----------------------------------------------------
            ErrorCheck = "20"
            ' The brand name is used when it is present and not blank; otherwise StoreName is
            ' used, and that attribute must then exist.
            If StoreDetailsNode.Attributes("StoreBrandName") IsNot Nothing AndAlso Trim(StoreDetailsNode.Attributes("StoreBrandName").Value) <> "" Then
                report.lblStoreBrandName.Text = (StoreDetailsNode.Attributes("StoreBrandName").Value)
            Else
                report.lblStoreBrandName.Text = (StoreDetailsNode.Attributes("StoreName").Value)
            End If
            ErrorCheck = "21"
            report.picLogo.ImageUrl = "/shopaid/logo/JDC.jpg"
            ErrorCheck = "22"
            ' Each part is added only when it is present and not blank, and each carries its own
            ' separator. With Address1 "A1", a blank Address2, CityName "C" and Pincode "P", the
            ' label reads "A1, C - P" followed by a new line. Only Address1 replaces the label
            ' text; every later part appends to whatever the label already holds.
            If (StoreDetailsNode.Attributes("Address1")) IsNot Nothing Then
                If (Trim(StoreDetailsNode.Attributes("Address1").Value)) <> "" Then
                    report.lblStoreAddress.Text = (StoreDetailsNode.Attributes("Address1").Value) & ", "
                End If
            End If
            ErrorCheck = "23"
            If (StoreDetailsNode.Attributes("Address2")) IsNot Nothing Then
                If (Trim(StoreDetailsNode.Attributes("Address2").Value)) <> "" Then
                    report.lblStoreAddress.Text = report.lblStoreAddress.Text & (StoreDetailsNode.Attributes("Address2").Value) & vbNewLine
                End If
            End If
            ErrorCheck = "24"
            If (StoreDetailsNode.Attributes("Address3")) IsNot Nothing Then
                If (Trim(StoreDetailsNode.Attributes("Address3").Value)) <> "" Then
                    report.lblStoreAddress.Text = report.lblStoreAddress.Text & (StoreDetailsNode.Attributes("Address3").Value) & ", "
                End If
            End If
            ErrorCheck = "25"
            If (StoreDetailsNode.Attributes("CityName")) IsNot Nothing Then
                If (Trim(StoreDetailsNode.Attributes("CityName").Value)) <> "" Then
                    report.lblStoreAddress.Text = report.lblStoreAddress.Text & (StoreDetailsNode.Attributes("CityName").Value)
                End If
            End If
            ErrorCheck = "26"
            If (StoreDetailsNode.Attributes("Pincode")) IsNot Nothing Then
                If (Trim(StoreDetailsNode.Attributes("Pincode").Value)) <> "" Then
                    report.lblStoreAddress.Text = report.lblStoreAddress.Text & " - " & (StoreDetailsNode.Attributes("Pincode").Value) & vbNewLine
                End If
            End If
            ErrorCheck = "27"
            ' LandLine adds no line break, so Fax follows on the same line after two spaces.
            If (StoreDetailsNode.Attributes("LandLine")) IsNot Nothing Then
                If (Trim(StoreDetailsNode.Attributes("LandLine").Value)) <> "" Then
                    report.lblStoreAddress.Text = report.lblStoreAddress.Text & "Phone : " & (StoreDetailsNode.Attributes("LandLine").Value)
                End If
            End If
            ErrorCheck = "28"
            If (StoreDetailsNode.Attributes("Fax")) IsNot Nothing Then
                If (Trim(StoreDetailsNode.Attributes("Fax").Value)) <> "" Then
                    report.lblStoreAddress.Text = report.lblStoreAddress.Text & "  Fax : " & (StoreDetailsNode.Attributes("Fax").Value) & vbNewLine
                End If
            End If
            ErrorCheck = "29"
            If (StoreDetailsNode.Attributes("Email")) IsNot Nothing Then
                If (Trim(StoreDetailsNode.Attributes("Email").Value)) <> "" Then
                    report.lblStoreAddress.Text = report.lblStoreAddress.Text & "EMail  :" & (StoreDetailsNode.Attributes("Email").Value) & vbNewLine
                End If
            End If
            ErrorCheck = "30"
            ' The TIN and CST parts end without a line break, and the CST part is joined with a
            ' leading comma.
            If (StoreDetailsNode.Attributes("TINNumber")) IsNot Nothing Then
                If (Trim(StoreDetailsNode.Attributes("TINNumber").Value)) <> "" Then
                    report.lblStoreAddress.Text = report.lblStoreAddress.Text & "TIN Number: " & (StoreDetailsNode.Attributes("TINNumber").Value)
                End If
            End If
            ErrorCheck = "31"
            If (StoreDetailsNode.Attributes("CSTNumber")) IsNot Nothing Then
                If (Trim(StoreDetailsNode.Attributes("CSTNumber").Value)) <> "" Then
                    report.lblStoreAddress.Text = report.lblStoreAddress.Text & ",CST Number: " & (StoreDetailsNode.Attributes("CSTNumber").Value)
                End If
            End If

            ErrorCheck = "32"
            ' The customer block is built only for a non-zero code. It depends on CustomerNode,
            ' which is set in the lookup above.
            If CustCode <> 0 Then
                ErrorCheck = "33"
                ' Assigning rather than appending resets the customer cell, which then opens with
                ' a "To" line.
                report.cellCustomerDetails.Text = "To" & vbNewLine
                If (CustomerNode.Attributes("TitleName")) IsNot Nothing Then
                    If (Trim(CustomerNode.Attributes("TitleName").Value)) <> "" Then
                        report.cellCustomerDetails.Text = report.cellCustomerDetails.Text & (CustomerNode.Attributes("TitleName").Value + ".")
                    End If
                End If
                ErrorCheck = "34"
                If (CustomerNode.Attributes("CustomerName")) IsNot Nothing Then
                    If (Trim(CustomerNode.Attributes("CustomerName").Value)) <> "" Then
                        report.cellCustomerDetails.Text = report.cellCustomerDetails.Text & (CustomerNode.Attributes("CustomerName").Value) & vbNewLine
                    End If
                End If
                ErrorCheck = "35"
                If (CustomerNode.Attributes("CAAddress1")) IsNot Nothing Then
                    If (Trim(CustomerNode.Attributes("CAAddress1").Value)) <> "" Then
                        report.cellCustomerDetails.Text = report.cellCustomerDetails.Text & (CustomerNode.Attributes("CAAddress1").Value) & vbNewLine
                    End If
                End If
                ErrorCheck = "36"
                If (CustomerNode.Attributes("CAAddress2")) IsNot Nothing Then
                    If (Trim(CustomerNode.Attributes("CAAddress2").Value)) <> "" Then
                        report.cellCustomerDetails.Text = report.cellCustomerDetails.Text & (CustomerNode.Attributes("CAAddress2").Value) & vbNewLine
                    End If
                End If
                ErrorCheck = "37"
                If (CustomerNode.Attributes("CAAddress3")) IsNot Nothing Then
                    If (Trim(CustomerNode.Attributes("CAAddress3").Value)) <> "" Then
                        report.cellCustomerDetails.Text = report.cellCustomerDetails.Text & (CustomerNode.Attributes("CAAddress3").Value) & vbNewLine
                    End If
                End If
                ErrorCheck = "38"
                ' The pin code is printed only when a city is printed. A city with no pin code is
                ' still followed by a line break, and without a city the pin code is left out.
                If (CustomerNode.Attributes("CACityName")) IsNot Nothing Then
                    If (Trim(CustomerNode.Attributes("CACityName").Value)) <> "" Then
                        report.cellCustomerDetails.Text = report.cellCustomerDetails.Text & (CustomerNode.Attributes("CACityName").Value)
                        ErrorCheck = "39"
                        If CustomerNode.Attributes("CAPinCode") IsNot Nothing AndAlso Trim(CustomerNode.Attributes("CAPinCode").Value) <> "" Then
                            report.cellCustomerDetails.Text = report.cellCustomerDetails.Text & " - " & (CustomerNode.Attributes("CAPinCode").Value) & vbNewLine
                        Else
                            report.cellCustomerDetails.Text = report.cellCustomerDetails.Text & vbNewLine
                        End If
                        ErrorCheck = "40"
                    End If
                End If
                ' No new marker is set before this step, so a failure in the phone line is
                ' reported as marker 40.
                If (CustomerNode.Attributes("CALandLine")) IsNot Nothing Then
                    If (Trim(CustomerNode.Attributes("CALandLine").Value)) <> "" Then
                        report.cellCustomerDetails.Text = report.cellCustomerDetails.Text & "Phone : " & (CustomerNode.Attributes("CALandLine").Value) & vbNewLine
                    End If
                End If
                ErrorCheck = "41"
                If (CustomerNode.Attributes("CAMobile")) IsNot Nothing Then
                    If (Trim(CustomerNode.Attributes("CAMobile").Value)) <> "" Then
                        report.cellCustomerDetails.Text = report.cellCustomerDetails.Text & "Mobile : " & (CustomerNode.Attributes("CAMobile").Value) & vbNewLine
                    End If
                End If
                ErrorCheck = "42"
                If (CustomerNode.Attributes("CAEmail")) IsNot Nothing Then
                    If (Trim(CustomerNode.Attributes("CAEmail").Value)) <> "" Then
                        report.cellCustomerDetails.Text = report.cellCustomerDetails.Text & "Email : " & (CustomerNode.Attributes("CAEmail").Value) & vbNewLine
                    End If
                End If
            End If
            ErrorCheck = "43"
            Dim PrecisionForTrans, PrecisionForReports As String
            ' Both values come back as strings. PrecisionForReports is used below as the format
            ' string for the three amount bindings.
            PrecisionForTrans = Helper.GetPrecision4Trans
            PrecisionForReports = Helper.GetPrecision4Reports
            ErrorCheck = "44"
            report.cellInvoiceNo.Text = InvoiceNo
            ErrorCheck = "45"
            Dim OrderReferenceNo As String = ""
            Dim strAwarenessSourceCode As String = ""

            If HeaderNode.Attributes("OrderReference") IsNot Nothing Then
                If Trim(HeaderNode.Attributes("OrderReference").Value) <> "" Then
                    OrderReferenceNo = HeaderNode.Attributes("OrderReference").Value
                End If
            End If

            ErrorCheck = "46"
            Try
                ' Spaces are removed and the text is split on ';': "WEB ; 123" becomes source
                ' "WEB" and AWB "123". With only one part, neither value is set, and parts after
                ' the second are ignored. Any error here is swallowed and the AWB cell is left
                ' untouched.
                If OrderReferenceNo <> "" Then
                    OrderReferenceNo = OrderReferenceNo.Replace(" ", "")
                    Dim OrdRef As String() = OrderReferenceNo.Split(";"c)
                    If OrdRef.Length > 1 Then
                        strAwarenessSourceCode = OrdRef(0)
                        AWBNo = OrdRef(1)
                        report.cellAWBNo.Text = AWBNo
                    End If
                End If
            Catch ex As Exception

            End Try
            ErrorCheck = "47"
            ' The day and month are written with two digits and separated by dots.
            report.cellDate.Text = Format(Print_TransactionDate, "dd.MM.yyyy")
            ErrorCheck = "48"
            Try
                ' The BillDate text is written as yyyy-MM-dd, whatever the current thread culture.
                OtherInfo = New DCHeaderOtherInfo("StoreCode = " & CStr(StoreCode) & " AND BillSeries='" & Replace(Me.Print_TransactionSeries, "'", "''") & _
                                                              "' AND BillDate='" & Format(Me.Print_TransactionDate, "yyyy-MM-dd") & _
                                                              "' AND BillNumber='" & CStr(Me.Print_TransactionNumber) & "' ", Con)
                ErrorCheck = "52"
                ' Each sub-lookup has its own Try, which swallows not-found and other errors and
                ' leaves its cell as it was. If loading OtherInfo itself fails, the outer Try
                ' swallows that too, and the bill prints without document type, destination or
                ' order source.
                If (OtherInfo.DocByCode <> 0) Then
                    Try
                        Dim DocType As New DocBy("DocByCode=" & CStr(OtherInfo.DocByCode), Con)
                        report.cellDocTh.Text = DocType.DocByName
                    Catch ex As DocByNotFoundException
                    Catch ex As Exception
                    End Try
                End If
                ErrorCheck = "53"
                If OtherInfo.Destination <> 0 Then
                    Try
                        Dim ObjDestination As New Area("AreaCode=" & CStr(OtherInfo.Destination), Con)
                        report.cellDestinations.Text = ObjDestination.AreaName
                    Catch ex As AreaNotFoundException
                    Catch ex As Exception
                    End Try
                End If
                ErrorCheck = "54"
                ' The source code is the first part of OrderReference, and it is set only when the
                ' split produced at least two parts.
                If strAwarenessSourceCode <> "" Then
                    Try
                        Dim myAwarenessSource As New AwarenessSource("AwarenessSourceCode='" & Replace(strAwarenessSourceCode, "'", "''") & "'", Con)
                        report.cellOrderThrough.Text = myAwarenessSource.AwarenessSourceDescription
                    Catch ex As AwarenessSourceNotFoundException
                    Catch ex As Exception
                    End Try
                End If
                ErrorCheck = "55"

            Catch ex As Exception

            End Try

            ' The marker is not updated between the lookups above and this step. A failure here
            ' therefore reports whichever marker from 48 to 55 was set last.
            If HeaderNode.Attributes("AdditionalInformation") IsNot Nothing Then
                If Trim(HeaderNode.Attributes("AdditionalInformation").Value) <> "" Then
                    report.cellAddInfo.Text = HeaderNode.Attributes("AdditionalInformation").Value
                End If
            End If
            ErrorCheck = "56"

            ' When AlphaBatchId is not empty, a line break and the batch id are appended to
            ' ProductFullName.
            For Cnt = 0 To xmlProductInfo.Tables(0).Rows.Count - 1

                ' Example: ProductFullName "Shirt" with batch "B1" becomes "Shirt", a line break,
                ' then "B1".
                If xmlProductInfo.Tables("Product").Rows(Cnt).Item("AlphaBatchId") <> "" Then
                    xmlProductInfo.Tables("Product").Rows(Cnt).Item("ProductFullName") = xmlProductInfo.Tables("Product").Rows(Cnt).Item("ProductFullName") & vbCrLf & xmlProductInfo.Tables("Product").Rows(Cnt).Item("AlphaBatchId")
                End If

            Next
            ErrorCheck = "57"
            ' Commits the renumbered SNo values and the extended names, so every row is in the
            ' Unchanged state before it is bound.
            xmlProductInfo.AcceptChanges()
            ErrorCheck = "58"
            ' With DataMember set to Product, the detail band repeats once per Product row. Each
            ' binding below uses a "Product.<column>" path on the same DataSet.
            report.DataSource = xmlProductInfo
            report.DataMember = "Product"
            ErrorCheck = "59"
            report.cellSno.DataBindings.Add("Text", xmlProductInfo, "Product.SNo")
            report.cellGoods.DataBindings.Add("Text", xmlProductInfo, "Product.AlphaBatchID")

            report.cellDisc.DataBindings.Add("Text", xmlProductInfo, "Product.PDiscountAmt")
            report.cellMRP.DataBindings.Add("Text", xmlProductInfo, "Product.MRP")
            report.cellQuantity.DataBindings.Add("Text", xmlProductInfo, "Product.Quantity")

            ' Only the three amount cells receive the precision format string; the other cells
            ' show the column text as it is.
            report.cellPrice.DataBindings.Add("Text", xmlProductInfo, "Product.GrossAmount", PrecisionForReports)
            report.cellTax.DataBindings.Add("Text", xmlProductInfo, "Product.TaxAmount", PrecisionForReports)
            report.celltotal.DataBindings.Add("Text", xmlProductInfo, "Product.TransactionAmount", PrecisionForReports)

            'For PDF Printing -START
            report.XrSubreport1.ReportSource = DispatchReport
            'For PDF Printing -END
            ErrorCheck = "60"

            ' Returned as Object to match IBillPrint, so the caller must cast it. The Finally
            ' block still closes the connection after this Return, while the report keeps its data
            ' in the in-memory DataSet.
            Return report
        Catch ex As Exception
            ' Only ex.Message is kept; the original exception is not attached as the inner
            ' exception.
            Throw New ApplicationException("Error At : " & ErrorCheck & "     Error : " & ex.Message)
        Finally
            ' Closes the connection only if it is not already closed. This runs after both the
            ' Return and the rethrow.
            If Con IsNot Nothing AndAlso Con.State <> ConnectionState.Closed Then
                Con.Close()
            End If
        End Try
    End Function

End Class
