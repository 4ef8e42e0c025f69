Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports DevExpress.XtraReports.UI

' Plain stand-in for the reporting library's DevExpress.XtraReports.Web namespace. The viewer
' draws a report as plain HTML text, with no layout, fonts, images or paging; the toolbar does
' nothing of its own.
Namespace DevExpress.XtraReports.Web

    Public Class ReportToolbar
        Inherits WebControl
    End Class

    Public Class ReportViewer
        Inherits WebControl

        Public Property Report As XtraReport

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            If Report IsNot Nothing Then
                DrawReport(writer, Report)
            End If
        End Sub

        ''' <summary>
        ''' Draws the bands in print order: report header, group header, the detail band once for
        ''' each row of the DataSource's DataMember table, report footer, page footer.
        ''' </summary>
        Private Shared Sub DrawReport(ByVal writer As HtmlTextWriter, ByVal report As XtraReport)
            writer.RenderBeginTag(HtmlTextWriterTag.Div)
            For Each kind As Type In New Type() {GetType(ReportHeaderBand), GetType(GroupHeaderBand), GetType(DetailBand), GetType(ReportFooterBand), GetType(PageFooterBand)}
                For Each band As Band In report.Bands.Where(Function(b) b.GetType() Is kind)
                    If kind IsNot GetType(DetailBand) Then
                        DrawControl(writer, band, Nothing)
                    ElseIf TypeOf report.DataSource Is DataSet Then
                        For Each row As DataRow In CType(report.DataSource, DataSet).Tables(report.DataMember).Rows
                            DrawControl(writer, band, row)
                        Next
                    End If
                Next
            Next
            writer.RenderEndTag()
        End Sub

        ''' <summary>
        ''' Draws a control's Text or, where it holds controls, those controls in its place. In a
        ''' detail row each binding first sets its property to the row's column value, formatted.
        ''' </summary>
        Private Shared Sub DrawControl(ByVal writer As HtmlTextWriter, ByVal control As XRControl, ByVal row As DataRow)
            If row IsNot Nothing Then
                For Each binding As XRBinding In control.DataBindings
                    Dim column As String = binding.DataMember.Substring(binding.DataMember.IndexOf("."c) + 1)
                    CallByName(control, binding.PropertyName, CallType.Let, String.Format(If(binding.FormatString, "{0}"), row(column)))
                Next
            End If
            control.OnBeforePrint()

            If TypeOf control Is XRSubreport Then
                If CType(control, XRSubreport).ReportSource IsNot Nothing Then
                    DrawReport(writer, CType(control, XRSubreport).ReportSource)
                End If
                Return
            End If

            Dim tag As HtmlTextWriterTag = HtmlTextWriterTag.Div
            Dim children As IEnumerable(Of XRControl) = control.Controls
            If TypeOf control Is XRTable Then
                tag = HtmlTextWriterTag.Table
                children = CType(control, XRTable).Rows
            ElseIf TypeOf control Is XRTableRow Then
                tag = HtmlTextWriterTag.Tr
                children = CType(control, XRTableRow).Cells
            ElseIf TypeOf control Is XRTableCell Then
                tag = HtmlTextWriterTag.Td
            End If

            writer.RenderBeginTag(tag)
            If children.Any() Then
                For Each child As XRControl In children
                    DrawControl(writer, child, row)
                Next
            Else
                writer.Write(HttpUtility.HtmlEncode(control.Text).Replace(vbCr, "").Replace(vbLf, "<br />"))
            End If
            writer.RenderEndTag()
        End Sub

    End Class

End Namespace
