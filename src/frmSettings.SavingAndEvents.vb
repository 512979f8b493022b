' Settings form code that writes each editor's value to its store and reacts to the form's buttons
' and editors. The Save* routines copy controls into the static stores; how they are combined is
' left to SaveAllSettings, which the OK handler calls. UpdateLayoutVisibility shows the editors
' for the chosen export mode, and SaveSettings reads the same mode index to decide which of those
' editors to save. _databasePath is the database folder the form compares against PathEdit, so
' only a real change runs the move confirmation.
Imports DevExpress.XtraEditors
Imports System
Imports System.Data
Imports DevExpress
Imports System.Windows.Forms
Imports System.Drawing
Imports System.IO

Partial Public Class frmSettings
    Inherits CenteredForm

#Region "Private variables"
    ''' <summary>
    ''' Database folder compared in SaveSettings with PathEdit. VB treats Nothing and an empty
    ''' string as equal in that comparison, and an empty value makes SaveSettings open the default
    ''' folder as the previous location.
    ''' </summary>
    Private _databasePath As String

#End Region

#Region "Supporting functions"
    ''' <summary>
    ''' Writes general, export, display and database-path settings. The combo SelectedIndex values
    ''' are cast straight to enum values, so the item order in each combo must match its enum.
    ''' </summary>
    Private Sub SaveSettings()
        Dim settings As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        AppConfiguration.SetStartupFlag(AutoLaunchCheckEdit.Checked)
        DataPaths.SetStoredDataRoot(CStr(DataRootEdit.EditValue))
        AppointmentEditor.AssociaRapportino(ExportEnabledCheckEdit.Checked)
        AppointmentEditor.initFocus(CType(ExportFormatComboBox.SelectedIndex, AppointmentEditor.FocusTarget))
        AppointmentEditor.selRef(CType(ExportTargetComboBox.SelectedIndex, AppointmentEditor.ButtonMode))
        ArticleStock.SetStoredPrecision(CInt(PrecisionEdit.EditValue))
        AppointmentEditor.selStampa(CType(ExportModeComboBox.SelectedIndex, AppointmentEditor.ExportMode))

        ' Mode 0 stores just the mode itself; the others also write their own fields.
        Select Case ExportModeComboBox.SelectedIndex
            Case 1
                ' Port items look like "Tray 3": removing "Tray " leaves "3", which is stored as
                ' 3. Any other text left over makes CInt throw.
                SalesReportWriter.SetStoredCounter(CInt(PortComboBox.EditValue.ToString().Replace("Tray ", String.Empty)))
                SalesReportWriter.SetStoredStatus(StatusEdit.Text)
            Case 2
                ' The viewer command must be non-blank and name an existing file. Otherwise only a
                ' message is shown.
                If String.IsNullOrWhiteSpace(ReceiptExporter.GetViewerCommand()) OrElse Not System.IO.File.Exists(ReceiptExporter.GetViewerCommand()) Then
                    XtraMessageBox.Show("Configurare il percorso dell'applicazione Acrobat prima di selezionare questa opzione", "Verifica Email consenso auto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Case 3
                ' Expects one of the first nine entries (0 to 8). The port name is saved
                ' afterwards in either case.
                If PortComboBox.SelectedIndex < 0 OrElse PortComboBox.SelectedIndex > 8 Then
                    XtraMessageBox.Show("Selezionare il sistema multi gateway predefinito", "Impostazione Email gateway", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ReceiptPrinter.SavePortName(CStr(PortComboBox.EditValue))
            Case 4
                ' Modes 4 and 5 both read FolderPathEdit, which UpdateLayoutVisibility relabels
                ' for each mode, but they save to different stores.
                ReceiptWriter.SaveOutputPath(FolderPathEdit.Text)
            Case 5
                SaleTicketWriter.SetLogPath(FolderPathEdit.Text)
        End Select

        AppointmentEditor.memoPredefinito(ProfileNameEdit.Text)
        AppointmentEditor.onlyDifference(CBool(ModeRadioGroup.EditValue))

        Startup.SetFontSizeSetting(CDbl(LanguageRadioGroup.EditValue))
        ' Runs only when the folder was edited. The confirmation dialog must return OK before
        ' anything is written.
        If _databasePath <> PathEdit.EditValue.ToString() Then
            Using f As frmCambiaDBPath = New frmCambiaDBPath
                If f.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Try
                        AppConfiguration.SetCustomFolder(CStr(PathEdit.EditValue))
                        ' After the new path is saved, both the new folder and the previous folder
                        ' (or the default folder when none was set) open in Explorer. Any failure
                        ' in these steps is reported as a failed path save.
                        AppUtilities.OpenPathInExplorer(CStr(PathEdit.EditValue), True)

                        If String.IsNullOrWhiteSpace(_databasePath) Then
                            AppUtilities.OpenPathInExplorer(AppConfiguration.GetDefaultFolder(), True)
                        Else
                            AppUtilities.OpenPathInExplorer(_databasePath, True)
                        End If

                    Catch ex As Exception
                        XtraMessageBox.Show("Impossibile salvare il percorso del database", "Salva percorso db", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                End If
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Copies the backup and proxy controls into their stores. Each call is independent, so the
    ''' order does not matter.
    ''' </summary>
    Private Sub SaveBackupOptions()
        SystemSettings.SaveOtherFlag(ProxyCheckEdit.Checked)
        SystemSettings.SavePrivacyPath(CStr(ProxyAddressEdit.EditValue))
        DataHelper.SetEnabledFlag(AutoStartCheckEdit.Checked)
    End Sub

    ''' <summary>
    ''' CInt on the spin editors' values needs them to hold numbers. A Nothing value converts to 0.
    ''' </summary>
    Private Sub SaveConnectionOptions()
        PrintJobSettings.WriteCopiesSetting(CInt(CopiesSpinEdit.EditValue))
        PrintJobSettings.SaveRecord(CInt(RecordCountSpinEdit.EditValue))
        PrintJobSettings.WriteNameSetting(CStr(PrinterNameEdit.EditValue))
    End Sub

    Private Sub SaveMailAddresses()
        MarketingClient.WriteAccountId(AccountIdEdit.Text)
        MarketingClient.WriteAccountKey(AccountKeyEdit.Text)
        MarketingClient.WriteNumericCode(NumericCodeEdit.Text)

    End Sub

    ''' <summary>
    ''' Saves the work week, the working and lunch hours, and the display flags. Each time editor
    ''' may hold either a TimeSpan or a DateTime, so both are turned into a TimeSpan with only
    ''' hours, minutes and seconds before being stored as text.
    ''' </summary>
    Private Sub SaveScheduleTimes()
        SchedulerMainForm.SetWorkWeekDays(CInt(WeekDaysEdit.WeekDays))
        Dim d As DateTime
        Dim ts As TimeSpan

        ' EditValue must not be Nothing, or GetType throws.
        If StartTimeEdit.EditValue.GetType() Is GetType(TimeSpan) Then
            ts = CType(StartTimeEdit.EditValue, TimeSpan)
            SchedulerMainForm.SetWorkDayStart(ts.ToString())
        Else
            ' The date part is dropped: a DateTime showing 08:30 becomes TimeSpan 08:30:00 and is
            ' stored as "08:30:00".
            d = CDate(StartTimeEdit.EditValue)
            ts = New TimeSpan(d.Hour, d.Minute, d.Second)
            SchedulerMainForm.SetWorkDayStart(ts.ToString())
        End If

        If EndTimeEdit.EditValue.GetType() Is GetType(TimeSpan) Then
            ts = CType(EndTimeEdit.EditValue, TimeSpan)
            SchedulerMainForm.SetWorkDayEnd(ts.ToString())
        Else
            d = CDate(EndTimeEdit.EditValue)
            ts = New TimeSpan(d.Hour, d.Minute, d.Second)
            SchedulerMainForm.SetWorkDayEnd(ts.ToString())
        End If

        ' Lunch times are still saved when this flag disables their editors in ToggleSmtpFields.
        SchedulerMainForm.SetUseDefaultWorkTime(CBool(AllDayRadioGroup.EditValue))

        If BreakStartEdit.EditValue.GetType() Is GetType(TimeSpan) Then
            ts = CType(BreakStartEdit.EditValue, TimeSpan)
            SchedulerMainForm.SetLunchStart(ts.ToString())
        Else
            d = CDate(BreakStartEdit.EditValue)
            ts = New TimeSpan(d.Hour, d.Minute, d.Second)
            SchedulerMainForm.SetLunchStart(ts.ToString())
        End If

        If BreakEndEdit.EditValue.GetType() Is GetType(TimeSpan) Then
            ts = CType(BreakEndEdit.EditValue, TimeSpan)
            SchedulerMainForm.SetLunchEnd(ts.ToString())
        Else
            d = CDate(BreakEndEdit.EditValue)
            ts = New TimeSpan(d.Hour, d.Minute, d.Second)
            SchedulerMainForm.SetLunchEnd(ts.ToString())
        End If

        SchedulerMainForm.SetVisibleTimeLimited(MinimizeCheckEdit.Checked)
        ProductPanel.SetTrayIconFlag(TrayIconCheckEdit.Checked)
        AppConfiguration.SetAutoBackup(StartupCheckEdit.Checked)
    End Sub

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' Saves everything and then closes the form. If saving fails, the form stays open so the user
    ''' can correct the values.
    ''' </summary>
    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            SaveAllSettings()
        Catch ex As Exception
            XtraMessageBox.Show("Non è stato possibile confermare le impostazioni", "Salva setting error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' Setting DialogResult closes a form shown with ShowDialog. A modeless form has to be
        ' closed directly.
        If Me.Modal Then
            Me.DialogResult = DialogResult.OK
        Else
            Me.Close()
        End If
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        If Me.Modal Then
            Me.DialogResult = DialogResult.Cancel
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Opens the folder dialog on the current value and writes back only a confirmed choice.
    ''' ToString needs EditValue to be non-null.
    ''' </summary>
    Private Sub BrowseFolder_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles DataRootEdit.ButtonClick
        Using select_folder As New FolderBrowserDialog()
            select_folder.SelectedPath = DataRootEdit.EditValue.ToString()
            If select_folder.ShowDialog() = DialogResult.OK Then
                DataRootEdit.EditValue = select_folder.SelectedPath
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Puts the current name into a temporary PrintDocument so the dialog opens on that printer,
    ''' then reads back the printer the user picked.
    ''' </summary>
    Private Sub PrinterButton_Click(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles PrinterNameEdit.ButtonClick
        Using pd As New PrintDialog
            Using doc As New System.Drawing.Printing.PrintDocument
                doc.PrinterSettings.PrinterName = CStr(PrinterNameEdit.EditValue)
                pd.Document = doc
                If pd.ShowDialog(Me) = DialogResult.OK Then
                    PrinterNameEdit.EditValue = doc.PrinterSettings.PrinterName
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Any exception from the check goes to ErrorReporter instead of escaping the handler.
    ''' </summary>
    Private Sub CheckDatabase_Click(sender As System.Object, e As System.EventArgs) Handles CheckDatabaseButton.Click
        Try
            DatabaseSeeder.ConnectAndPurge()
        Catch ex As Exception
            Dim eld As ErrorReporter = New ErrorReporter("Impossibile trovare la cartella del plugin GPS", ex, "Load available gps")
            eld.ShowErrorDialog(True)
        End Try

    End Sub

    ''' <summary>
    ''' Calls the activation service once and shows its result in a message box.
    ''' </summary>
    Private Sub ShowLicenseInfo_Click(sender As System.Object, e As System.EventArgs) Handles ActivateButton.Click
        Dim info As RecordData = ActivationClient.Activate()
        ' An accepted activation (Information) shows its figures; a refusal shows the label from
        ' info.
        If info.GetSource() = RecordData.SourceRecord.Information Then
            ' In the format string, {0} is the amount, {1} is a line break, and {2} and {3} are
            ' the rank and total.
            XtraMessageBox.Show(String.Format("La versione {0} plugin GPS è la più recente" & Environment.NewLine & "Update installato: {1}" & Environment.NewLine & "Distributore: {2} - {3}", info.GetAmount(), Environment.NewLine, info.GetRank(), info.GetTotal()), "Nessun aggiornamento disponibile", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            XtraMessageBox.Show(String.Format("E' disponibile la versione '{1}' del plugin GPS." & Environment.NewLine & "{0}", StringDecoder.GetString(1379127300), info.GetLabel()), "GPS plugin, disponibile aggiornamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Shows the layout groups and enables the editors that belong to the export mode now selected,
    ''' matching the cases that SaveSettings reads.
    ''' </summary>
    Private Sub UpdateLayoutVisibility(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportModeComboBox.SelectedIndexChanged
        Select Case ExportModeComboBox.SelectedIndex
            Case 0
                DisplayGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                NetworkGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                FolderGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case 1
                ' Without a pro licence, the selection is reset to 0. That raises this event again
                ' and applies the mode 0 layout, so this call then exits without changing the
                ' layout.
                If Not GenuineChecker.IsProLicensed() Then
                    XtraMessageBox.Show("Il modulo come multicanale non è compatibile con la versione di licenza in uso" & Environment.NewLine & "Solo l'amministratore potrà avere accesso a questo servizio", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ExportModeComboBox.SelectedIndex = 0
                    Exit Sub
                End If
                DisplayGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                NetworkGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                FolderGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                PortComboBox.Enabled = True
                StatusEdit.Enabled = True
            Case 2
                DisplayGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                NetworkGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                FolderGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case 3
                DisplayGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                NetworkGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                FolderGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                PortComboBox.Enabled = True
                LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case 4
                ' Modes 4 and 5 share FolderGroup and differ only in its caption.
                FolderItem.Text = "Account"
                FolderGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                NetworkGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                DisplayGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case 5
                DisplayGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                NetworkGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                FolderGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                FolderItem.Text = "Gestione exchange"
                PortComboBox.Enabled = False
                LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case Else
                PortComboBox.Enabled = False
                StatusEdit.Enabled = False
                LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End Select
    End Sub
    ''' <summary>
    ''' When the all-day option is set, the break times cannot be edited.
    ''' </summary>
    Private Sub ToggleSmtpFields(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllDayRadioGroup.EditValueChanged
        Dim b As Boolean = CBool(AllDayRadioGroup.EditValue)
        BreakStartEdit.Enabled = Not b
        BreakEndEdit.Enabled = Not b
    End Sub

    ''' <summary>
    ''' While auto-start is checked, the export checkbox is forced on and locked. Unchecking only
    ''' unlocks it and leaves it checked.
    ''' </summary>
    Private Sub SyncReportCheckbox(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoStartCheckEdit.CheckedChanged
        If AutoStartCheckEdit.Checked Then
            ExportEnabledCheckEdit.Checked = True
            ExportEnabledCheckEdit.Enabled = False
        Else
            ExportEnabledCheckEdit.Enabled = True
        End If
    End Sub

    Private Sub OpenRchSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        Using f As frmRCHSettings = New frmRCHSettings
            f.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Runs only after the user confirms. Missing discounts are added first and duplicates are
    ''' removed afterwards.
    ''' </summary>
    Private Sub ResetData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlockButton.Click
        If XtraMessageBox.Show("Procedi con lo sblocco di tutti gli archivi?", "Sblocco archivi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            DiscountHelper.EnsureDiscounts()
            DiscountHelper.RemoveDuplicateDiscounts()
            XtraMessageBox.Show("Sblocco di tutti gli archivi avvenuto con successo", "Sblocco archivi", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' The Delete button clears the path only when a non-default data folder is in use and the user
    ''' agrees. Any other button opens a folder picker on the current path.
    ''' </summary>
    Private Sub DatabasePath_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles PathEdit.ButtonClick
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
            If AppConfiguration.GetDataFolder() <> AppConfiguration.GetDefaultFolder() Then
                If XtraMessageBox.Show("Impostare la cartella db al percorso di default?", "Imposta database", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    PathEdit.EditValue = String.Empty
                End If
            End If
        Else
            Using f As FolderBrowserDialog = New FolderBrowserDialog
                f.SelectedPath = PathEdit.EditValue.ToString
                If f.ShowDialog() = DialogResult.OK Then
                    PathEdit.EditValue = f.SelectedPath
                End If
            End Using
        End If
    End Sub


    ''' <summary>
    ''' All three deletes share one Try, so a failure leaves the remaining files in place.
    ''' File.Delete does not throw when a file is absent, but it does throw when its folder is
    ''' missing.
    ''' </summary>
    Private Sub DeleteFiles_Click(sender As System.Object, e As System.EventArgs) Handles DeleteLogButton.Click
        If XtraMessageBox.Show("Procedere con la cancellazione dei log?", "Delete log", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Try
                File.Delete(DataPaths.GetDatabaseFilePath())
                File.Delete(OrderStorage.GetBackupPath())
                File.Delete(OrderStorage.GetDatabasePath())
            Catch ex As Exception
                ' In test mode the raw exception text is shown before the standard error dialog.
                If AppConfiguration.IsTestMode() Then
                    MsgBox(ex.Message)
                End If
                Dim eld As ErrorReporter = New ErrorReporter(StringDecoder.GetString(1379030528), ex, "hide_message")
                eld.ShowErrorDialog(True)
            End Try
        End If
    End Sub

#End Region


End Class
