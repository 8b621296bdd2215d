Namespace Bootstrap

    ''' <summary>
    ''' Called by the EmailSettings table's constructors (SolvaRexDataSet.EmailRulesAndSettings.Designer.vb). The first commit holds
    ''' no body and no other caller, so it has nothing to set up.
    ''' </summary>
    Public Module AppBootstrap
        Public Sub Initialize()
        End Sub
    End Module

End Namespace
