' Stand-in for the Jet OLE DB 4.0 provider (Provider=Microsoft.Jet.OleDb.4.0), handing on to SQLite:
' a command and its parameters (bound by position, as Jet does, whether written ? or @name).
Namespace OleDb

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String = ""
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal sql As String)
            CommandText = sql
        End Sub

        Public Sub New(ByVal sql As String, ByVal conn As OleDbConnection)
            CommandText = sql
            Connection = conn
        End Sub

        ' The SQLite command: the text rewritten from Jet, each ? or @name a positional parameter.
        Friend Function Maak() As SqliteCommand
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The connection is not open.")
            End If
            Dim cmd As New SqliteCommand(Jet.Vertaal(CommandText), Connection.Inner)
            For Each p As OleDbParameter In Parameters
                ' Nothing is sent as NULL here, while the real OleDb provider treats a parameter
                ' of Nothing as having no value, and the command fails.
                cmd.Parameters.Add(New SqliteParameter With {.Value = Jet.Naar(p.Value)})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = Maak()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Dim t As New DataTable
            Using cmd As SqliteCommand = Maak(), r As SqliteDataReader = cmd.ExecuteReader()
                Jet.Lees(r, t, max:=1)
            End Using
            If t.Rows.Count = 0 Then Return Nothing
            Return t.Rows(0)(0)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            Add(p)
            Return p
        End Function
    End Class

End Namespace
