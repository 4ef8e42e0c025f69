Imports System.Data.Common

' Working replacement for the back office's table classes, on the PostgreSQL schema in
' schema.sql. Each constructor loads the first row of its table that the filter (an SQL
' condition on the table's columns) selects, on the open connection, and throws when there is
' none.
Namespace Fennoren.Shopaid.Data4Sql

    Friend Module Table
        ''' <summary>
        ''' The first row of the table that the filter selects; when there is none, throws the
        ''' exception that notFound makes of the message.
        ''' </summary>
        Friend Function FirstRow(ByVal tableName As String, ByVal filter As String, ByVal con As DbConnection, ByVal notFound As Func(Of String, Exception)) As DataRow
            Dim rows As New DataTable
            Using cmd As DbCommand = con.CreateCommand()
                cmd.CommandText = "SELECT * FROM " & tableName & " WHERE " & filter & " LIMIT 1"
                Using reader As DbDataReader = cmd.ExecuteReader()
                    rows.Load(reader)
                End Using
            End Using
            If rows.Rows.Count = 0 Then
                Throw notFound("No " & tableName & " where " & filter)
            End If
            Return rows.Rows(0)
        End Function
    End Module

    Public Class OptionGroup
        Public Sub New(ByVal filter As String, ByVal con As DbConnection)
            FirstRow("OptionGroup", filter, con, Function(message) New ApplicationException(message))
        End Sub
    End Class

    Public Class OptionParameter
        Public Sub New(ByVal filter As String, ByVal con As DbConnection)
            FirstRow("OptionParameter", filter, con, Function(message) New ApplicationException(message))
        End Sub
    End Class

    Public Class NumberSeries
        Public Sub New(ByVal filter As String, ByVal con As DbConnection)
            FirstRow("NumberSeries", filter, con, Function(message) New ApplicationException(message))
        End Sub
    End Class

    Public Class DCHeaderOtherInfo
        Public ReadOnly Property DocByCode As Integer
        Public ReadOnly Property Destination As Integer

        Public Sub New(ByVal filter As String, ByVal con As DbConnection)
            Dim row As DataRow = FirstRow("DCHeaderOtherInfo", filter, con, Function(message) New ApplicationException(message))
            DocByCode = row("DocByCode")
            Destination = row("Destination")
        End Sub
    End Class

    Public Class DocBy
        Public ReadOnly Property DocByName As String

        Public Sub New(ByVal filter As String, ByVal con As DbConnection)
            DocByName = FirstRow("DocBy", filter, con, Function(message) New DocByNotFoundException(message))("DocByName")
        End Sub
    End Class

    Public Class Area
        Public ReadOnly Property AreaName As String

        Public Sub New(ByVal filter As String, ByVal con As DbConnection)
            AreaName = FirstRow("Area", filter, con, Function(message) New AreaNotFoundException(message))("AreaName")
        End Sub
    End Class

    Public Class AwarenessSource
        Public ReadOnly Property AwarenessSourceDescription As String

        Public Sub New(ByVal filter As String, ByVal con As DbConnection)
            AwarenessSourceDescription = FirstRow("AwarenessSource", filter, con, Function(message) New AwarenessSourceNotFoundException(message))("AwarenessSourceDescription")
        End Sub
    End Class

End Namespace
