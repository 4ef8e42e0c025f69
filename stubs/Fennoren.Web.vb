Imports System.Configuration
Imports System.Data.Common
Imports Npgsql

' Working replacement for the back office's web helpers, on PostgreSQL through Npgsql. They
' read two settings from the application's configuration file: the connection string "Shopaid"
' and the app setting "AmountPrecision" (decimal places of amounts).
Namespace Fennoren.Web.Help

    Public Class Helper
        ''' <summary>A new, closed connection to the back office database.</summary>
        Public Shared Function GetConnection() As DbConnection
            Return New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Shopaid").ConnectionString)
        End Function

        ''' <summary>
        ''' Runs the named procedure with the value as its one parameter, on a connection of its
        ''' own, and returns the text that it returns.
        ''' </summary>
        Public Shared Function GetResult4StoredProcedure(ByVal procedureName As String, ByVal value As Object) As String
            Using con As DbConnection = GetConnection(), cmd As DbCommand = con.CreateCommand()
                con.Open()
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = procedureName
                Dim param As DbParameter = cmd.CreateParameter()
                param.Value = value
                cmd.Parameters.Add(param)
                Return CStr(cmd.ExecuteScalar())
            End Using
        End Function

        ''' <summary>The format of amounts, such as "F2".</summary>
        Public Shared Function GetPrecision4Trans() As String
            Return "F" & CInt(ConfigurationManager.AppSettings("AmountPrecision"))
        End Function

        ''' <summary>The format of amounts in a report binding, such as "{0:F2}".</summary>
        Public Shared Function GetPrecision4Reports() As String
            Return "{0:" & GetPrecision4Trans() & "}"
        End Function
    End Class

End Namespace

' Working replacement for the back office's bill print helpers: each runs its procedure on the
' caller's open connection with the bill keys of the parameter table, and returns its text.
Namespace Fennoren.Web.Util4BillPrint

    Public Class BillPrintHelper
        ''' <summary>The bill header XML, or the procedure's error text. printOption is not used here.</summary>
        Public Shared Function GetBillCopyHeader4Print(ByVal con As DbConnection, ByVal paramTable As Hashtable, ByVal printOption As Integer) As String
            Return RunBillProcedure("ssp_BillCopyHeader4Print", con, paramTable)
        End Function

        ''' <summary>The bill's product rows as XML, or the procedure's error text. printOption is not used here.</summary>
        Public Shared Function GetBillCopyDetail4Print(ByVal con As DbConnection, ByVal paramTable As Hashtable, ByVal printOption As Integer) As String
            Return RunBillProcedure("ssp_BillCopyDetail4Print", con, paramTable)
        End Function

        Private Shared Function RunBillProcedure(ByVal procedureName As String, ByVal con As DbConnection, ByVal paramTable As Hashtable) As String
            Using cmd As DbCommand = con.CreateCommand()
                cmd.CommandText = "SELECT " & procedureName & "(CAST(@BDate AS date), @BSeries, @BNumber, @SCode)"
                For Each key As String In New String() {"BDate", "BSeries", "BNumber", "SCode"}
                    Dim param As DbParameter = cmd.CreateParameter()
                    param.ParameterName = key
                    param.Value = paramTable(key)
                    cmd.Parameters.Add(param)
                Next
                Return CStr(cmd.ExecuteScalar())
            End Using
        End Function
    End Class

End Namespace
