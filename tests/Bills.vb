Imports System.Data.Common
Imports System.Reflection
Imports DevExpress.XtraReports.UI
Imports Fennoren.Web.Help

''' <summary>
''' Puts test bills of store 901, series "TS", dated 9 Nov 2016, into the database, and reads
''' what a format's report holds.
''' </summary>
Friend Module Bills
    Friend Const Store As Integer = 901
    Friend Const Series As String = "TS"
    Friend ReadOnly BillDate As Date = #11/9/2016#

    Friend Sub Execute(ByVal sql As String, ByVal ParamArray values() As Object)
        Using con As DbConnection = Helper.GetConnection(), cmd As DbCommand = con.CreateCommand()
            con.Open()
            cmd.CommandText = sql
            For i As Integer = 0 To values.Length - 1
                Dim param As DbParameter = cmd.CreateParameter()
                param.ParameterName = "p" & i
                param.Value = If(values(i), DBNull.Value)
                cmd.Parameters.Add(param)
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Puts bill number in store (its store row only when store is 901) with customer 90001 or
    ''' none, the order reference, other info naming doc-by 1 and area 1, and one product row a
    ''' line: {SNo, IsBilledItem, TransactionAmount}. Every other amount of a row is derived from
    ''' its TransactionAmount.
    ''' </summary>
    Friend Sub PutBill(ByVal number As Integer, ByVal customerCode As Object, ByVal orderReference As String, ByVal ParamArray lines()() As Object)
        PutBillOf(Store, number, customerCode, orderReference, lines)
    End Sub

    Friend Sub PutBillOf(ByVal storeCode As Integer, ByVal number As Integer, ByVal customerCode As Object, ByVal orderReference As String, ByVal lines()() As Object)
        Execute("INSERT INTO Store (StoreCode, StoreName, CityName) VALUES (@p0, @p1, @p2) ON CONFLICT DO NOTHING", Store, "Test Store", "Pune")
        Execute("INSERT INTO Customer (CustomerCode, TitleName, CustomerName) VALUES (@p0, @p1, @p2) ON CONFLICT DO NOTHING", 90001, "Ms", "Test Customer")
        Execute("INSERT INTO OptionGroup VALUES (@p0, @p1) ON CONFLICT DO NOTHING", 1, "Bill")
        Execute("INSERT INTO OptionParameter VALUES (@p0, @p1) ON CONFLICT DO NOTHING", "BillFormat", "LantaRia")
        Execute("INSERT INTO NumberSeries VALUES (@p0) ON CONFLICT DO NOTHING", Series)
        Execute("INSERT INTO DocBy VALUES (@p0, @p1) ON CONFLICT DO NOTHING", 1, "Courier")
        Execute("INSERT INTO Area VALUES (@p0, @p1) ON CONFLICT DO NOTHING", 1, "Pune")
        Execute("INSERT INTO AwarenessSource VALUES (@p0, @p1) ON CONFLICT DO NOTHING", 1, "Web Order")
        For Each table As String In New String() {"BillDetail", "BillHeader", "DCHeaderOtherInfo"}
            Execute("DELETE FROM " & table & " WHERE StoreCode = @p0 AND BillSeries = @p1 AND BillNumber = @p2", storeCode, Series, number)
        Next
        Execute("INSERT INTO BillHeader VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, NULL)", storeCode, BillDate, Series, number, customerCode, 0.25D, orderReference)
        Execute("INSERT INTO DCHeaderOtherInfo VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", storeCode, BillDate, Series, number, 1, 1)
        For i As Integer = 0 To lines.Length - 1
            Dim amount As Decimal = lines(i)(2)
            Execute("INSERT INTO BillDetail VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p12)",
                    storeCode, BillDate, Series, number, i + 1, lines(i)(0), lines(i)(1), "Item " & i, "B" & i, 1, amount + 1, 1D, amount, 0.5D)
        Next
    End Sub

    ''' <summary>The report of the format plugged by name, for bill number of the store.</summary>
    Friend Function CreatePrint(ByVal formatName As String, ByVal number As Integer, Optional ByVal storeCode As Integer = Store) As XtraReport
        Dim format = BillFormatFactory.PlugFormat(formatName)
        format.StoreCode = storeCode
        format.TransactionDate = BillDate
        format.TransactionSeries = Series
        format.TransactionNumber = number
        Return format.CreatePrint()
    End Function

    ''' <summary>A control of the report by its designer name.</summary>
    Friend Function Control(ByVal report As XtraReport, ByVal name As String) As XRControl
        Return report.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(report)
    End Function

    Friend Function Text(ByVal report As XtraReport, ByVal name As String) As String
        Return Control(report, name).Text
    End Function

    ''' <summary>The column of the report's product rows, in order.</summary>
    Friend Function Column(ByVal report As XtraReport, ByVal name As String) As String()
        Return CType(report.DataSource, DataSet).Tables("Product").Rows.Cast(Of DataRow)().Select(Function(row) CStr(row(name))).ToArray()
    End Function
End Module
