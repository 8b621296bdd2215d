''' <summary>Fixed texts of the reminder sender (AppointmentReminders.ReminderForm).</summary>
Public Module SysCnst
    Public Const cSpace As String = " "
    Public Const cDash As String = "-"
    Public Const sSemiC As String = ";"
    Public Const cSingleQ As String = "'"
    ''' <summary>
    ''' A .NET custom format: a 12-hour clock with no leading zero on the hour and an AM/PM
    ''' designator. For example, 14:05 formats as 2:05 PM in an English culture.
    ''' </summary>
    Public Const MSTimeFormat As String = "h:mm tt"
    ''' <summary>
    ''' Held as text rather than a number, so any numeric use needs a conversion.
    ''' </summary>
    Public Const wcDays As String = "1"
    Public Const MsgAptC As String = "Appointment Confirmation"
    Public Const MsgAptBD As String = "Happy Birthday"
    Public Const MsgAptMC As String = "Appointment Reminder"
    Public Const ResSMS_Invalid As String = "Reminders are not enabled on this station."
    Public Const DbgWriteLoadBO As String = "Back office reminders: load"
    Public Const DbgWriteExitBO As String = "Back office reminders: exit"
    Public Const DbgWriteSndLgTime As String = "-- welcome: sending off"
    Public Const debugWrLgT As String = "-- thank-you: sending off"
    Public Const DbgWriteNoSldLgTime As String = "-- long time no see: sending off"
End Module
