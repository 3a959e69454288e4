' Shows the periodedatum table from the Jet database amalg.mdb in the startup folder. On load it
' reads the highest year with a scalar query. It then fills the grid with that year's periods and
' the toolbar combo with all years. The shared field maxjaar links these steps, so it must be set
' before the grid is filled. Every query helper opens and closes its own connection.
Imports System.Data.OleDb
Public Class vierwkntabel

    Friend maxjaar As String

    ' vier wekenperiode tabel voor beheer nieuwe jaren

    Private Sub vierwkntabel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must run before vul_grid, which filters on maxjaar; an empty table yields an empty
        ' string here.
        maxjaar = ESR("select max(jaar) from periodedatum") ' maxjaar bij opstarten van programma
        MsgBox("maxjaar : " & maxjaar)
        If String.IsNullOrEmpty(maxjaar) Then MsgBox("Eerst een nieuw jaar aanmaken !!")
        vul_grid()
        vul_combo()

    End Sub

   

    Private Sub vul_combo()

        ' Years come distinct and newest first; display and value member are both jaar, so
        ' SelectedValue is the year itself.
        TSkiesjaar.ComboBox.DataSource = CreateTable("select distinct jaar from periodedatum order by jaar desc")
        TSkiesjaar.ComboBox.DisplayMember = "jaar"
        TSkiesjaar.ComboBox.ValueMember = "jaar"

    End Sub

    Private Sub vul_grid()

        ' OleDb binds the ? placeholder by position, so the parameter name given in CreateTable
        ' plays no part.
        DGV.DataSource = CreateTable("select jaar, periode from periodedatum where jaar = ?", maxjaar)

    End Sub

    Function CreateTable(ByVal sqlText As String) As DataTable
        ' Parameterless overload, used for queries with no placeholders such as the combo list.
        Dim strConnection As String = "Provider=Microsoft.Jet.OleDb.4.0;data source=" & Application.StartupPath & "\amalg.mdb"
        Dim table As New DataTable()
        Using conn As New OleDb.OleDbConnection(strConnection)
            conn.Open()
            Using Adapter As New OleDb.OleDbDataAdapter()
                Adapter.SelectCommand = New OleDb.OleDbCommand(sqlText, conn)
                Adapter.Fill(table)
            End Using
            conn.Close()
        End Using
        Return table
    End Function

    Private Function CreateTable(ByVal sqlText As String, ByVal jaar As String) As DataTable
        Dim strConnection As String = "Provider=Microsoft.Jet.OleDb.4.0;data source=" & Application.StartupPath & "\amalg.mdb"
        Dim table As New DataTable()
        Using conn As New OleDb.OleDbConnection(strConnection)
            conn.Open()
            Using Adapter As New OleDb.OleDbDataAdapter()
                Adapter.SelectCommand = New OleDb.OleDbCommand(sqlText, conn)
                ' A Nothing year is sent as an empty string.
                Adapter.SelectCommand.Parameters.AddWithValue("@jaar", If(jaar, ""))
                Adapter.Fill(table)
            End Using
            conn.Close()
        End Using
        Return table
    End Function

    Function ESR(ByVal sqlText As String) As String

        Dim str As String
        Dim conn As OleDbConnection
        Dim comand As OleDbCommand
        Dim strConnection As String = "Provider=Microsoft.Jet.OleDb.4.0;data source=" & Application.StartupPath & "\amalg.mdb"
        conn = New OleDbConnection(strConnection)
        conn.Open()
        comand = New OleDbCommand(sqlText, conn)
        ' Convert.ToString turns Nothing or DBNull into an empty string, which the load handler
        ' tests with IsNullOrEmpty.
        str = Convert.ToString(comand.ExecuteScalar)
        conn.Close()
        Return str

    End Function

    Private Sub BTsluit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTsluit.Click

        Me.Close()

    End Sub

    Private Sub vierwkntabel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' escape geeft afsluiten

        If e.KeyCode = Keys.Escape Then

            Me.Close()

        End If

    End Sub

    Private Sub TSkiesjaar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSkiesjaar.Click

        ' SelectedValue is Nothing until the combo has a bound item selected.
        If TSkiesjaar.ComboBox.SelectedValue IsNot Nothing Then
            MsgBox(TSkiesjaar.ComboBox.SelectedValue.ToString)
        End If

    End Sub
End Class
