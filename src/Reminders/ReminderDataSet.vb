' Declares a dataset type whose constructor only sets its name.
Namespace Reminders

Public Class ReminderDataSet
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "ReminderDataSet"
    End Sub

End Class

End Namespace
