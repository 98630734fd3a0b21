Imports Mono.Data.Sqlite
Imports System.Web.Configuration
Imports System.Web.Hosting

Namespace Cylaza.Mediware.CAS.Domain

    ' The portal's SQLite database (appSettings "Database") and parameterised SQL on it;
    ' args are name, value pairs: "@ptNo", ptNo, ...
    Friend Class Db

        Public Shared Function Open() As SqliteConnection
            ' The setting is a virtual path that MapPath turns into a file path; the caller owns
            ' the open connection and must dispose it.
            Dim cn As New SqliteConnection("Data Source=" & HostingEnvironment.MapPath(WebConfigurationManager.AppSettings("Database")))
            cn.Open()
            Return cn
        End Function

        Public Shared Function Command(ByVal cn As SqliteConnection, ByVal sql As String, ByVal ParamArray args() As Object) As SqliteCommand
            Dim cmd As New SqliteCommand(sql, cn)
            ' Reads args two at a time as name and value, so {"@a", 1, "@b"} adds only @a, and an
            ' odd trailing name is skipped; empty args add no parameters.
            For i As Integer = 0 To args.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(args(i)), args(i + 1))
            Next
            Return cmd
        End Function

        Public Shared Function Fill(ByVal cmd As SqliteCommand) As DataTable
            Dim dt As New DataTable
            Using adapter As New SqliteDataAdapter(cmd)
                ' The connection is already open, so the adapter leaves it open after filling.
                adapter.Fill(dt)
            End Using
            Return dt
        End Function

        Public Shared Function Query(ByVal sql As String, ByVal ParamArray args() As Object) As DataTable
            ' Each call opens and closes its own connection, and the Return inside Using has
            ' filled the table before the connection is disposed.
            Using cn As SqliteConnection = Open()
                Return Fill(Command(cn, sql, args))
            End Using
        End Function

        Public Shared Function Execute(ByVal sql As String, ByVal ParamArray args() As Object) As Integer
            Using cn As SqliteConnection = Open()
                ' Returns the number of rows changed, which CancelBill uses to tell a matching
                ' bill from none.
                Return Command(cn, sql, args).ExecuteNonQuery()
            End Using
        End Function

        Public Shared Function Scalar(ByVal sql As String, ByVal ParamArray args() As Object) As Object
            Using cn As SqliteConnection = Open()
                ' Returns the first column of the first row, Nothing when there is no row, and
                ' DBNull when that column is NULL.
                Return Command(cn, sql, args).ExecuteScalar()
            End Using
        End Function
    End Class
End Namespace
