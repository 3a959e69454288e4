' Stand-in for the Jet OLE DB 4.0 provider (Provider=Microsoft.Jet.OleDb.4.0), handing on to SQLite:
' one database file (data source=) is one SQLite file.
Namespace OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String = ""
        Friend Inner As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetRight))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If Inner Is Nothing Then Return ConnectionState.Closed
                Return Inner.State
            End Get
        End Property

        ' The file named by data source=; Windows separators become the platform's own.
        Friend ReadOnly Property Bestand As String
            Get
                For Each deel As String In ConnectionString.Split(";"c)
                    Dim i As Integer = deel.IndexOf("="c)
                    If i > 0 AndAlso deel.Substring(0, i).Trim().Equals("data source", StringComparison.OrdinalIgnoreCase) Then
                        Return deel.Substring(i + 1).Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
                    End If
                Next
                Return ""
            End Get
        End Property

        ' Creates the file when it does not exist yet, as SQLite does.
        Public Sub Open()
            Inner = New SqliteConnection("Data Source=" & Bestand)
            Inner.Open()
        End Sub

        Public Sub Close()
            If Inner IsNot Nothing Then Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        ' Compacts a database file (what Jet's compact does), by SQLite VACUUM.
        Public Shared Sub Compact(ByVal path As String)
            Using conn As New OleDbConnection("data source=" & path)
                conn.Open()
                Call New OleDbCommand("VACUUM", conn).ExecuteNonQuery()
            End Using
        End Sub

    End Class

    ' RIGHT(text, n) as in Jet SQL.
    <SqliteFunction(Name:="JETRIGHT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetRight
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) OrElse args(0) Is Nothing Then Return Nothing
            Return Strings.Right(Convert.ToString(args(0), CultureInfo.InvariantCulture), CInt(args(1)))
        End Function
    End Class

End Namespace
