Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

' Plain stand-in for the reporting library's DevExpress.XtraReports.UI namespace: the report
' controls, bands and report with only the members that this project's reports set. They hold
' what is set on them; DevExpress.XtraReports.Web.ReportViewer draws them.
Namespace DevExpress.XtraReports.UI

    Public Class XRControl
        Public Property Name As String
        Public Property Text As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property Borders As BorderSide
        Public Property Padding As PaddingInfo
        Public Property TextAlignment As TextAlignment
        Public Property Multiline As Boolean
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property Controls As New List(Of XRControl)
        Public ReadOnly Property DataBindings As New XRBindingCollection

        Public Event BeforePrint As PrintEventHandler

        Friend Sub OnBeforePrint()
            RaiseEvent BeforePrint(Me, New PrintEventArgs())
        End Sub
    End Class

    Public Class StylePriority
        Public Property UseBorders As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextAlignment As Boolean
        Public Property UseForeColor As Boolean
    End Class

    ''' <summary>
    ''' Binds a property of a control to a column: DataMember is "Table.Column" of the DataSet,
    ''' FormatString a composite format such as "{0:F2}", or Nothing.
    ''' </summary>
    Public Class XRBinding
        Public ReadOnly PropertyName As String
        Public ReadOnly DataSource As Object
        Public ReadOnly DataMember As String
        Public ReadOnly FormatString As String

        Public Sub New(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String, ByVal formatString As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = dataMember
            Me.FormatString = formatString
        End Sub
    End Class

    Public Class XRBindingCollection
        Inherits List(Of XRBinding)

        Public Overloads Sub Add(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String)
            Add(propertyName, dataSource, dataMember, Nothing)
        End Sub

        Public Overloads Sub Add(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String, ByVal formatString As String)
            Add(New XRBinding(propertyName, dataSource, dataMember, formatString))
        End Sub
    End Class

    Public Class XRLabel
        Inherits XRControl
    End Class

    Public Class XRTableCell
        Inherits XRControl
    End Class

    Public Class XRTableRow
        Inherits XRControl
        Public ReadOnly Property Cells As New List(Of XRTableCell)
    End Class

    Public Class XRTable
        Inherits XRControl
        Implements ISupportInitialize
        Public ReadOnly Property Rows As New List(Of XRTableRow)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XRPictureBox
        Inherits XRControl
        Public Property ImageUrl As String
    End Class

    Public Class XRSubreport
        Inherits XRControl
        Public Property ReportSource As XtraReport
    End Class

    Public Class Band
        Inherits XRControl
        Public Property Height As Integer
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    Public Class ReportHeaderBand
        Inherits Band
    End Class

    Public Class GroupHeaderBand
        Inherits Band
    End Class

    Public Class ReportFooterBand
        Inherits Band
    End Class

    Public Class XtraReport
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Bands As New List(Of Band)
        Public Property Margins As Margins
        Public Property PageHeight As Integer
        Public Property PageWidth As Integer
        Public Property PaperKind As PaperKind
        Public Property Version As String
        Public Property DataSource As Object
        Public Property DataMember As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
