' Stand-in for the back office's lookup exceptions, thrown by Fennoren.Shopaid.Data4Sql when a
' filter selects no row.
Namespace Fennoren.Shopaid

    Public Class DocByNotFoundException
        Inherits ApplicationException

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class AreaNotFoundException
        Inherits ApplicationException

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class AwarenessSourceNotFoundException
        Inherits ApplicationException

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
