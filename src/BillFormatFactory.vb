Imports Fennoren.Shopaid.Interfaces

''' <summary>
''' Plugs a bill print format by name: a new instance of this project's IBillPrint class of that
''' name, such as "LantaRia" or "LantaRiaSub".
''' </summary>
Public Class BillFormatFactory
    Public Shared Function PlugFormat(ByVal formatName As String) As IBillPrint
        Return CType(Activator.CreateInstance(GetType(BillFormatFactory).Assembly.GetType(GetType(BillFormatFactory).Namespace & "." & formatName, True)), IBillPrint)
    End Function
End Class
