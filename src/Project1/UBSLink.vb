' Stands in for Project1.UBSLink, the registration link class of Registration.dll (an outside
' component that cannot be had here). A licence check stays in force: DoLink always refuses.
Namespace Project1
Public Class UBSLink
    Public Function DoLink() As Boolean
        Return False
    End Function
End Class
End Namespace
