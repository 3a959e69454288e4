' SKELETON: the depreciation rules, written by the issue "Depreciation and book years".
Partial Module general
    Public Function ctrldatum(ByVal datum As String) As Boolean
        Return IsDate(datum)
    End Function
    Public Function bereken_dagen(ByVal x As Object, ByVal rij As Object, ByVal datum As Date) As Object
        Return 0
    End Function
    Public Function boekwaarde(ByVal dagen As Object, ByVal rij As Object) As Object
        Return 0
    End Function
    Public Function boekwaarde_c(ByVal dagen As Object, ByVal rij As Object) As Object
        Return 0
    End Function
    Public Function Bereken_dagen_jaar(ByVal x As Object, ByVal rij As Object, ByVal datum As Date) As Object
        Return 0
    End Function
    Public Function Bereken_dagen_jaar_c(ByVal x As Object, ByVal rij As Object, ByVal datum As Date) As Object
        Return 0
    End Function
    Public Function afs_per_jaar(ByVal dagen As Object, ByVal rij As Object) As Object
        Return 0
    End Function
    Public Function afs_per_jaar_c(ByVal dagen As Object, ByVal rij As Object) As Object
        Return 0
    End Function
End Module
