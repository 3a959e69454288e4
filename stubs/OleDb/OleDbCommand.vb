' Stand-in for the Jet OLE DB 4.0 provider (Provider=Microsoft.Jet.OleDb.4.0), handing on to SQLite:
' a command, its parameters (bound by position, as Jet does, whether written ? or @name) and its reader.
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

        Public Function ExecuteReader() As OleDbDataReader
            Dim t As New DataTable
            Using cmd As SqliteCommand = Maak(), r As SqliteDataReader = cmd.ExecuteReader()
                Jet.Lees(r, t)
            End Using
            Return New OleDbDataReader(t)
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

    ' Rows read in full when executed; Read, Item(index or name), GetString etc. as on any reader.
    Public Class OleDbDataReader
        Implements IDisposable
        Private ReadOnly r As DataTableReader

        Friend Sub New(ByVal t As DataTable)
            r = t.CreateDataReader()
        End Sub

        Public Function Read() As Boolean
            Return r.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                Return r(i)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return r(name)
            End Get
        End Property

        Public ReadOnly Property HasRows As Boolean
            Get
                Return r.HasRows
            End Get
        End Property

        Public ReadOnly Property FieldCount As Integer
            Get
                Return r.FieldCount
            End Get
        End Property

        Public Function GetName(ByVal i As Integer) As String
            Return r.GetName(i)
        End Function

        Public Function GetValue(ByVal i As Integer) As Object
            Return r.GetValue(i)
        End Function

        Public Function IsDBNull(ByVal i As Integer) As Boolean
            Return r.IsDBNull(i)
        End Function

        Public Function GetString(ByVal i As Integer) As String
            Return Convert.ToString(r.GetValue(i))
        End Function

        Public Function GetInt32(ByVal i As Integer) As Integer
            Return Convert.ToInt32(r.GetValue(i))
        End Function

        Public Function GetDouble(ByVal i As Integer) As Double
            Return Convert.ToDouble(r.GetValue(i))
        End Function

        Public Function GetDateTime(ByVal i As Integer) As Date
            Return Convert.ToDateTime(r.GetValue(i))
        End Function

        Public Sub Close()
            r.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            r.Close()
        End Sub
    End Class

End Namespace
