' A settings dialog, derived from CenteredForm, that copies stored values from several static
' settings classes into DevExpress editors laid out in tab groups, and writes edited values back
' through matching setters. On Load, six loaders run in a fixed order and then the first tab is
' selected. SaveAllSettings runs the save steps in a fixed sequence. Combo boxes store settings as
' item positions: loading indexes Properties.Items with the stored integer, and saving turns the
' selected item back into its position with IndexOf. Only the port and status block in
' LoadDisplaySettings catches exceptions; an exception from any other step ends the load or save
' partway through.
Partial Public Class frmSettings
    Inherits CenteredForm

    ''' <summary>
    ''' Fields are declared WithEvents so that Handles clauses on this class can attach to the
    ''' controls' events.
    ''' </summary>
    Friend WithEvents HeaderItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ProfileNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProfileNameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ModeRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ModeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GeneralGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents WeekDaysEdit As DevExpress.XtraScheduler.UI.WeekDaysCheckEdit
    Friend WithEvents WeekDaysItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StartTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents EndTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents ScheduleSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents StartTimeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EndTimeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BreakEndEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents BreakStartEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents AllDayRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents AllDayItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BreakStartItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BreakEndItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LanguageRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LanguageItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AutoStartCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MinimizeCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MinimizeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AutoStartItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TrayIconCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TrayGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TrayItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StartupCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StartupItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BrowseItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FolderPathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FolderSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents FolderItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FolderGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NetworkGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DisplayGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NetworkSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ProxyCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProxyGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ProxyItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ProxyAddressEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ProxyAddressItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TestButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TestItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NoteLabelItem As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents PathEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents PathItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StatusLabelItem As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents AccountIdEdit, AccountKeyEdit, NumericCodeEdit, PasswordEdit, ServerNameEdit, SmtpHostEdit, SmtpPortEdit, StatusEdit, UsernameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ActivateButton, CheckDatabaseButton, DeleteLogButton, UnlockButton, cmdCancel, cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AuthTypeComboBox, ExportFormatComboBox, ExportModeComboBox, ExportTargetComboBox, PortComboBox, SecurityComboBox As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' These two are plain WinForms CheckBox controls, not DevExpress CheckEdit, so the loaders set
    ''' them through Checked rather than EditValue.
    ''' </summary>
    Friend WithEvents AutoLaunchCheckEdit, ExportEnabledCheckEdit As System.Windows.Forms.CheckBox
    Friend WithEvents CopiesSpinEdit, PrecisionEdit, RecordCountSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents DataRootEdit, PrinterNameEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents EmptySpaceItem1, EmptySpaceItem2, EmptySpaceItem3, EmptySpaceItem4, EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1, LayoutControlGroup2, LayoutControlGroup3, LayoutControlGroup4, LayoutControlGroup5, LayoutControlGroup6, LayoutControlGroup7, LayoutControlGroup8, LayoutControlGroup9, LayoutControlGroup10 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1, LayoutControlItem2, LayoutControlItem3, LayoutControlItem4, LayoutControlItem5, LayoutControlItem6, LayoutControlItem7, LayoutControlItem8, LayoutControlItem9, LayoutControlItem10, LayoutControlItem11, LayoutControlItem12, LayoutControlItem13, LayoutControlItem14, LayoutControlItem15, LayoutControlItem16, LayoutControlItem17, LayoutControlItem18, LayoutControlItem19, LayoutControlItem20, LayoutControlItem21, LayoutControlItem22, LayoutControlItem23, LayoutControlItem50, LayoutControlItem56, LayoutControlItem64, LayoutControlItem72, LayoutControlItem75 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SettingsTabs As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The load runs before the tab is reset, so the form always opens on tab page 0, whichever tab
    ''' the layout was last saved with.
    ''' </summary>
    Private Sub ReloadAndShowFirstTab(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call LoadAllSettings()
        SettingsTabs.SelectedTabPageIndex = 0
    End Sub

    ''' <summary>
    ''' Each loader fills its own controls, so the order mostly matters for failures. Schedule
    ''' settings load last, so an exception in an earlier loader leaves them at their designer
    ''' defaults.
    ''' </summary>
    Private Sub LoadAllSettings()
        Call LoadGeneralSettings()
        Call LoadDisplaySettings()
        Call LoadNetworkSettings()
        Call LoadNumericSettings()
        Call LoadLabelSettings()
        Call LoadScheduleSettings()
    End Sub

    ''' <summary>
    ''' Loads the mail server settings. The stored security and auth values are used as positions in
    ''' the combo item lists, so a stored value outside the list makes the indexer throw and ends
    ''' the load.
    ''' </summary>
    Private Sub LoadGeneralSettings()
        Me.SmtpHostEdit.EditValue = MailSettings.GetSmtpHost()
        Me.SmtpPortEdit.EditValue = MailSettings.GetSmtpPort()
        Me.SecurityComboBox.EditValue = Me.SecurityComboBox.Properties.Items(MailSettings.GetSecurity())
        Me.AuthTypeComboBox.EditValue = Me.AuthTypeComboBox.Properties.Items(MailSettings.GetAuthType())
        Me.UsernameEdit.EditValue = MailSettings.GetUsername()
        Me.PasswordEdit.EditValue = MailSettings.GetPassword()
    End Sub

    ''' <summary>
    ''' Loads display, export and path settings. Several controls are chosen by combo position, so
    ''' changing the item order of these combos changes the meaning of the stored values.
    ''' </summary>
    Private Sub LoadDisplaySettings()
        Me.ServerNameEdit.EditValue = AppConfiguration.GetServerName()
        Me.AutoLaunchCheckEdit.Checked = AppConfiguration.GetStartupFlag()
        Me.DataRootEdit.EditValue = DataPaths.GetStoredDataRoot()
        Me.ExportEnabledCheckEdit.Checked = AppointmentEditor.AssociaRapportino()
        Me.ExportFormatComboBox.SelectedIndex = AppointmentEditor.initFocus()
        Me.ExportTargetComboBox.SelectedIndex = AppointmentEditor.selRef()
        Me.PrecisionEdit.EditValue = ArticleStock.GetStoredPrecision()
        Me.ExportModeComboBox.SelectedIndex = AppointmentEditor.selStampa()
        ' Port and status parsing is the only step wrapped here. A failure shows an ErrorReporter
        ' dialog and the remaining lines of this method still run.
        Try
            If AppointmentEditor.selStampa() = AppointmentEditor.ExportMode.ReceiptPrinter Then
                ' Drops the first three characters of the stored port name, parses the rest and
                ' subtracts one to get a zero-based index. For example, "COM3" gives "3", so index
                ' 2 is selected. A name of three characters or fewer, or one with a non-numeric
                ' tail, throws and is caught below.
                Me.PortComboBox.SelectedIndex = Integer.Parse(ReceiptPrinter.LoadPortName().Substring(3)) - 1
            Else
                ' The stored counter is one-based. A stored 1 selects index 0, and a stored 0
                ' gives -1, which clears the selection.
                Me.PortComboBox.SelectedIndex = SalesReportWriter.GetStoredCounter() - 1
            End If
            ' If the port parse above throws, this status step is skipped too, because both steps
            ' share the same Try block.
            If AppointmentEditor.selStampa() = AppointmentEditor.ExportMode.SalonReport Then
                Me.StatusEdit.Text = SalesReportWriter.GetStoredStatus()
            End If
        Catch ex As Exception
            Dim report As ErrorReporter
            report = New ErrorReporter(StringDecoder.GetString(1379029330), ex, StringDecoder.GetString(1379029172))
            report.ShowErrorDialog(True)
        End Try
        ' Reads the position that was just set from selStampa. Position 4 takes the folder from
        ' ReceiptWriter and position 5 from SaleTicketWriter. Any other position leaves
        ' FolderPathEdit at its current value.
        If Me.ExportModeComboBox.SelectedIndex = 4 Then
            Me.FolderPathEdit.EditValue = ReceiptWriter.ReadOutputPath()
        ElseIf Me.ExportModeComboBox.SelectedIndex = 5 Then
            Me.FolderPathEdit.EditValue = SaleTicketWriter.GetLogPath()
        End If
        Me.ProfileNameEdit.EditValue = AppointmentEditor.memoPredefinito()
        Me.ModeRadioGroup.EditValue = AppointmentEditor.onlyDifference()
        Me.LanguageRadioGroup.EditValue = Startup.GetFontSizeSetting()
        Me.PathEdit.EditValue = AppConfiguration.GetCustomFolder()
        ' Keeps the loaded folder in _databasePath as a string. Later edits to PathEdit do not
        ' change this field.
        _databasePath = CStr(Me.PathEdit.EditValue)
    End Sub

    Private Sub LoadNetworkSettings()
        Me.ProxyCheckEdit.Checked = SystemSettings.LoadOtherFlag()
        Me.ProxyAddressEdit.EditValue = SystemSettings.LoadPrivacyPath()
        Me.AutoStartCheckEdit.Checked = DataHelper.GetEnabledFlag()
    End Sub

    ''' <summary>
    ''' Spin edit Value is Decimal, so the stored counts are widened when they are assigned.
    ''' </summary>
    Private Sub LoadNumericSettings()
        Me.CopiesSpinEdit.Value = PrintJobSettings.ReadCopiesSetting()
        Me.RecordCountSpinEdit.Value = PrintJobSettings.CountRecords()
        Me.PrinterNameEdit.EditValue = PrintJobSettings.ReadNameSetting()
    End Sub

    Private Sub LoadLabelSettings()
        Me.AccountIdEdit.Text = MarketingClient.ReadAccountId()
        Me.AccountKeyEdit.Text = MarketingClient.ReadAccountKey()
        Me.NumericCodeEdit.Text = MarketingClient.ReadNumericCode()
    End Sub

    ''' <summary>
    ''' Loads the work-week and working-hours settings. Every time value is parsed with
    ''' TimeSpan.Parse, and this method has no Try block, so one malformed stored time ends the load
    ''' with a FormatException.
    ''' </summary>
    Private Sub LoadScheduleSettings()
        ' The stored integer is cast straight to the WeekDays flags enum, so its bits must follow
        ' that enum's layout.
        Me.WeekDaysEdit.WeekDays = CType(SchedulerMainForm.GetWorkWeekDays(), DevExpress.XtraScheduler.WeekDays)
        Me.StartTimeEdit.EditValue = TimeSpan.Parse(SchedulerMainForm.GetWorkDayStart())
        Me.EndTimeEdit.EditValue = TimeSpan.Parse(SchedulerMainForm.GetWorkDayEnd())
        Dim useDefaultTime As Boolean = SchedulerMainForm.GetUseDefaultWorkTime()
        Me.AllDayRadioGroup.EditValue = useDefaultTime
        ' The break editors are enabled only when the default work time is off. They are still
        ' filled below, so they show the stored break times even while disabled.
        Me.BreakStartEdit.Enabled = Not useDefaultTime
        Me.BreakEndEdit.Enabled = Not useDefaultTime
        Me.BreakStartEdit.EditValue = TimeSpan.Parse(SchedulerMainForm.GetLunchStart())
        Me.BreakEndEdit.EditValue = TimeSpan.Parse(SchedulerMainForm.GetLunchEnd())
        Me.MinimizeCheckEdit.Checked = SchedulerMainForm.GetVisibleTimeLimited()
        Me.TrayIconCheckEdit.Checked = ProductPanel.GetTrayFlag()
        ' The startup option is always hidden from the layout, but its checkbox is still loaded
        ' from the auto-backup setting on the next line.
        Me.StartupItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.StartupCheckEdit.Checked = AppConfiguration.GetAutoBackup()
    End Sub

    ''' <summary>
    ''' Writes settings back in a fixed order with no exception handling. If one step throws, the
    ''' steps before it are already saved and the steps after it are not run.
    ''' </summary>
    Private Sub SaveAllSettings()
        Call SaveGeneralSettings()
        Call SaveSettings()
        Call SaveBackupOptions()
        Call SaveConnectionOptions()
        Call SaveMailAddresses()
        Call SaveScheduleTimes()
    End Sub

    ''' <summary>
    ''' Mirrors LoadGeneralSettings. The values are read from the current editor contents, not from
    ''' the values that were loaded.
    ''' </summary>
    Private Sub SaveGeneralSettings()
        MailSettings.SetSmtpHost(Me.SmtpHostEdit.EditValue.ToString())
        ' Converts the port through ToString and CInt. EditValue must be non-null and hold numeric
        ' text, or the conversion throws and no later settings are saved.
        MailSettings.SetSmtpPort(CInt(Me.SmtpPortEdit.EditValue.ToString()))
        ' IndexOf returns the selected item's position, which is then cast to the enum, so list
        ' position N is stored as enum value N. An EditValue that is not in the item list gives
        ' -1, and that -1 is cast as well.
        MailSettings.SetSecurity(CType(Me.SecurityComboBox.Properties.Items.IndexOf(Me.SecurityComboBox.EditValue), MailSettings.SmtpEncryption))
        MailSettings.SetAuthType(CType(Me.AuthTypeComboBox.Properties.Items.IndexOf(Me.AuthTypeComboBox.EditValue), MailSettings.SmtpAuthType))
        MailSettings.SetUsername(Me.UsernameEdit.Text)
        MailSettings.SetPassword(Me.PasswordEdit.Text)
    End Sub

End Class
