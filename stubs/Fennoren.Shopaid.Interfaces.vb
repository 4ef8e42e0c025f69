' Stand-in for the back office's bill print interface: the members that a bill print format
' implements and that the page sets before it asks for the report.
Namespace Fennoren.Shopaid.Interfaces

    Public Interface IBillPrint
        Property StoreCode() As Int32
        Property TerminalNumber() As Int32
        Property TransactionDate() As DateTime
        Property TransactionNumber() As Int32
        Property TransactionSeries() As String
        Property Type() As String
        Property FilePath() As String
        Property Mode() As String
        Function CreatePrint() As Object
    End Interface

End Namespace
