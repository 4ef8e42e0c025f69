' Builds a fixed sample transaction on the bill-print object from BillFormatFactory, renders it
' into rptViewer, and writes any exception message to the page instead.
Imports Fennoren.Shopaid.Interfaces
Public Class ShowLantaRia
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim bp As IBillPrint = Nothing
        Dim msg As String = ""

        Try
            bp = BillFormatFactory.PlugFormat("LantaRia")
            With bp
                .StoreCode = 1
                .TerminalNumber = 1
                .TransactionDate = "2016-11-09"
                .TransactionNumber = 57
                .TransactionSeries = "SR"
                .FilePath = Server.MapPath("..") & "\billpages\bills\Fennoren\" & 1
                .Mode = "Bill Copy"
                .Type = "Bill Copy"
                ' The report is built only after every value above is set, and a throw leaves
                ' rptViewer.Report unassigned.
                rptViewer.Report = .CreatePrint()
            End With
        Catch ex As Exception
            msg = ex.Message
            ' Encoding stops markup in the message from rendering as HTML.
            Response.Write(Server.HtmlEncode(msg))
        End Try

    End Sub

End Class
