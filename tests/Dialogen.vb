''' <summary>
''' Answers the program's modal forms for a test: each form that opens modally gets the next
''' action from the queue, run from Application.Idle inside that form's own message loop. A modal
''' form with no action waiting is closed and counted in Onverwacht, so a test fails instead of
''' hanging.
''' </summary>
Public Module Dialogen
    Private ReadOnly acties As New Queue(Of Action(Of Form))
    Private ReadOnly behandeld As New HashSet(Of Form)
    Public Onverwacht As New List(Of String)
    Private aangemeld As Boolean

    Public Sub Beantwoord(ByVal ParamArray nieuw() As Action(Of Form))
        If Not aangemeld Then
            AddHandler Application.Idle, AddressOf OpIdle
            aangemeld = True
        End If
        For Each a In nieuw
            acties.Enqueue(a)
        Next
    End Sub

    ''' <summary>Actions not yet used; a test checks that its dialogs all opened.</summary>
    Public ReadOnly Property Open As Integer
        Get
            Return acties.Count
        End Get
    End Property

    Public Sub Reset()
        acties.Clear()
        Onverwacht.Clear()
        behandeld.Clear()
    End Sub

    Private Sub OpIdle(ByVal sender As Object, ByVal e As EventArgs)
        behandeld.RemoveWhere(Function(f) f.IsDisposed OrElse Not f.Visible)
        Dim modaal As Form = Nothing
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.Visible AndAlso Not behandeld.Contains(f) Then modaal = f
        Next
        If modaal Is Nothing Then Return
        behandeld.Add(modaal)
        ' Once hidden, the form may be shown again within the same action and needs answering again.
        Dim verborgen As EventHandler = Nothing
        verborgen = Sub(s, a)
                        If modaal.Visible Then Return
                        behandeld.Remove(modaal)
                        RemoveHandler modaal.VisibleChanged, verborgen
                    End Sub
        AddHandler modaal.VisibleChanged, verborgen
        If acties.Count = 0 Then
            Onverwacht.Add(modaal.Name & ": " & modaal.Text)
            modaal.DialogResult = DialogResult.Cancel
            Return
        End If
        acties.Dequeue()(modaal)
    End Sub

    ''' <summary>Clicks OK on F_afs_dialog (or any form) and keeps its message.</summary>
    Public Function Ok(Optional ByVal bericht As List(Of String) = Nothing) As Action(Of Form)
        Return Sub(f)
                   If bericht IsNot Nothing AndAlso TypeOf f Is mitaro.F_afs_dialog Then bericht.Add(CType(f, mitaro.F_afs_dialog).label1.Text)
                   f.DialogResult = DialogResult.OK
               End Sub
    End Function

    Public Function Annuleer() As Action(Of Form)
        Return Sub(f) f.DialogResult = DialogResult.Cancel
    End Function
End Module
