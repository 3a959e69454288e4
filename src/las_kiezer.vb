''' <summary>
''' The common part of the Menu's dialogs that work on one file: the path box, Bladeren (the file
''' picker, starting in the data location) and Ok/Annuleren. Each derived form does its job in
''' TB_ok.Click on the path in T_pad.
''' </summary>
Public Class las_kiezer
    Protected filter As String = "activa staten (*.las)|*.las"

    Protected Overridable Sub B_bladeren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_bladeren.Click
        Dim fBrowse As New OpenFileDialog
        fBrowse.Filter = filter
        fBrowse.InitialDirectory = My.Settings.datalokatie
        If fBrowse.ShowDialog() = Windows.Forms.DialogResult.OK Then T_pad.Text = fBrowse.FileName
    End Sub

    ''' <summary>
    ''' Shows tekst with F_afs_dialog when fout is True, and returns fout so the caller can stop.
    ''' </summary>
    Friend Shared Function geweigerd(ByVal fout As Boolean, ByVal tekst As String) As Boolean
        If fout Then
            F_afs_dialog.Meld("Fout", tekst)
        End If
        Return fout
    End Function

    ''' <summary>
    ''' The path of a new activastaat naam in the data location; ".las" is added when missing.
    ''' </summary>
    Friend Shared Function las_pad(ByVal naam As String) As String
        If Not LCase(naam).EndsWith(".las") Then naam &= ".las"
        Return IO.Path.Combine(My.Settings.datalokatie, naam)
    End Function

    ''' <summary>
    ''' An empty name or one that is already in use is refused.
    ''' </summary>
    Friend Shared Function naam_geweigerd(ByVal naam As String) As Boolean
        Return geweigerd(Trim(naam) = "", "Geef een naam voor de activastaat op.") OrElse geweigerd(My.Computer.FileSystem.FileExists(las_pad(naam)), "Activastaat " & las_pad(naam) & " bestaat al.")
    End Function

    Protected Function las_ontbreekt() As Boolean
        Return geweigerd(Not My.Computer.FileSystem.FileExists(T_pad.Text), "Activastaat niet gevonden")
    End Function
End Class
