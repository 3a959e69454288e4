' Stand-in for the licence service, the other side of the program's licence check.
' It always refuses: no key is valid here, so the program runs unlicensed.
Namespace Licentie
    Public Class LicentieServer
        Public Function Controleer(ByVal naam As String, ByVal einddatum As Date, ByVal sleutel As String) As Boolean
            Return False
        End Function
    End Class
End Namespace
