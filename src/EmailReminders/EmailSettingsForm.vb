Namespace EmailReminders
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EmailSettingsForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Fields must be declared WithEvents for Handles clauses to bind to them. Assigning a new
    ''' instance to one of these fields moves its handlers onto the new object, and the old instance
    ''' stops raising them.
    ''' </summary>
    Friend WithEvents _mainPanel As System.Windows.Forms.Panel
    Friend WithEvents _emailLabel As System.Windows.Forms.Label
    Friend WithEvents _serverLabel As System.Windows.Forms.Label
    Friend WithEvents _portLabel As System.Windows.Forms.Label
    Friend WithEvents _userLabel As System.Windows.Forms.Label
    Friend WithEvents _passwordLabel As System.Windows.Forms.Label
    Friend WithEvents _smtpHintLabel As System.Windows.Forms.Label
    Friend WithEvents _accountHintLabel As System.Windows.Forms.Label
    Friend WithEvents _noteLabel As System.Windows.Forms.Label
    Friend WithEvents _nameLabel As System.Windows.Forms.Label
    Friend WithEvents _reminderHintLabel As System.Windows.Forms.Label
    Friend WithEvents _timeLabel As System.Windows.Forms.Label
    Friend WithEvents _emailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _serverTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _portTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _userTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _passwordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _runButton As System.Windows.Forms.Button
    Friend WithEvents _closeButton As System.Windows.Forms.Button
    Friend WithEvents _resultPanel As System.Windows.Forms.Panel
    Friend WithEvents _resultTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _tabControl As System.Windows.Forms.TabControl
    Friend WithEvents _generalTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _appointmentTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _appointmentCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _appointmentPanel As System.Windows.Forms.Panel
    Friend WithEvents _appointmentHintLabel As System.Windows.Forms.Label
    Friend WithEvents _appointmentNoteLabel As System.Windows.Forms.Label
    Friend WithEvents _reminderTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _reminderPanel As System.Windows.Forms.Panel
    Friend WithEvents _reminderHintLabel2 As System.Windows.Forms.Label
    Friend WithEvents _reminderNoteLabel As System.Windows.Forms.Label
    Friend WithEvents _dayBeforeBirthdayCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _reminderCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _appointmentGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents _appointmentRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _daysBeforeApptTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _appointmentReminderRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _dayAfterGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents _dayAfterBirthdayCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _reminderGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents _birthdayGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents _remindDaysTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _remindDaysLabel As System.Windows.Forms.Label
    Friend WithEvents _extraTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _daysBeforeBirthLabel As System.Windows.Forms.Label
    Friend WithEvents _daysBeforeBirthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _dayAfterLabel As System.Windows.Forms.Label
    Friend WithEvents _templateTabControl As System.Windows.Forms.TabControl
    Friend WithEvents _templateTabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents _welcomeTemplateTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _longTimeTemplateTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _thankYouTemplateTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _confirmPanel As System.Windows.Forms.Panel
    Friend WithEvents _confirmLabel As System.Windows.Forms.Label
    Friend WithEvents _confirmTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _confirmButton As System.Windows.Forms.Button
    Friend WithEvents _fieldComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _remindTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _birthdayTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _afterBirthdayTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _suffixLabel As System.Windows.Forms.Label
    Friend WithEvents _suffixTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _areaCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _areaCodeLabel As System.Windows.Forms.Label
    Friend WithEvents _phoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _phoneLabel As System.Windows.Forms.Label
    Friend WithEvents _zipCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _zipPanel As System.Windows.Forms.Panel
    Friend WithEvents _helpLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents _helpButton As System.Windows.Forms.Button
    Friend WithEvents _controlPanel As System.Windows.Forms.Panel
    Friend WithEvents _controlLabel As System.Windows.Forms.Label
    Friend WithEvents _refreshButton As System.Windows.Forms.Button
    ''' <summary>
    ''' These data objects are WithEvents fields like the controls. Replacing one of them at run
    ''' time rewires any Handles clauses that target it.
    ''' </summary>
    Friend WithEvents _solvaRex As SolvaRex.SolvaRexDataSet
    Friend WithEvents _oleDbConnection As System.Data.OleDb.OleDbConnection
    Friend WithEvents _emailSettingsAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents _emailDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _emailInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _emailSelectCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _emailUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _emailTemplateAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents _commandOne As System.Data.OleDb.OleDbCommand
    Friend WithEvents _commandTwo As System.Data.OleDb.OleDbCommand
    Friend WithEvents _commandThree As System.Data.OleDb.OleDbCommand
    Friend WithEvents _commandFour As System.Data.OleDb.OleDbCommand
    Friend WithEvents _emailRulesAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents _commandFive As System.Data.OleDb.OleDbCommand
    Friend WithEvents _commandSix As System.Data.OleDb.OleDbCommand
    Friend WithEvents _commandSeven As System.Data.OleDb.OleDbCommand
    Friend WithEvents _commandEight As System.Data.OleDb.OleDbCommand
    Friend WithEvents _emailSettingsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents _rulesBindingSource2 As System.Windows.Forms.BindingSource
    Friend WithEvents _enableEmailBox As System.Windows.Forms.CheckBox
    Friend WithEvents _settingsAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents _commandNine As System.Data.OleDb.OleDbCommand
    Friend WithEvents _commandTen As System.Data.OleDb.OleDbCommand
    Friend WithEvents _commandEleven As System.Data.OleDb.OleDbCommand
    Friend WithEvents _commandTwelve As System.Data.OleDb.OleDbCommand
    Friend WithEvents _templateTabOne As System.Windows.Forms.TabPage
    Friend WithEvents _longTimeTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _templateTabThree As System.Windows.Forms.TabPage
    Friend WithEvents _welcomeBox As System.Windows.Forms.CheckBox
    Friend WithEvents _longTimeBox As System.Windows.Forms.CheckBox
    Friend WithEvents _thankYouBox As System.Windows.Forms.CheckBox
    Friend WithEvents _welcomeGroup As System.Windows.Forms.GroupBox
    Friend WithEvents _welcomeGroupLabel As System.Windows.Forms.Label
    Friend WithEvents _welcomeGroupText As System.Windows.Forms.TextBox
    Friend WithEvents _longTimeGroup As System.Windows.Forms.GroupBox
    Friend WithEvents _longTimeGroupLabel As System.Windows.Forms.Label
    Friend WithEvents _longTimeGroupText As System.Windows.Forms.TextBox
    Friend WithEvents _thankYouGroup As System.Windows.Forms.GroupBox
    Friend WithEvents _thankYouGroupLabel As System.Windows.Forms.Label
    Friend WithEvents _thankYouGroupText As System.Windows.Forms.TextBox
    Friend WithEvents _templateBindingSource2 As System.Windows.Forms.BindingSource
    Friend WithEvents _txtWelcomeBox As System.Windows.Forms.TextBox
    Friend WithEvents _thankYouMessageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _longTimeMessageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _supportLink As System.Windows.Forms.LinkLabel
    Friend WithEvents _autoPortBox As System.Windows.Forms.CheckBox

    Public _mainSettings As App.MainMenu.MainForm

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor by default, so breakpoints
    ''' belong in the code that runs after InitializeComponent.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if disposing a component throws, so the
        ' window handle is still released.
        Try
            ' When disposing is False, the call comes from the finalizer, and other managed
            ' objects must not be touched then. _components stays Nothing unless something assigns
            ' it, so it is checked before use.
            If disposing AndAlso _components IsNot Nothing Then
                ' Non-visual components are freed here only if they were added to _components. The
                ' WithEvents controls are not freed here; the base Dispose frees them through the
                ' form's Controls collection.
                _components.Dispose()
            End If
        Finally
            ' This must stay the last step, after the form's own resources have been freed.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
