' Builds a printable bill report (rptLantaRiaSub) for one transaction, identified by the store
' code, date, series and number that the caller sets through the IBillPrint properties before
' calling CreatePrint. CreatePrint opens a connection and fetches header and detail XML for the
' bill. It then fetches store XML and, when the header names a customer, customer XML. It sums
' product attributes into footer totals, fills the store, customer and reference labels, and binds
' the product rows as the report's data source. ErrorCheck records how far the method got, and the
' connection is closed in Finally whether it succeeds or fails. Option Strict Off is what allows
' the late-bound productNode.Attributes calls and implicit conversions such as CustomerCode <> 0
' and cellGqty.Text = quantity.
Option Strict Off
Imports System
Imports System.IO
Imports System.Xml
Imports System.Collections
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Web
Imports System.Web.UI.WebControls
Imports Fennoren.Shopaid.Exceptions
Imports Fennoren.Shopaid
Imports Fennoren.Shopaid.Data4Sql
Imports Fennoren.Shopaid.Interfaces
Imports Fennoren.Web.Util4BillPrint
Imports Fennoren.Web.Help
Imports DevExpress.XtraReports.UI


''' <summary>
''' One instance holds the transaction key in its Print_ fields; each CreatePrint call rebuilds
''' ParamTable, reuses the Con field and resets ErrorCheck, so the returned report reflects only the
''' property values set at call time.
''' </summary>
Public Class LantaRiaSub
    Implements Fennoren.Shopaid.Interfaces.IBillPrint

    ''' <summary>
    ''' Sent as the SCode parameter, and when nonzero it also selects the store details lookup; it
    ''' is embedded unquoted in the DCHeaderOtherInfo filter.
    ''' </summary>
    Private Print_StoreCode As Integer
    Public Property StoreCode() As Integer Implements Fennoren.Shopaid.Interfaces.IBillPrint.StoreCode
        Get
            Return Print_StoreCode
        End Get
        Set(ByVal Value As Integer)
            Print_StoreCode = Value
        End Set
    End Property

    Private Print_TerminalNumber As Integer
    Public Property TerminalNumber() As Integer Implements Fennoren.Shopaid.Interfaces.IBillPrint.TerminalNumber
        Get
            Return Print_TerminalNumber
        End Get
        Set(ByVal Value As Integer)
            Print_TerminalNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' Used three ways: as the BDate parameter, printed as dd.MM.yyyy, and written as yyyy-MM-dd
    ''' inside the DCHeaderOtherInfo filter text.
    ''' </summary>
    Private Print_TransactionDate As Date
    Public Property TransactionDate() As Date Implements Fennoren.Shopaid.Interfaces.IBillPrint.TransactionDate
        Get
            Return Print_TransactionDate
        End Get
        Set(ByVal Value As Date)
            Print_TransactionDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Sent as BNumber and appended to the series to form the printed invoice number.
    ''' </summary>
    Private Print_TransactionNumber As Integer
    Public Property TransactionNumber() As Integer Implements Fennoren.Shopaid.Interfaces.IBillPrint.TransactionNumber
        Get
            Return Print_TransactionNumber
        End Get
        Set(ByVal Value As Integer)
            Print_TransactionNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' Single quotes in this value are doubled wherever it is embedded in a quoted filter string.
    ''' </summary>
    Private Print_TransactionSeries As String
    Public Property TransactionSeries() As String Implements Fennoren.Shopaid.Interfaces.IBillPrint.TransactionSeries
        Get
            Return Print_TransactionSeries
        End Get
        Set(ByVal Value As String)
            Print_TransactionSeries = Value
        End Set
    End Property

    Private Print_Type As String
    Public Property Type() As String Implements Fennoren.Shopaid.Interfaces.IBillPrint.Type
        Get
            Return Print_Type
        End Get
        Set(ByVal Value As String)
            Print_Type = Value
        End Set
    End Property

    Private Print_FilePath As String
    Public Property FilePath() As String Implements Fennoren.Shopaid.Interfaces.IBillPrint.FilePath
        Get
            Return Print_FilePath
        End Get
        Set(ByVal Value As String)
            Print_FilePath = Value
        End Set
    End Property

    Private Print_Mode As String
    Public Property Mode() As String Implements Fennoren.Shopaid.Interfaces.IBillPrint.Mode
        Get
            Return Print_Mode
        End Get
        Set(ByVal Value As String)
            Print_Mode = Value
        End Set
    End Property

    ''' <summary>
    ''' Shared by every helper call and lookup constructor in CreatePrint; opened there if not
    ''' already open and closed in its Finally block.
    ''' </summary>
    Private Con As DbConnection
    ''' <summary>
    ''' Keys BDate, BSeries, BNumber and SCode are passed unchanged to both the header and the
    ''' detail fetch.
    ''' </summary>
    Private ParamTable As Hashtable
    ''' <summary>
    ''' Loaded inside a Try whose failures are ignored; a DocByCode or Destination of zero means no
    ''' lookup is made for that field.
    ''' </summary>
    Private OtherInfo As DCHeaderOtherInfo
    ''' <summary>
    ''' Step marker quoted in the wrapping exception message, so a failure reports the last step
    ''' reached, e.g. "Error At : 15".
    ''' </summary>
    Private ErrorCheck As String

    ''' <summary>
    ''' Returns the filled rptLantaRiaSub as Object; any exception escaping the steps below is
    ''' rethrown as an ApplicationException carrying ErrorCheck and the original message.
    ''' </summary>
    Function CreatePrint() As Object Implements Fennoren.Shopaid.Interfaces.IBillPrint.CreatePrint
        Dim CustomerCode As String
        Dim CustomerDetails As XmlNode
        Dim CustomerDOMDoc As XmlDocument
        Dim CustomerInfoStr As String

        Dim lastsno As Integer
        Dim InvoiceNo As String

        Dim CustomerCopyHeaderInfoStr As String
        Dim CustomerCopyHeaderInfoDOMDoc As XmlDocument

        Dim CustomerCopyDetailInfoStr As String
        Dim CustomerCopyDetailInfoDOMDoc As XmlDocument

        Dim ProductNodes As XmlNodeList
        Dim products As DataSet
        Dim reader As StringReader
        Dim ProductRow As DataRow
        Dim StoreDetailsStr As String
        Dim StoreDOMDoc As XmlDocument

        Dim CustomerCopyHeaderInfoSection As XmlNode
        Dim StoreNode As XmlNode
        Dim TransactionPrecision As String
        Dim ReportPrecision As String
        Dim MyNSObj As NumberSeries
        Dim OG_BillFormat As OptionGroup
        Dim OP_BillFormat As OptionParameter
        Dim OrdRef() As String
        Dim strAwarenessSourceCode, strAWBNo, OrderReferenceNo As String

        ' These accumulators start at zero because Visual Basic initializes locals; Val returns
        ' Double, which Option Strict Off lets flow into the Decimal totals.
        Dim TaxAmount, TransactionAmount As Decimal
        Dim PDiscountAmt, GrossPrice, MRP As Double
        Dim quantity As Double
        Dim secondindex As Integer

        Try

            ' Reset first so a failure in this call never reports the step reached by a previous
            ' call.
            ErrorCheck = "1"
            Con = Helper.GetConnection()
            ' An already open connection is reused rather than reopened, which would throw.
            If Con.State <> ConnectionState.Open Then
                Con.Open()
                ErrorCheck = "2"
            End If

            Dim rpt As New rptLantaRiaSub

            ErrorCheck = "3"

            'Create hashtable of parameters for stored procedure
            ParamTable = New Hashtable
            StoreCode = Print_StoreCode
            ParamTable.Add("BDate", Print_TransactionDate)
            ParamTable.Add("BSeries", Print_TransactionSeries)
            ParamTable.Add("BNumber", Print_TransactionNumber)
            ParamTable.Add("SCode", StoreCode)

            ' Added for displaying Actual Bill Series separately
            InvoiceNo = Print_TransactionSeries & Print_TransactionNumber

            ' Both the header and the detail come back as strings; a usable result contains a
            ' BillInfo element, and anything else is treated as an error text.
            CustomerCopyHeaderInfoStr = BillPrintHelper.GetBillCopyHeader4Print(Con, ParamTable, 2)

            ErrorCheck = "5"

            CustomerCopyDetailInfoStr = BillPrintHelper.GetBillCopyDetail4Print(Con, ParamTable, 2)

            ' The tag test runs before parsing, so an error text becomes an exception naming the
            ' procedure instead of an XML parse error.
            If CustomerCopyHeaderInfoStr.Contains("<BillInfo>") Then
                CustomerCopyHeaderInfoDOMDoc = New XmlDocument
                CustomerCopyHeaderInfoDOMDoc.LoadXml(CustomerCopyHeaderInfoStr)
            Else
                Throw New ApplicationException(CustomerCopyHeaderInfoStr + " - ssp_BillCopyHeader4Print")
            End If

            ErrorCheck = "7"

            If CustomerCopyDetailInfoStr.Contains("<BillInfo>") Then
                CustomerCopyDetailInfoDOMDoc = New XmlDocument
                CustomerCopyDetailInfoDOMDoc.LoadXml(CustomerCopyDetailInfoStr)
            Else
                Throw New ApplicationException(CustomerCopyDetailInfoStr + " - ssp_BillCopyDetail4Print")
            End If
            ErrorCheck = "8"
            ' The store lookup runs only for a nonzero store code; the same test pattern applies
            ' to its result, which must contain StoreDetails.
            If StoreCode <> 0 Then
                StoreDetailsStr = Helper.GetResult4StoredProcedure("ssp_GetStoreDetails4PrintOut", StoreCode)
                If StoreDetailsStr.Contains("<StoreDetails>") Then
                    StoreDOMDoc = New XmlDocument
                    StoreDOMDoc.LoadXml(StoreDetailsStr)
                Else
                    Throw New ApplicationException(StoreDetailsStr + " - ssp_GetStoreDetails4PrintOut")
                End If
            End If
            ErrorCheck = "9"
            ' The leading // searches the whole document, and SelectSingleNode returns the first
            ' match or Nothing.
            StoreNode = StoreDOMDoc.DocumentElement.SelectSingleNode("//StoreDetails/Store")
            ErrorCheck = "10"
            CustomerCopyHeaderInfoSection = CustomerCopyHeaderInfoDOMDoc.DocumentElement.SelectSingleNode("//BillInfo/BillHeader")
            ErrorCheck = "11"

            ' When the CustomerCode attribute is missing or blank, no customer lookup is made and
            ' CustomerDetails stays Nothing.
            If CustomerCopyHeaderInfoSection.Attributes("CustomerCode") Is Nothing OrElse Trim(CustomerCopyHeaderInfoSection.Attributes("CustomerCode").Value) = "" Then
                'Do nothing
            Else
                CustomerCode = CustomerCopyHeaderInfoSection.Attributes("CustomerCode").Value

                'Load Customer Details
                If CustomerCode <> "" And CustomerCode <> 0 And CustomerCode IsNot Nothing Then
                    CustomerInfoStr = Helper.GetResult4StoredProcedure("ssp_GetCustomerDetails4PrintOut", CustomerCode)

                    If CustomerInfoStr.Contains("<CustomerDetails>") Then
                        CustomerDOMDoc = New XmlDocument
                        CustomerDOMDoc.LoadXml(CustomerInfoStr)
                    Else
                        Throw New ApplicationException(CustomerInfoStr + " - ssp_GetCustomerDetails4PrintOut")
                    End If
                    ' This node is what the customer address block reads from later, when
                    ' CustomerCode is nonzero.
                    CustomerDetails = CustomerDOMDoc.DocumentElement.SelectSingleNode("//CustomerDetails/Customer")
                End If

            End If
            ErrorCheck = "12"

            'Fill Transaction Detail Lines to Grid
            reader = New StringReader(CustomerCopyDetailInfoStr)
            products = New DataSet("Products")
            products.ReadXml(reader)

            ErrorCheck = "13"
            ' Billed items keep their own SNo and reset the sub-counter, while each following
            ' non-billed row is renumbered under the last billed one. For example, billed SNo 3
            ' followed by two non-billed rows gives "3.1" and "3.2"; a non-billed row before any
            ' billed row gets "0.1".
            For Each ProductRow In products.Tables(0).Rows
                If ProductRow("IsBilledItem") Then
                    lastsno = ProductRow("SNo")
                    secondindex = 0
                Else
                    secondindex = secondindex + 1
                    ProductRow("SNo") = CStr(lastsno) & "." & CStr(secondindex)
                End If
            Next
            ErrorCheck = "14"
            ' The totals are summed from the XML nodes, not the DataSet, so the renumbering above
            ' and the batch-id edits below do not affect them.
            ProductNodes = CustomerCopyDetailInfoDOMDoc.DocumentElement.SelectNodes("//BillInfo/Product")
            ErrorCheck = "15"
            For Each productNode As Object In ProductNodes
                ' Val reads the leading numeric part and gives 0 for an empty value; a missing
                ' attribute fails on .value and is reported as step 15.
                TaxAmount += Val(productNode.Attributes("TaxAmount").value)
                TransactionAmount += Val(productNode.Attributes("TransactionAmount").value)
                quantity += Val(productNode.Attributes("Quantity").value())
                GrossPrice += Val(productNode.Attributes("GrossAmount").value())
                MRP += Val(productNode.Attributes("MRP").value())
                PDiscountAmt += Val(productNode.Attributes("PDiscountAmt").value())
            Next
            ErrorCheck = "16"

            ' F2 always shows two decimals, e.g. 1234.5 becomes "1234.50".
            rpt.cellGtax.Text = String.Format("{0:F2}", TaxAmount)
            rpt.cellGtotal.Text = String.Format("{0:F2}", TransactionAmount)
            rpt.cellGprice.Text = String.Format("{0:F2}", GrossPrice)
            rpt.cellGDisc.Text = String.Format("{0:F2}", PDiscountAmt)
            rpt.cellGMRP.Text = String.Format("{0:F2}", MRP)
            ' Quantity is converted to text without formatting, so a total of 3 prints as "3".
            rpt.cellGqty.Text = quantity
            ' ROD is copied verbatim from the bill header; if the attribute is absent this line
            ' throws.
            rpt.cellGROD.Text = CustomerCopyHeaderInfoSection.Attributes("ROD").Value
            ' Math.Round on a Decimal rounds halves to even, so 1234.50 prints "1234.00" and
            ' 1235.50 prints "1236.00".
            rpt.cellGrandTotalValue.Text = String.Format("{0:F2}", System.Math.Round(TransactionAmount))

            ErrorCheck = "17"

            OG_BillFormat = New OptionGroup("OptionGroupDescription = 'Bill'", Con)
            ErrorCheck = "18"
            OP_BillFormat = New OptionParameter("ParameterKey = 'BillFormat'", Con)
            ErrorCheck = "19"
            ' Doubling single quotes keeps the series inside the quoted filter text, e.g. O'K
            ' becomes O''K.
            MyNSObj = New NumberSeries("SeriesName = '" + Replace(Print_TransactionSeries, "'", "''") + "'", Con)

            ErrorCheck = "20"

            'Load Store Name, Address etc.
            If StoreNode.Attributes("StoreBrandName") Is Nothing OrElse Trim(StoreNode.Attributes("StoreBrandName").Value) = "" Then
                rpt.lblStoreBrandName.Text = StoreNode.Attributes("StoreName").Value
            Else
                rpt.lblStoreBrandName.Text = StoreNode.Attributes("StoreBrandName").Value
            End If

            ErrorCheck = "21"

            rpt.picLogo.ImageUrl = "/shopaid/logo/JDC.jpg"
            ErrorCheck = "22"
            ' Address1 assigns the label and every later part appends to it. For example, Address1
            ' "12 Main St", Address2 "Block B", city "Pune" and pincode "411001" give "12 Main St,
            ' Block B", a newline, then "Pune - 411001" and a newline.
            If StoreNode.Attributes("Address1") Is Nothing OrElse Trim(StoreNode.Attributes("Address1").Value) = "" Then
                'Do nothing
            Else
                rpt.lblStoreAddress.Text = StoreNode.Attributes("Address1").Value + ", "
            End If

            ErrorCheck = "23"
            If StoreNode.Attributes("Address2") Is Nothing OrElse Trim(StoreNode.Attributes("Address2").Value) = "" Then
                'Do nothing
            Else
                rpt.lblStoreAddress.Text += StoreNode.Attributes("Address2").Value + ControlChars.NewLine
            End If

            ErrorCheck = "24"
            If StoreNode.Attributes("Address3") Is Nothing OrElse Trim(StoreNode.Attributes("Address3").Value) = "" Then
                'Do nothing
            Else
                rpt.lblStoreAddress.Text += StoreNode.Attributes("Address3").Value + ", "
            End If

            ErrorCheck = "25"
            If StoreNode.Attributes("CityName") Is Nothing OrElse Trim(StoreNode.Attributes("CityName").Value) = "" Then
                'Do nothing
            Else
                rpt.lblStoreAddress.Text += StoreNode.Attributes("CityName").Value
            End If

            ErrorCheck = "26"
            If StoreNode.Attributes("Pincode") Is Nothing OrElse Trim(StoreNode.Attributes("Pincode").Value) = "" Then
                'Do nothing
            Else
                rpt.lblStoreAddress.Text += " - " + StoreNode.Attributes("Pincode").Value + ControlChars.NewLine
            End If

            ErrorCheck = "27"
            ' Phone and fax share a line and only the fax part ends it, so with a blank fax the
            ' email text follows the phone number on the same line.
            If StoreNode.Attributes("LandLine") Is Nothing OrElse Trim(StoreNode.Attributes("LandLine").Value) = "" Then
                'Do nothing
            Else
                rpt.lblStoreAddress.Text += "Phone : " + StoreNode.Attributes("LandLine").Value
            End If

            ErrorCheck = "28"
            If StoreNode.Attributes("Fax") Is Nothing OrElse Trim(StoreNode.Attributes("Fax").Value) = "" Then
                'Do nothing
            Else
                rpt.lblStoreAddress.Text += "  Fax : " + StoreNode.Attributes("Fax").Value + ControlChars.NewLine
            End If

            ErrorCheck = "29"
            If StoreNode.Attributes("Email") Is Nothing OrElse Trim(StoreNode.Attributes("Email").Value) = "" Then
                'Do nothing
            Else
                rpt.lblStoreAddress.Text += "EMail  :" + StoreNode.Attributes("Email").Value + ControlChars.NewLine
            End If

            ErrorCheck = "30"

            ' TIN and CST go on the last line, with the CST part starting with a comma even when
            ' TIN is absent.
            If StoreNode.Attributes("TINNumber") Is Nothing OrElse Trim(StoreNode.Attributes("TINNumber").Value) = "" Then
                'Do nothing
            Else
                rpt.lblStoreAddress.Text += "TIN Number: " + StoreNode.Attributes("TINNumber").Value
            End If

            ErrorCheck = "31"

            If StoreNode.Attributes("CSTNumber") Is Nothing OrElse Trim(StoreNode.Attributes("CSTNumber").Value) = "" Then
                'Do nothing
            Else
                rpt.lblStoreAddress.Text += ",CST Number: " + StoreNode.Attributes("CSTNumber").Value
            End If

            ErrorCheck = "32"
            ' The customer block reads CustomerDetails, so it depends on the lookup above having
            ' loaded a Customer node for this code.
            If CustomerCode <> 0 Then
                ErrorCheck = "33"
                rpt.cellCustomerDetails.Text = "To" + ControlChars.NewLine

                If CustomerDetails.Attributes("TitleName") Is Nothing OrElse Trim(CustomerDetails.Attributes("TitleName").Value) = "" Then
                    'Do nothing
                Else
                    rpt.cellCustomerDetails.Text += CustomerDetails.Attributes("TitleName").Value + "."
                End If

                ErrorCheck = "34"
                If CustomerDetails.Attributes("CustomerName") Is Nothing OrElse Trim(CustomerDetails.Attributes("CustomerName").Value) = "" Then
                    'Do nothing
                Else
                    rpt.cellCustomerDetails.Text += CustomerDetails.Attributes("CustomerName").Value + ControlChars.NewLine
                End If

                ErrorCheck = "35"
                If CustomerDetails.Attributes("CAAddress1") Is Nothing OrElse Trim(CustomerDetails.Attributes("CAAddress1").Value) = "" Then
                    'Do nothing
                Else
                    rpt.cellCustomerDetails.Text += CustomerDetails.Attributes("CAAddress1").Value + ControlChars.NewLine
                End If

                ErrorCheck = "36"
                If CustomerDetails.Attributes("CAAddress2") Is Nothing OrElse Trim(CustomerDetails.Attributes("CAAddress2").Value) = "" Then
                    'Do nothing
                Else
                    rpt.cellCustomerDetails.Text += CustomerDetails.Attributes("CAAddress2").Value + ControlChars.NewLine
                End If

                ErrorCheck = "37"
                If CustomerDetails.Attributes("CAAddress3") Is Nothing OrElse Trim(CustomerDetails.Attributes("CAAddress3").Value) = "" Then
                    'Do nothing
                Else
                    rpt.cellCustomerDetails.Text += CustomerDetails.Attributes("CAAddress3").Value + ControlChars.NewLine
                End If

                ErrorCheck = "38"
                ' The pincode is printed only together with a city; a city with a blank pincode
                ' still gets its closing newline.
                If CustomerDetails.Attributes("CACityName") Is Nothing OrElse Trim(CustomerDetails.Attributes("CACityName").Value) = "" Then
                    'Do nothing
                Else
                    rpt.cellCustomerDetails.Text += CustomerDetails.Attributes("CACityName").Value

                    ErrorCheck = "39"
                    If CustomerDetails.Attributes("CAPinCode") Is Nothing OrElse Trim(CustomerDetails.Attributes("CAPinCode").Value) = "" Then
                        rpt.cellCustomerDetails.Text += ControlChars.NewLine
                    Else
                        rpt.cellCustomerDetails.Text += " - " + CustomerDetails.Attributes("CAPinCode").Value + ControlChars.NewLine
                    End If

                    ErrorCheck = "40"
                End If

                If CustomerDetails.Attributes("CALandLine") Is Nothing OrElse Trim(CustomerDetails.Attributes("CALandLine").Value) = "" Then
                    'Do nothing
                Else
                    rpt.cellCustomerDetails.Text += "Phone : " + CustomerDetails.Attributes("CALandLine").Value + ControlChars.NewLine
                End If

                ErrorCheck = "41"
                If CustomerDetails.Attributes("CAMobile") Is Nothing OrElse Trim(CustomerDetails.Attributes("CAMobile").Value) = "" Then
                    'Do nothing
                Else
                    rpt.cellCustomerDetails.Text += "Mobile : " + CustomerDetails.Attributes("CAMobile").Value + ControlChars.NewLine
                End If

                ErrorCheck = "42"
                If CustomerDetails.Attributes("CAEmail") Is Nothing OrElse Trim(CustomerDetails.Attributes("CAEmail").Value) = "" Then
                    'Do nothing
                Else
                    rpt.cellCustomerDetails.Text += "Email : " + CustomerDetails.Attributes("CAEmail").Value + ControlChars.NewLine
                End If
            End If

            ErrorCheck = "43"
            'Load DC Detail Information

            TransactionPrecision = Helper.GetPrecision4Trans()
            ReportPrecision = Helper.GetPrecision4Reports()

            ErrorCheck = "44"

            ' InvoiceNo joins series and number with no separator. For example, series "DC" and number
            ' 125 give "DC125".
            rpt.cellInvoiceNo.Text = InvoiceNo

            ErrorCheck = "45"
            ' Both strings start empty because the order reference parsing and the awareness
            ' lookup below test them against "".
            OrderReferenceNo = ""
            strAwarenessSourceCode = ""
            If Not (CustomerCopyHeaderInfoSection.Attributes("OrderReference") Is Nothing OrElse Trim(CustomerCopyHeaderInfoSection.Attributes("OrderReference").Value) = "") Then
                OrderReferenceNo = CustomerCopyHeaderInfoSection.Attributes("OrderReference").Value
            End If
            ErrorCheck = "46"
            ' Spaces are stripped and the reference is split on ";", with the first part as the
            ' awareness source code and the second as the AWB number. For example, "5; AB123"
            ' yields "5" and "AB123"; a reference with no ";" sets neither. Errors here are
            ' ignored.
            Try
                If (OrderReferenceNo <> "") Then
                    OrderReferenceNo = OrderReferenceNo.Replace(" ", "")
                    OrdRef = OrderReferenceNo.Split(";")

                    If OrdRef.Length > 1 Then
                        strAwarenessSourceCode = OrdRef(0)
                        strAWBNo = OrdRef(1)
                        rpt.cellAWBNo.Text = strAWBNo
                    End If
                End If
            Catch ex As Exception

            End Try

            ErrorCheck = "47"
            rpt.cellDate.Text = Format(Print_TransactionDate, "dd.MM.yyyy")
            ErrorCheck = "48"

            Try
                ' The filter combines store code, quote-doubled series, the yyyy-MM-dd date and
                ' the quoted number; any failure in this block leaves the DocBy, destination and
                ' order-through cells unset without stopping the print.
                OtherInfo = New DCHeaderOtherInfo("StoreCode = " & StoreCode & " AND BillSeries='" & Replace(Print_TransactionSeries, "'", "''") & "' AND BillDate='" & Format(Print_TransactionDate, "yyyy-MM-dd") & "' AND BillNumber='" & Print_TransactionNumber & "' ", Con)
                ErrorCheck = "52"

                ' Each nested lookup ignores its own not-found and other exceptions, so one
                ' missing record does not prevent the next lookup.
                If OtherInfo.DocByCode <> 0 Then
                    Try
                        Dim DocByObj As DocBy
                        DocByObj = New DocBy("DocByCode=" & OtherInfo.DocByCode, Con)
                        rpt.cellDocTh.Text = DocByObj.DocByName
                    Catch ex As Fennoren.Shopaid.DocByNotFoundException
                    Catch ex As Exception
                    End Try
                End If
                ErrorCheck = "53"
                If OtherInfo.Destination <> 0 Then
                    Try
                        Dim AreaObj As Area
                        AreaObj = New Area("AreaCode=" & OtherInfo.Destination, Con)
                        rpt.cellDestinations.Text = AreaObj.AreaName
                    Catch ex As Fennoren.Shopaid.AreaNotFoundException
                    Catch ex As Exception
                    End Try
                End If

                ErrorCheck = "54"
                If strAwarenessSourceCode <> "" Then
                    Try
                        Dim AwSourceObj As AwarenessSource
                        ' CLng turns the parsed source code into a number for the filter; a
                        ' non-numeric code throws here and is caught by the inner handler.
                        AwSourceObj = New AwarenessSource("AwarenessSourceCode=" & CLng(strAwarenessSourceCode), Con)
                        rpt.cellOrderThrough.Text = AwSourceObj.AwarenessSourceDescription
                    Catch ex As Fennoren.Shopaid.AwarenessSourceNotFoundException
                    Catch ex As Exception
                    End Try
                End If

                ErrorCheck = "55"
            Catch ex As Exception
            End Try

            If Not (CustomerCopyHeaderInfoSection.Attributes("AdditionalInformation") Is Nothing OrElse Trim(CustomerCopyHeaderInfoSection.Attributes("AdditionalInformation").Value) = "") Then
                rpt.cellAddInfo.Text = CustomerCopyHeaderInfoSection.Attributes("AdditionalInformation").Value
            End If

            ErrorCheck = "56"
            rpt.XrTableCell17.Text = ""

            Dim datarowcount As Integer
            ' A non-empty batch id goes on its own line under the product name, e.g. "Shirt" with
            ' batch "B7" becomes "Shirt", newline, "B7".
            For datarowcount = 0 To products.Tables(0).Rows.Count - 1
                If products.Tables("Product").Rows(datarowcount)("AlphaBatchId") = "" Then
                Else
                    ' A line break and the batch id are appended to ProductFullName.
                    products.Tables("Product").Rows(datarowcount)("ProductFullName") = products.Tables("Product").Rows(datarowcount)("ProductFullName") & ControlChars.NewLine & products.Tables("Product").Rows(datarowcount)("AlphaBatchId")
                End If
            Next datarowcount

            ErrorCheck = "57"
            ' AcceptChanges commits the renumbered SNo and edited names as the rows' current,
            ' unchanged values before the DataSet is bound.
            products.AcceptChanges()
            ErrorCheck = "58"
            ' With DataMember set to Product, the detail band repeats once per Product row.
            rpt.DataSource = products
            rpt.DataMember = "Product"

            ErrorCheck = "59"

            ' Product Lines
            rpt.cellSno.DataBindings.Add("Text", products, "Product.SNo")
            rpt.cellGoods.DataBindings.Add("Text", products, "Product.AlphaBatchID")
            rpt.cellDisc.DataBindings.Add("Text", products, "Product.PDiscountAmt")
            rpt.cellMRP.DataBindings.Add("Text", products, "Product.MRP")
            rpt.cellQuantity.DataBindings.Add("Text", products, "Product.Quantity")
            rpt.cellPrice.DataBindings.Add("Text", products, "Product.GrossAmount", ReportPrecision)
            rpt.cellTax.DataBindings.Add("Text", products, "Product.TaxAmount", ReportPrecision)
            rpt.celltotal.DataBindings.Add("Text", products, "Product.TransactionAmount", ReportPrecision)
            ErrorCheck = "60"

            Return rpt
        Catch ex As Exception
            ' The message has the form "Error At : 15     Error : " followed by the original
            ' message, so the failing step can be found from ErrorCheck.
            Throw New ApplicationException("Error At : " + ErrorCheck + "     Error : " + ex.Message)
        Finally
            ' This runs on both return and failure; the returned report is bound to the in-memory
            ' DataSet built above rather than to the connection.
            If Con IsNot Nothing AndAlso Con.State <> ConnectionState.Closed Then
                Con.Close()
            End If
        End Try
    End Function

End Class
