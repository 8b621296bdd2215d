' Stand-in for the DotNetSkin skin engine (DotNetSkin.SkinUI): keeps its settings and paints nothing.
Namespace DotNetSkin

    Public Class SkinUI
        Inherits System.ComponentModel.Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property SkinFile As String = ""
        Public Property Active As Boolean
    End Class

End Namespace
