' Stand-in for the Jet OLE DB 4.0 provider (Provider=Microsoft.Jet.OleDb.4.0), handing on to SQLite:
' Fill gives typed columns and the key; Update writes rows back to the SELECT's table by that key.
Namespace OleDb

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmd As OleDbCommand)
            SelectCommand = cmd
        End Sub

        Public Sub New(ByVal sql As String, ByVal conn As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, conn)
        End Sub

        Public Function Fill(ByVal t As DataTable) As Integer
            Dim conn As OleDbConnection = SelectCommand.Connection
            Dim wasOpen As Boolean = conn.State = ConnectionState.Open
            If Not wasOpen Then conn.Open()
            Try
                Dim sleutel As String = Nothing
                ' Here Fill also sets the primary key and a negative autonumber on the table,
                ' which the real adapter does only with MissingSchemaAction.AddWithKey, not by
                ' default.
                Jet.Basis(conn.Inner, SelectCommand.CommandText, sleutel)
                Using cmd As SqliteCommand = SelectCommand.Maak(), r As SqliteDataReader = cmd.ExecuteReader()
                    Return Jet.Lees(r, t, sleutel)
                End Using
            Finally
                If Not wasOpen Then conn.Close()
            End Try
        End Function

        ' Added rows are inserted (a new autonumber comes back into the row), modified rows updated
        ' and deleted rows deleted by key.
        Public Function Update(ByVal t As DataTable) As Integer
            Dim conn As OleDbConnection = SelectCommand.Connection
            Dim wasOpen As Boolean = conn.State = ConnectionState.Open
            If Not wasOpen Then conn.Open()
            Try
                Dim sleutel As String = Nothing, kolommen As New List(Of String), velden As New List(Of DataColumn)
                ' Here INSERT, UPDATE and DELETE are built from the SELECT's table, while the real
                ' adapter throws when a needed command is not set and no OleDbCommandBuilder
                ' supplies one.
                Dim tabel As String = Jet.Basis(conn.Inner, SelectCommand.CommandText, sleutel, kolommen)
                For Each c As DataColumn In t.Columns
                    If c.Expression = "" AndAlso kolommen.Exists(Function(k) k.Equals(c.ColumnName, StringComparison.OrdinalIgnoreCase)) Then velden.Add(c)
                Next
                Dim sleutelkolom As DataColumn = If(sleutel IsNot Nothing AndAlso t.Columns.Contains(sleutel), t.Columns(sleutel), Nothing)
                Dim n As Integer = 0
                ' All rows are committed together or not at all, while the real Update keeps the
                ' rows it wrote before a failing one.
                Using tr As SqliteTransaction = conn.Inner.BeginTransaction()
                    For Each rij As DataRow In t.Select(Nothing, Nothing, DataViewRowState.Added Or DataViewRowState.ModifiedCurrent Or DataViewRowState.Deleted)
                        Dim cmd As New SqliteCommand("", conn.Inner, tr)
                        Dim nieuwId As Boolean = False
                        If rij.RowState = DataRowState.Added Then
                            nieuwId = sleutelkolom IsNot Nothing AndAlso (sleutelkolom.AutoIncrement OrElse IsDBNull(rij(sleutelkolom)))
                            Dim namen As New List(Of String), vragen As New List(Of String)
                            For Each c As DataColumn In velden
                                If nieuwId AndAlso c Is sleutelkolom Then Continue For
                                namen.Add("[" & c.ColumnName & "]")
                                vragen.Add("?")
                                cmd.Parameters.Add(New SqliteParameter With {.Value = Jet.Naar(rij(c))})
                            Next
                            cmd.CommandText = "INSERT INTO [" & tabel & "] (" & String.Join(", ", namen) & ") VALUES (" & String.Join(", ", vragen) & ")"
                        Else
                            If sleutelkolom Is Nothing Then Throw New InvalidOperationException("Update needs the key of table " & tabel & ".")
                            If rij.RowState = DataRowState.Deleted Then
                                cmd.CommandText = "DELETE FROM [" & tabel & "] WHERE [" & sleutelkolom.ColumnName & "] = ?"
                            Else
                                Dim sets As New List(Of String)
                                For Each c As DataColumn In velden
                                    sets.Add("[" & c.ColumnName & "] = ?")
                                    cmd.Parameters.Add(New SqliteParameter With {.Value = Jet.Naar(rij(c))})
                                Next
                                cmd.CommandText = "UPDATE [" & tabel & "] SET " & String.Join(", ", sets) & " WHERE [" & sleutelkolom.ColumnName & "] = ?"
                            End If
                            cmd.Parameters.Add(New SqliteParameter With {.Value = Jet.Naar(rij(sleutelkolom, DataRowVersion.Original))})
                        End If
                        cmd.ExecuteNonQuery()
                        ' The real adapter does not read a new Jet autonumber back into the row by
                        ' itself.
                        If nieuwId Then
                            cmd.CommandText = "SELECT last_insert_rowid()"
                            cmd.Parameters.Clear()
                            Dim alleenLezen As Boolean = sleutelkolom.ReadOnly
                            sleutelkolom.ReadOnly = False
                            rij(sleutelkolom) = Jet.Zet(cmd.ExecuteScalar(), sleutelkolom.DataType)
                            sleutelkolom.ReadOnly = alleenLezen
                        End If
                        rij.AcceptChanges()
                        n += 1
                    Next
                    tr.Commit()
                End Using
                Return n
            Finally
                If Not wasOpen Then conn.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
