' Keeps errors in an in-memory table, one row for each uid and error number pair, and counts
' repeats instead of adding rows. ShowErrorDialog shows the collected rows in an export form, and
' RemoveErrors deletes one uid's entries.
Namespace App.Errors
Public Class ErrorReporter

    Public Status As String = ""
    Private errorData As New dz.ErrorDataSet()

    Function HasErrors() As Boolean
        Return errorData.EmailErrors.Rows.Count > 0
    End Function

    Sub LogError(uid As Integer, errNumber As Integer, description As String)
        ' Errors are recorded only when ResourceStrings.acec(1516) returns true.
        If Localization.ResourceStrings.acec(1516) Then
            ' If the pair already exists, its row's Count goes up and ErrDate is refreshed, so
            ' logging uid 5 with error 3 twice leaves one row with Count 2.
            Dim rows() As dz.ErrorDataSet.EmailErrorRow = errorData.EmailErrors.[Select]("uid = " & uid & " and  ErrNumber = " & errNumber)
            If rows.Length = 0 Then
                Dim row As dz.ErrorDataSet.EmailErrorRow = errorData.EmailErrors.NewRow()
                row.uid = uid
                row.ErrDate = Now
                row.ErrNumber = errNumber
                row.Description = description
                row.Count = 1
                errorData.EmailErrors.Rows.Add(row)
            Else
                For Each row In rows
                    row.Count += 1
                    row.ErrDate = Now
                Next
            End If

        End If

    End Sub

    Sub RemoveErrors(uid As Integer)

        Dim rows() As dz.ErrorDataSet.EmailErrorRow = errorData.EmailErrors.[Select]("uid = " & uid)
        For Each row In rows
            row.Delete()
        Next

    End Sub

    Sub ShowErrorDialog()
        Dim form As New ErrorReports.ErrorExportForm()
        ' The rows are merged into the form's own dataset before it opens modally.
        form.ErrorDS1.Merge(errorData)
        form.ShowDialog()
        form.Dispose()
    End Sub

End Class
End Namespace
