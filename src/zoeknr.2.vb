Partial Public Class zoeknr

    ''' <summary>
    ''' Mono keeps a title bar on this form without control box, and it takes the room of the
    ''' buttons; the form grows to hold them.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Height += TB_annuleer.Bottom + 6 - ClientSize.Height
    End Sub
End Class
