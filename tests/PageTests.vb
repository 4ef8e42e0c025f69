Imports System.Net
Imports Xunit

''' <summary>
''' The page as the README's start command serves it, with the sample bill.
''' </summary>
Public Class PageTests

    <Fact>
    Public Sub ShowLantaRia_ShowsTheSampleInvoiceWithItsDispatchBill()
        Dim page As String
        Using client As New WebClient()
            page = client.DownloadString("http://127.0.0.1:8088/print/ShowLantaRia.aspx")
        End Using

        ' The invoice and its dispatch-bill subreport each show the bill's number and rows.
        Assert.Equal(2, page.Split({"<td>SR57</td>"}, StringSplitOptions.None).Length - 1)
        Assert.Contains("<td>1.1</td><td>DFBOX-02</td>", page)
        Assert.Contains("<td>Grand Total</td><td>3066.00</td>", page)
        Assert.Contains("To<br />Mr.Arun Mehta<br />", page)
    End Sub

End Class
