''' <summary>
''' The register's data set: the tables NAW, activa, Woz and activa_groep of one activastaat, with
''' the columns the forms bind to. A fill adds any further column the database holds.
''' </summary>
Public Class lasDataSet
    Inherits DataSet

    Public Sub New()
        ' Per table its columns, as name:type (I Integer, D Double, T Date, else String). Mono's
        ' BindingSource sorts only by the exact name, so groep and investering are spelt as
        ' init_view sorts by them.
        voegToe("NAW", "Id:I Nummer:I vlgnr:I Naam Adres Postcode Woonplaats jaar afsdatum vj_jaar commercieel methode importjaar dagboek boekjaar1")
        voegToe("activa", "id:I gb_gw groep Middel gebouw:I investering:T Ingebruik:T Aanschaf:D Afschperc:D afs_p_c:D Herinvres:D Restwrd:D rw_c:D Dd_desinvest Bedragdesinv:D filter cum_afs:D cum_afs_c:D afs:D afs_c:D afs_bak:D afs_bak_c:D afsperc_nw:D bw31122006:D woz_cor:D fc wozwaarde:D ondergrond belegging ingebruik_c:T aantekening factuur")
        voegToe("Woz", "id:I Middel:I jaar woz:D Waarde_grond:D eigengebruik")
        voegToe("activa_groep", "id:I groep")
    End Sub

    Private Sub voegToe(ByVal naam As String, ByVal kolommen As String)
        Dim tabel As New DataTable(naam)
        For Each kolom As String In kolommen.Split(" "c)
            Dim deel() As String = kolom.Split(":"c)
            Dim soort As Type = GetType(String)
            If deel.Length > 1 Then soort = If(deel(1) = "I", GetType(Integer), If(deel(1) = "D", GetType(Double), GetType(Date)))
            tabel.Columns.Add(deel(0), soort)
        Next
        Tables.Add(tabel)
    End Sub

    Public ReadOnly Property NAW() As DataTable
        Get
            Return Tables("NAW")
        End Get
    End Property

    Public ReadOnly Property activa() As DataTable
        Get
            Return Tables("activa")
        End Get
    End Property

    Public ReadOnly Property Woz() As DataTable
        Get
            Return Tables("Woz")
        End Get
    End Property

    Public ReadOnly Property activa_groep() As DataTable
        Get
            Return Tables("activa_groep")
        End Get
    End Property
End Class

Namespace lasDataSetTableAdapters

    ''' <summary>
    ''' Fills one table of lasDataSet from the activastaat in cnnString and writes its changes
    ''' back by primary key.
    ''' </summary>
    Public Class TableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean = True
        Public ReadOnly SelectCommand(0) As OleDb.OleDbCommand

        Protected Sub New(ByVal tabel As String)
            SelectCommand(0) = New OleDb.OleDbCommand("SELECT * FROM " & tabel)
        End Sub

        Public Function Fill(ByVal tabel As DataTable) As Integer
            Return FillByWhere(tabel, SelectCommand(0).CommandText)
        End Function

        Public Function FillByWhere(ByVal tabel As DataTable, ByVal sql As String) As Integer
            If ClearBeforeFill Then tabel.Clear()
            Using conn As New OleDb.OleDbConnection(cnnString)
                conn.Open()
                Using adapter As New OleDb.OleDbDataAdapter()
                    adapter.SelectCommand = New OleDb.OleDbCommand(sql, conn)
                    Return adapter.Fill(tabel)
                End Using
            End Using
        End Function

        Public Function Update(ByVal tabel As DataTable) As Integer
            Using conn As New OleDb.OleDbConnection(cnnString)
                conn.Open()
                Using adapter As New OleDb.OleDbDataAdapter()
                    adapter.SelectCommand = New OleDb.OleDbCommand(SelectCommand(0).CommandText, conn)
                    Return adapter.Update(tabel)
                End Using
            End Using
        End Function
    End Class

    Public Class NAWTableAdapter
        Inherits TableAdapter
        Public Sub New()
            MyBase.New("NAW")
        End Sub
    End Class

    Public Class activaTableAdapter
        Inherits TableAdapter
        Public Sub New()
            MyBase.New("activa")
        End Sub
    End Class

    Public Class WozTableAdapter
        Inherits TableAdapter
        Public Sub New()
            MyBase.New("Woz")
        End Sub
    End Class

    Public Class activa_groepTableAdapter
        Inherits TableAdapter
        Public Sub New()
            MyBase.New("activa_groep")
        End Sub
    End Class
End Namespace
