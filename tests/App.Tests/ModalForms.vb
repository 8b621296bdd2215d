Imports System.Windows.Forms

' Drives a modal form as a person would: its ShowDialog loop runs a timer that acts on it.
Public Module ModalForms
    ' Shows the form modally; on the first tick runs act (which may click a button), then closes it if still open.
    Public Function RunModal(f As Form, act As Action(Of Form)) As DialogResult
        Dim t As New Timer With {.Interval = 50}
        Dim failure As Exception = Nothing
        AddHandler t.Tick, Sub()
                               t.Stop()
                               Try
                                   act(f)
                               Catch ex As Exception
                                   failure = ex
                               End Try
                               If f.Visible Then f.Close()
                           End Sub
        t.Start()
        Dim r As DialogResult = f.ShowDialog()
        t.Dispose()
        If failure IsNot Nothing Then Throw failure
        Return r
    End Function
End Module
