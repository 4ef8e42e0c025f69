' Attaches a handler to the BeforePrint event of the subreport control XrSubreport1 in the
' rptLantaRia report class; the handler runs no statements.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.Web.UI.WebControls
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Data.SqlClient
Imports Fennoren.ShopaidExceptions
Imports Fennoren.Util
Imports Fennoren.Shopaid
Imports Fennoren.Web.Bill.RemotePrintBase
Imports Fennoren.Web.Help.Converter.NumberToWord.Language
Imports System.Drawing.Printing
Imports Fennoren.Web.Util4BillPrint
Imports Fennoren.Web.Bill
Imports NumberToWord

Public Class rptLantaRia
    ''' <summary>
    ''' Called through the Handles clause each time XrSubreport1 raises BeforePrint. With an empty
    ''' body, e.Cancel keeps the value it arrived with, so this handler alone never stops the
    ''' subreport from printing.
    ''' </summary>
    Private Sub XrSubreport1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles XrSubreport1.BeforePrint

    End Sub
End Class
