Imports System.Data.Common

' Working replacement for the back office's table classes, on the PostgreSQL schema in
' schema.sql. Each constructor loads the first row of its table that the filter (an SQL
' condition on the table's columns) selects, on the open connection, and throws when there is
' none.
Namespace Fennoren.Shopaid.Data4Sql

    Friend Module Table
        Friend Function FirstRow(ByVal tableName As String, ByVal filter As String, ByVal con As DbConnection) As DataRow
            Dim rows As New DataTable
            Using cmd As DbCommand = con.CreateCommand()
                cmd.CommandText = "SELECT * FROM " & tableName & " WHERE " & filter & " LIMIT 1"
                Using reader As DbDataReader = cmd.ExecuteReader()
                    rows.Load(reader)
                End Using
            End Using
            If rows.Rows.Count = 0 Then
                Return Nothing
            End If
            Return rows.Rows(0)
        End Function

        Friend Function NotFound(ByVal tableName As String, ByVal filter As String) As String
            Return "No " & tableName & " where " & filter
        End Function
    End Module

    Public Class OptionGroup
        Public Sub New(ByVal filter As String, ByVal con As DbConnection)
            If FirstRow("OptionGroup", filter, con) Is Nothing Then
                Throw New ApplicationException(NotFound("OptionGroup", filter))
            End If
        End Sub
    End Class

    Public Class OptionParameter
        Public Sub New(ByVal filter As String, ByVal con As DbConnection)
            If FirstRow("OptionParameter", filter, con) Is Nothing Then
                Throw New ApplicationException(NotFound("OptionParameter", filter))
            End If
        End Sub
    End Class

    Public Class NumberSeries
        Public Sub New(ByVal filter As String, ByVal con As DbConnection)
            If FirstRow("NumberSeries", filter, con) Is Nothing Then
                Throw New ApplicationException(NotFound("NumberSeries", filter))
            End If
        End Sub
    End Class

    Public Class DCHeaderOtherInfo
        Public ReadOnly Property DocByCode As Integer
        Public ReadOnly Property Destination As Integer

        Public Sub New(ByVal filter As String, ByVal con As DbConnection)
            Dim row As DataRow = FirstRow("DCHeaderOtherInfo", filter, con)
            If row Is Nothing Then
                Throw New ApplicationException(NotFound("DCHeaderOtherInfo", filter))
            End If
            DocByCode = row("DocByCode")
            Destination = row("Destination")
        End Sub
    End Class

    Public Class DocBy
        Public ReadOnly Property DocByName As String

        Public Sub New(ByVal filter As String, ByVal con As DbConnection)
            Dim row As DataRow = FirstRow("DocBy", filter, con)
            If row Is Nothing Then
                Throw New DocByNotFoundException(NotFound("DocBy", filter))
            End If
            DocByName = row("DocByName")
        End Sub
    End Class

    Public Class Area
        Public ReadOnly Property AreaName As String

        Public Sub New(ByVal filter As String, ByVal con As DbConnection)
            Dim row As DataRow = FirstRow("Area", filter, con)
            If row Is Nothing Then
                Throw New AreaNotFoundException(NotFound("Area", filter))
            End If
            AreaName = row("AreaName")
        End Sub
    End Class

    Public Class AwarenessSource
        Public ReadOnly Property AwarenessSourceDescription As String

        Public Sub New(ByVal filter As String, ByVal con As DbConnection)
            Dim row As DataRow = FirstRow("AwarenessSource", filter, con)
            If row Is Nothing Then
                Throw New AwarenessSourceNotFoundException(NotFound("AwarenessSource", filter))
            End If
            AwarenessSourceDescription = row("AwarenessSourceDescription")
        End Sub
    End Class

End Namespace
