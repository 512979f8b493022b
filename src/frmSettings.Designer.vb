Partial Class frmSettings
    Inherits CenteredForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.DeleteLogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PathEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.UnlockButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProxyAddressEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.ProxyCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.FolderPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartupCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.TrayIconCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.AutoStartCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.MinimizeCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.LanguageRadioGroup = New DevExpress.XtraEditors.RadioGroup()
        Me.BreakEndEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.BreakStartEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.AllDayRadioGroup = New DevExpress.XtraEditors.RadioGroup()
        Me.StartTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.EndTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.WeekDaysEdit = New DevExpress.XtraScheduler.UI.WeekDaysCheckEdit()
        Me.ModeRadioGroup = New DevExpress.XtraEditors.RadioGroup()
        Me.ProfileNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StatusEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PortComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ExportModeComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PrecisionEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.ExportTargetComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ExportFormatComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ActivateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NumericCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AccountKeyEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AccountIdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CheckDatabaseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrinterNameEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.RecordCountSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.CopiesSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.ExportEnabledCheckEdit = New System.Windows.Forms.CheckBox()
        Me.AutoLaunchCheckEdit = New System.Windows.Forms.CheckBox()
        Me.ServerNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton()
        Me.PasswordEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UsernameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AuthTypeComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecurityComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SmtpPortEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SmtpHostEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DataRootEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SettingsTabs = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem72 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem64 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem56 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem75 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ProfileNameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ModeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FolderGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FolderItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FolderSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.NetworkGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.BrowseItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DisplayGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LanguageItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NetworkSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ProxyGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ProxyItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ProxyAddressItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MinimizeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PathItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GeneralGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.WeekDaysItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ScheduleSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EndTimeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AllDayItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BreakStartItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BreakEndItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AutoStartItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TrayGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TrayItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StartupItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TestItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NoteLabelItem = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.ResetItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StatusLabelItem = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProxyAddressEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProxyCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FolderPathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartupCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrayIconCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoStartCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinimizeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LanguageRadioGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BreakEndEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BreakStartEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllDayRadioGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WeekDaysEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeRadioGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProfileNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PortComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportModeComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrecisionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportTargetComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportFormatComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountKeyEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountIdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrinterNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordCountSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CopiesSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsernameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AuthTypeComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecurityComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmtpPortEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmtpHostEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataRootEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProfileNameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FolderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FolderItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FolderSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NetworkGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrowseItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DisplayGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LanguageItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NetworkSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProxyGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProxyItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProxyAddressItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinimizeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WeekDaysItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScheduleSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndTimeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllDayItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BreakStartItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BreakEndItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoStartItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrayGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrayItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartupItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TestItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteLabelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResetItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusLabelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.DeleteLogButton)
        Me.LayoutControl1.Controls.Add(Me.PathEdit)
        Me.LayoutControl1.Controls.Add(Me.UnlockButton)
        Me.LayoutControl1.Controls.Add(Me.ProxyAddressEdit)
        Me.LayoutControl1.Controls.Add(Me.ProxyCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.FolderPathEdit)
        Me.LayoutControl1.Controls.Add(Me.BrowseButton)
        Me.LayoutControl1.Controls.Add(Me.StartupCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.TrayIconCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.AutoStartCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.MinimizeCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.LanguageRadioGroup)
        Me.LayoutControl1.Controls.Add(Me.BreakEndEdit)
        Me.LayoutControl1.Controls.Add(Me.BreakStartEdit)
        Me.LayoutControl1.Controls.Add(Me.AllDayRadioGroup)
        Me.LayoutControl1.Controls.Add(Me.StartTimeEdit)
        Me.LayoutControl1.Controls.Add(Me.EndTimeEdit)
        Me.LayoutControl1.Controls.Add(Me.WeekDaysEdit)
        Me.LayoutControl1.Controls.Add(Me.ModeRadioGroup)
        Me.LayoutControl1.Controls.Add(Me.ProfileNameEdit)
        Me.LayoutControl1.Controls.Add(Me.StatusEdit)
        Me.LayoutControl1.Controls.Add(Me.PortComboBox)
        Me.LayoutControl1.Controls.Add(Me.ExportModeComboBox)
        Me.LayoutControl1.Controls.Add(Me.PrecisionEdit)
        Me.LayoutControl1.Controls.Add(Me.ExportTargetComboBox)
        Me.LayoutControl1.Controls.Add(Me.ExportFormatComboBox)
        Me.LayoutControl1.Controls.Add(Me.ActivateButton)
        Me.LayoutControl1.Controls.Add(Me.NumericCodeEdit)
        Me.LayoutControl1.Controls.Add(Me.AccountKeyEdit)
        Me.LayoutControl1.Controls.Add(Me.AccountIdEdit)
        Me.LayoutControl1.Controls.Add(Me.CheckDatabaseButton)
        Me.LayoutControl1.Controls.Add(Me.PrinterNameEdit)
        Me.LayoutControl1.Controls.Add(Me.RecordCountSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.CopiesSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.ExportEnabledCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.AutoLaunchCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.ServerNameEdit)
        Me.LayoutControl1.Controls.Add(Me.LabelControl3)
        Me.LayoutControl1.Controls.Add(Me.cmdCancel)
        Me.LayoutControl1.Controls.Add(Me.cmdOK)
        Me.LayoutControl1.Controls.Add(Me.PasswordEdit)
        Me.LayoutControl1.Controls.Add(Me.UsernameEdit)
        Me.LayoutControl1.Controls.Add(Me.AuthTypeComboBox)
        Me.LayoutControl1.Controls.Add(Me.SecurityComboBox)
        Me.LayoutControl1.Controls.Add(Me.SmtpPortEdit)
        Me.LayoutControl1.Controls.Add(Me.SmtpHostEdit)
        Me.LayoutControl1.Controls.Add(Me.DataRootEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = StringDecoder.GetString(1379106990)
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-994, 259, 418, 545)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(994, 594)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = StringDecoder.GetString(1379106990)
        '
        'DeleteLogButton
        '
        Me.DeleteLogButton.Image = LocalizedResources.ResourceImage047
        Me.DeleteLogButton.Location = New System.Drawing.Point(572, 152)
        Me.DeleteLogButton.Name = StringDecoder.GetString(1379101960)
        Me.DeleteLogButton.Size = New System.Drawing.Size(398, 38)
        Me.DeleteLogButton.StyleController = Me.LayoutControl1
        Me.DeleteLogButton.TabIndex = 52
        Me.DeleteLogButton.Text = StringDecoder.GetString(1379049610)
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(292, 177)
        Me.PathEdit.Name = StringDecoder.GetString(1379049707)
        Me.PathEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, LocalizedResources.ResourceImage085, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.PathEdit.Size = New System.Drawing.Size(666, 22)
        Me.PathEdit.StyleController = Me.LayoutControl1
        Me.PathEdit.TabIndex = 51
        '
        'UnlockButton
        '
        Me.UnlockButton.Image = LocalizedResources.ResourceImage126
        Me.UnlockButton.Location = New System.Drawing.Point(572, 110)
        Me.UnlockButton.Name = StringDecoder.GetString(1379049723)
        Me.UnlockButton.Size = New System.Drawing.Size(398, 38)
        Me.UnlockButton.StyleController = Me.LayoutControl1
        Me.UnlockButton.TabIndex = 50
        Me.UnlockButton.Text = StringDecoder.GetString(1379049689)
        '
        'ProxyAddressEdit
        '
        Me.ProxyAddressEdit.Location = New System.Drawing.Point(319, 263)
        Me.ProxyAddressEdit.Name = StringDecoder.GetString(1379049525)
        Me.ProxyAddressEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ProxyAddressEdit.Size = New System.Drawing.Size(627, 20)
        Me.ProxyAddressEdit.StyleController = Me.LayoutControl1
        Me.ProxyAddressEdit.TabIndex = 49
        '
        'ProxyCheckEdit
        '
        Me.ProxyCheckEdit.Location = New System.Drawing.Point(319, 240)
        Me.ProxyCheckEdit.Name = StringDecoder.GetString(1379049491)
        Me.ProxyCheckEdit.Properties.Caption = StringDecoder.GetString(1379049574)
        Me.ProxyCheckEdit.Size = New System.Drawing.Size(627, 19)
        Me.ProxyCheckEdit.StyleController = Me.LayoutControl1
        Me.ProxyCheckEdit.TabIndex = 48
        '
        'FolderPathEdit
        '
        Me.FolderPathEdit.Location = New System.Drawing.Point(340, 331)
        Me.FolderPathEdit.Name = StringDecoder.GetString(1379050415)
        Me.FolderPathEdit.Size = New System.Drawing.Size(630, 20)
        Me.FolderPathEdit.StyleController = Me.LayoutControl1
        Me.FolderPathEdit.TabIndex = 47
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = LocalizedResources.ResourceImage055
        Me.BrowseButton.Location = New System.Drawing.Point(340, 289)
        Me.BrowseButton.Name = StringDecoder.GetString(1379050430)
        Me.BrowseButton.Size = New System.Drawing.Size(630, 38)
        Me.BrowseButton.StyleController = Me.LayoutControl1
        Me.BrowseButton.TabIndex = 46
        Me.BrowseButton.Text = StringDecoder.GetString(1379050389)
        '
        'StartupCheckEdit
        '
        Me.StartupCheckEdit.Location = New System.Drawing.Point(271, 248)
        Me.StartupCheckEdit.Name = StringDecoder.GetString(1379050473)
        Me.StartupCheckEdit.Properties.Caption = StringDecoder.GetString(1379050488)
        Me.StartupCheckEdit.Size = New System.Drawing.Size(699, 19)
        Me.StartupCheckEdit.StyleController = Me.LayoutControl1
        Me.StartupCheckEdit.TabIndex = 45
        '
        'TrayIconCheckEdit
        '
        Me.TrayIconCheckEdit.Location = New System.Drawing.Point(172, 302)
        Me.TrayIconCheckEdit.Name = StringDecoder.GetString(1379050277)
        Me.TrayIconCheckEdit.Properties.Caption = StringDecoder.GetString(1379050298)
        Me.TrayIconCheckEdit.Size = New System.Drawing.Size(786, 19)
        Me.TrayIconCheckEdit.StyleController = Me.LayoutControl1
        Me.TrayIconCheckEdit.TabIndex = 44
        '
        'AutoStartCheckEdit
        '
        Me.AutoStartCheckEdit.Location = New System.Drawing.Point(319, 287)
        Me.AutoStartCheckEdit.Name = StringDecoder.GetString(1379050336)
        Me.AutoStartCheckEdit.Properties.Caption = StringDecoder.GetString(1379050355)
        Me.AutoStartCheckEdit.Size = New System.Drawing.Size(627, 19)
        Me.AutoStartCheckEdit.StyleController = Me.LayoutControl1
        Me.AutoStartCheckEdit.TabIndex = 43
        '
        'MinimizeCheckEdit
        '
        Me.MinimizeCheckEdit.Location = New System.Drawing.Point(271, 139)
        Me.MinimizeCheckEdit.Name = StringDecoder.GetString(1379050322)
        Me.MinimizeCheckEdit.Properties.Caption = StringDecoder.GetString(1379050160)
        Me.MinimizeCheckEdit.Size = New System.Drawing.Size(699, 19)
        Me.MinimizeCheckEdit.StyleController = Me.LayoutControl1
        Me.MinimizeCheckEdit.TabIndex = 42
        '
        'LanguageRadioGroup
        '
        Me.LanguageRadioGroup.EditValue = 12.0R
        Me.LanguageRadioGroup.Location = New System.Drawing.Point(292, 148)
        Me.LanguageRadioGroup.Name = StringDecoder.GetString(1379050132)
        Me.LanguageRadioGroup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(10.0R, StringDecoder.GetString(1379050214)), New DevExpress.XtraEditors.Controls.RadioGroupItem(12.0R, StringDecoder.GetString(1379050226))})
        Me.LanguageRadioGroup.Size = New System.Drawing.Size(666, 25)
        Me.LanguageRadioGroup.StyleController = Me.LayoutControl1
        Me.LanguageRadioGroup.TabIndex = 41
        '
        'BreakEndEdit
        '
        Me.BreakEndEdit.EditValue = New Date(2015, 6, 8, 0, 0, 0, 0)
        Me.BreakEndEdit.Location = New System.Drawing.Point(271, 224)
        Me.BreakEndEdit.Name = StringDecoder.GetString(1379050177)
        Me.BreakEndEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BreakEndEdit.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.BreakEndEdit.Size = New System.Drawing.Size(699, 20)
        Me.BreakEndEdit.StyleController = Me.LayoutControl1
        Me.BreakEndEdit.TabIndex = 40
        '
        'BreakStartEdit
        '
        Me.BreakStartEdit.EditValue = New Date(2015, 6, 8, 0, 0, 0, 0)
        Me.BreakStartEdit.Location = New System.Drawing.Point(271, 200)
        Me.BreakStartEdit.Name = StringDecoder.GetString(1379050194)
        Me.BreakStartEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BreakStartEdit.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.BreakStartEdit.Size = New System.Drawing.Size(699, 20)
        Me.BreakStartEdit.StyleController = Me.LayoutControl1
        Me.BreakStartEdit.TabIndex = 39
        '
        'AllDayRadioGroup
        '
        Me.AllDayRadioGroup.Location = New System.Drawing.Point(271, 162)
        Me.AllDayRadioGroup.Name = StringDecoder.GetString(1379050025)
        Me.AllDayRadioGroup.Properties.Columns = 2
        Me.AllDayRadioGroup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, StringDecoder.GetString(1379049987)), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, StringDecoder.GetString(1379050011))})
        Me.AllDayRadioGroup.Size = New System.Drawing.Size(699, 34)
        Me.AllDayRadioGroup.StyleController = Me.LayoutControl1
        Me.AllDayRadioGroup.TabIndex = 38
        '
        'StartTimeEdit
        '
        Me.StartTimeEdit.EditValue = New Date(2015, 6, 8, 0, 0, 0, 0)
        Me.StartTimeEdit.Location = New System.Drawing.Point(271, 91)
        Me.StartTimeEdit.Name = StringDecoder.GetString(1379050096)
        Me.StartTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.StartTimeEdit.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.StartTimeEdit.Size = New System.Drawing.Size(699, 20)
        Me.StartTimeEdit.StyleController = Me.LayoutControl1
        Me.StartTimeEdit.TabIndex = 37
        '
        'EndTimeEdit
        '
        Me.EndTimeEdit.EditValue = New Date(2015, 6, 8, 0, 0, 0, 0)
        Me.EndTimeEdit.Location = New System.Drawing.Point(271, 115)
        Me.EndTimeEdit.Name = StringDecoder.GetString(1379050048)
        Me.EndTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.EndTimeEdit.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.EndTimeEdit.Size = New System.Drawing.Size(699, 20)
        Me.EndTimeEdit.StyleController = Me.LayoutControl1
        Me.EndTimeEdit.TabIndex = 36
        '
        'WeekDaysEdit
        '
        Me.WeekDaysEdit.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.WeekDaysEdit.Appearance.Options.UseBackColor = True
        Me.WeekDaysEdit.Location = New System.Drawing.Point(271, 68)
        Me.WeekDaysEdit.Name = StringDecoder.GetString(1379050062)
        Me.WeekDaysEdit.Size = New System.Drawing.Size(699, 19)
        Me.WeekDaysEdit.TabIndex = 35
        '
        'ModeRadioGroup
        '
        Me.ModeRadioGroup.Location = New System.Drawing.Point(340, 188)
        Me.ModeRadioGroup.Name = StringDecoder.GetString(1379050921)
        Me.ModeRadioGroup.Properties.Columns = 2
        Me.ModeRadioGroup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, StringDecoder.GetString(1379050942)), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, StringDecoder.GetString(1379050898))})
        Me.ModeRadioGroup.Size = New System.Drawing.Size(630, 25)
        Me.ModeRadioGroup.StyleController = Me.LayoutControl1
        Me.ModeRadioGroup.TabIndex = 32
        '
        'ProfileNameEdit
        '
        Me.ProfileNameEdit.Location = New System.Drawing.Point(340, 140)
        Me.ProfileNameEdit.Name = StringDecoder.GetString(1379050981)
        Me.ProfileNameEdit.Size = New System.Drawing.Size(630, 20)
        Me.ProfileNameEdit.StyleController = Me.LayoutControl1
        Me.ProfileNameEdit.TabIndex = 31
        '
        'StatusEdit
        '
        Me.StatusEdit.Location = New System.Drawing.Point(727, 265)
        Me.StatusEdit.Name = StringDecoder.GetString(1379051005)
        Me.StatusEdit.Size = New System.Drawing.Size(243, 20)
        Me.StatusEdit.StyleController = Me.LayoutControl1
        Me.StatusEdit.TabIndex = 30
        '
        'PortComboBox
        '
        Me.PortComboBox.Location = New System.Drawing.Point(340, 265)
        Me.PortComboBox.Name = StringDecoder.GetString(1379050961)
        Me.PortComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.PortComboBox.Properties.Items.AddRange(New Object() {StringDecoder.GetString(1379114663), StringDecoder.GetString(1379050784), StringDecoder.GetString(1379050797), StringDecoder.GetString(1379050806), StringDecoder.GetString(1379050755), StringDecoder.GetString(1379050764), StringDecoder.GetString(1379050777), StringDecoder.GetString(1379050850), StringDecoder.GetString(1379050863)})
        Me.PortComboBox.Size = New System.Drawing.Size(270, 20)
        Me.PortComboBox.StyleController = Me.LayoutControl1
        Me.PortComboBox.TabIndex = 29
        '
        'ExportModeComboBox
        '
        Me.ExportModeComboBox.Location = New System.Drawing.Point(340, 217)
        Me.ExportModeComboBox.Name = StringDecoder.GetString(1379050872)
        Me.ExportModeComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.ExportModeComboBox.Properties.Items.AddRange(New Object() {StringDecoder.GetString(1379050829), StringDecoder.GetString(1379050660), StringDecoder.GetString(1379050678), StringDecoder.GetString(1379050641), StringDecoder.GetString(1379050731), StringDecoder.GetString(1379050688)})
        Me.ExportModeComboBox.Size = New System.Drawing.Size(630, 20)
        Me.ExportModeComboBox.StyleController = Me.LayoutControl1
        Me.ExportModeComboBox.TabIndex = 28
        '
        'PrecisionEdit
        '
        Me.PrecisionEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.PrecisionEdit.Location = New System.Drawing.Point(340, 116)
        Me.PrecisionEdit.Name = StringDecoder.GetString(1379050534)
        Me.PrecisionEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.PrecisionEdit.Size = New System.Drawing.Size(630, 20)
        Me.PrecisionEdit.StyleController = Me.LayoutControl1
        Me.PrecisionEdit.TabIndex = 27
        '
        'ExportTargetComboBox
        '
        Me.ExportTargetComboBox.Location = New System.Drawing.Point(340, 164)
        Me.ExportTargetComboBox.Name = StringDecoder.GetString(1379050557)
        Me.ExportTargetComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.ExportTargetComboBox.Properties.Items.AddRange(New Object() {StringDecoder.GetString(1379050518), StringDecoder.GetString(1379050592), StringDecoder.GetString(1379050616), StringDecoder.GetString(1379051445)})
        Me.ExportTargetComboBox.Size = New System.Drawing.Size(630, 20)
        Me.ExportTargetComboBox.StyleController = Me.LayoutControl1
        Me.ExportTargetComboBox.TabIndex = 26
        '
        'ExportFormatComboBox
        '
        Me.ExportFormatComboBox.Location = New System.Drawing.Point(340, 92)
        Me.ExportFormatComboBox.Name = StringDecoder.GetString(1379051392)
        Me.ExportFormatComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.ExportFormatComboBox.Properties.Items.AddRange(New Object() {StringDecoder.GetString(1379051412), StringDecoder.GetString(1379049142)})
        Me.ExportFormatComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ExportFormatComboBox.Size = New System.Drawing.Size(630, 20)
        Me.ExportFormatComboBox.StyleController = Me.LayoutControl1
        Me.ExportFormatComboBox.TabIndex = 25
        '
        'ActivateButton
        '
        Me.ActivateButton.Image = LocalizedResources.ResourceImage102
        Me.ActivateButton.Location = New System.Drawing.Point(572, 140)
        Me.ActivateButton.Name = StringDecoder.GetString(1379051499)
        Me.ActivateButton.Size = New System.Drawing.Size(398, 38)
        Me.ActivateButton.StyleController = Me.LayoutControl1
        Me.ActivateButton.TabIndex = 24
        Me.ActivateButton.Text = StringDecoder.GetString(1379051467)
        '
        'NumericCodeEdit
        '
        Me.NumericCodeEdit.Location = New System.Drawing.Point(340, 116)
        Me.NumericCodeEdit.Name = StringDecoder.GetString(1379051309)
        Me.NumericCodeEdit.Properties.MaxLength = 15
        Me.NumericCodeEdit.Size = New System.Drawing.Size(630, 20)
        Me.NumericCodeEdit.StyleController = Me.LayoutControl1
        Me.NumericCodeEdit.TabIndex = 23
        '
        'AccountKeyEdit
        '
        Me.AccountKeyEdit.Location = New System.Drawing.Point(340, 92)
        Me.AccountKeyEdit.Name = StringDecoder.GetString(1379051264)
        Me.AccountKeyEdit.Properties.UseSystemPasswordChar = True
        Me.AccountKeyEdit.Size = New System.Drawing.Size(630, 20)
        Me.AccountKeyEdit.StyleController = Me.LayoutControl1
        Me.AccountKeyEdit.TabIndex = 22
        '
        'AccountIdEdit
        '
        Me.AccountIdEdit.Location = New System.Drawing.Point(340, 68)
        Me.AccountIdEdit.Name = StringDecoder.GetString(1379051283)
        Me.AccountIdEdit.Size = New System.Drawing.Size(630, 20)
        Me.AccountIdEdit.StyleController = Me.LayoutControl1
        Me.AccountIdEdit.TabIndex = 21
        '
        'CheckDatabaseButton
        '
        Me.CheckDatabaseButton.Image = LocalizedResources.ResourceImage045
        Me.CheckDatabaseButton.Location = New System.Drawing.Point(572, 68)
        Me.CheckDatabaseButton.Name = StringDecoder.GetString(1379051362)
        Me.CheckDatabaseButton.Size = New System.Drawing.Size(398, 38)
        Me.CheckDatabaseButton.StyleController = Me.LayoutControl1
        Me.CheckDatabaseButton.TabIndex = 20
        Me.CheckDatabaseButton.Text = StringDecoder.GetString(1379051386)
        '
        'PrinterNameEdit
        '
        Me.PrinterNameEdit.Location = New System.Drawing.Point(340, 116)
        Me.PrinterNameEdit.Name = StringDecoder.GetString(1379051344)
        Me.PrinterNameEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PrinterNameEdit.Size = New System.Drawing.Size(630, 20)
        Me.PrinterNameEdit.StyleController = Me.LayoutControl1
        Me.PrinterNameEdit.TabIndex = 19
        '
        'RecordCountSpinEdit
        '
        Me.RecordCountSpinEdit.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.RecordCountSpinEdit.Location = New System.Drawing.Point(340, 92)
        Me.RecordCountSpinEdit.Name = StringDecoder.GetString(1379051177)
        Me.RecordCountSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.RecordCountSpinEdit.Size = New System.Drawing.Size(630, 20)
        Me.RecordCountSpinEdit.StyleController = Me.LayoutControl1
        Me.RecordCountSpinEdit.TabIndex = 18
        '
        'CopiesSpinEdit
        '
        Me.CopiesSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CopiesSpinEdit.Location = New System.Drawing.Point(340, 68)
        Me.CopiesSpinEdit.Name = StringDecoder.GetString(1379051139)
        Me.CopiesSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CopiesSpinEdit.Size = New System.Drawing.Size(630, 20)
        Me.CopiesSpinEdit.StyleController = Me.LayoutControl1
        Me.CopiesSpinEdit.TabIndex = 17
        '
        'ExportEnabledCheckEdit
        '
        Me.ExportEnabledCheckEdit.Location = New System.Drawing.Point(635, 68)
        Me.ExportEnabledCheckEdit.MaximumSize = New System.Drawing.Size(40, 25)
        Me.ExportEnabledCheckEdit.Name = StringDecoder.GetString(1379051166)
        Me.ExportEnabledCheckEdit.Size = New System.Drawing.Size(40, 20)
        Me.ExportEnabledCheckEdit.TabIndex = 16
        Me.ExportEnabledCheckEdit.UseVisualStyleBackColor = True
        '
        'AutoLaunchCheckEdit
        '
        Me.AutoLaunchCheckEdit.Location = New System.Drawing.Point(292, 123)
        Me.AutoLaunchCheckEdit.MaximumSize = New System.Drawing.Size(40, 25)
        Me.AutoLaunchCheckEdit.Name = StringDecoder.GetString(1379051247)
        Me.AutoLaunchCheckEdit.Size = New System.Drawing.Size(40, 21)
        Me.AutoLaunchCheckEdit.TabIndex = 15
        Me.AutoLaunchCheckEdit.UseVisualStyleBackColor = True
        '
        'ServerNameEdit
        '
        Me.ServerNameEdit.Location = New System.Drawing.Point(292, 99)
        Me.ServerNameEdit.Name = StringDecoder.GetString(1379051258)
        Me.ServerNameEdit.Properties.ReadOnly = True
        Me.ServerNameEdit.Size = New System.Drawing.Size(666, 20)
        Me.ServerNameEdit.StyleController = Me.LayoutControl1
        Me.ServerNameEdit.TabIndex = 14
        '
        'LabelControl3
        '
        Me.LabelControl3.AllowHtmlString = True
        Me.LabelControl3.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.DimGray
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Image = LocalizedResources.ResourceImage100
        Me.LabelControl3.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl3.IndentBetweenImageAndText = 10
        Me.LabelControl3.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl3.MinimumSize = New System.Drawing.Size(0, 40)
        Me.LabelControl3.Name = StringDecoder.GetString(1379108647)
        Me.LabelControl3.ShowLineShadow = False
        Me.LabelControl3.Size = New System.Drawing.Size(970, 40)
        Me.LabelControl3.StyleController = Me.LayoutControl1
        Me.LabelControl3.TabIndex = 13
        Me.LabelControl3.Text = StringDecoder.GetString(1379046722)
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = LocalizedResources.ResourceImage020
        Me.cmdCancel.Location = New System.Drawing.Point(12, 544)
        Me.cmdCancel.Name = StringDecoder.GetString(1379110150)
        Me.cmdCancel.Size = New System.Drawing.Size(487, 38)
        Me.cmdCancel.StyleController = Me.LayoutControl1
        Me.cmdCancel.TabIndex = 12
        Me.cmdCancel.Text = StringDecoder.GetString(1379095172)
        '
        'cmdOK
        '
        Me.cmdOK.Image = LocalizedResources.ResourceImage008
        Me.cmdOK.Location = New System.Drawing.Point(503, 544)
        Me.cmdOK.Name = StringDecoder.GetString(1379092919)
        Me.cmdOK.Size = New System.Drawing.Size(479, 38)
        Me.cmdOK.StyleController = Me.LayoutControl1
        Me.cmdOK.TabIndex = 11
        Me.cmdOK.Text = StringDecoder.GetString(1379080212)
        '
        'PasswordEdit
        '
        Me.PasswordEdit.Location = New System.Drawing.Point(352, 262)
        Me.PasswordEdit.Name = StringDecoder.GetString(1379051217)
        Me.PasswordEdit.Properties.UseSystemPasswordChar = True
        Me.PasswordEdit.Size = New System.Drawing.Size(606, 20)
        Me.PasswordEdit.StyleController = Me.LayoutControl1
        Me.PasswordEdit.TabIndex = 10
        '
        'UsernameEdit
        '
        Me.UsernameEdit.Location = New System.Drawing.Point(352, 238)
        Me.UsernameEdit.Name = StringDecoder.GetString(1379051044)
        Me.UsernameEdit.Size = New System.Drawing.Size(606, 20)
        Me.UsernameEdit.StyleController = Me.LayoutControl1
        Me.UsernameEdit.TabIndex = 9
        '
        'AuthTypeComboBox
        '
        Me.AuthTypeComboBox.Location = New System.Drawing.Point(352, 214)
        Me.AuthTypeComboBox.Name = StringDecoder.GetString(1379051069)
        Me.AuthTypeComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.AuthTypeComboBox.Properties.Items.AddRange(New Object() {StringDecoder.GetString(1379112591), StringDecoder.GetString(1379112681), StringDecoder.GetString(1379112702), StringDecoder.GetString(1379112600), StringDecoder.GetString(1379112693)})
        Me.AuthTypeComboBox.Size = New System.Drawing.Size(606, 20)
        Me.AuthTypeComboBox.StyleController = Me.LayoutControl1
        Me.AuthTypeComboBox.TabIndex = 8
        '
        'SecurityComboBox
        '
        Me.SecurityComboBox.Location = New System.Drawing.Point(352, 147)
        Me.SecurityComboBox.Name = StringDecoder.GetString(1379051028)
        Me.SecurityComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.SecurityComboBox.Properties.Items.AddRange(New Object() {StringDecoder.GetString(1379051113), StringDecoder.GetString(1379051127), StringDecoder.GetString(1379051076)})
        Me.SecurityComboBox.Size = New System.Drawing.Size(606, 20)
        Me.SecurityComboBox.StyleController = Me.LayoutControl1
        Me.SecurityComboBox.TabIndex = 7
        '
        'SmtpPortEdit
        '
        Me.SmtpPortEdit.Location = New System.Drawing.Point(352, 123)
        Me.SmtpPortEdit.Name = StringDecoder.GetString(1379051090)
        Me.SmtpPortEdit.Size = New System.Drawing.Size(606, 20)
        Me.SmtpPortEdit.StyleController = Me.LayoutControl1
        Me.SmtpPortEdit.TabIndex = 6
        '
        'SmtpHostEdit
        '
        Me.SmtpHostEdit.Location = New System.Drawing.Point(352, 99)
        Me.SmtpHostEdit.Name = StringDecoder.GetString(1379051943)
        Me.SmtpHostEdit.Size = New System.Drawing.Size(606, 20)
        Me.SmtpHostEdit.StyleController = Me.LayoutControl1
        Me.SmtpHostEdit.TabIndex = 5
        '
        'DataRootEdit
        '
        Me.DataRootEdit.Location = New System.Drawing.Point(340, 241)
        Me.DataRootEdit.Name = StringDecoder.GetString(1379051965)
        Me.DataRootEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DataRootEdit.Size = New System.Drawing.Size(630, 20)
        Me.DataRootEdit.StyleController = Me.LayoutControl1
        Me.DataRootEdit.TabIndex = 16
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = StringDecoder.GetString(1379110214)
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SettingsTabs, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.EmptySpaceItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = StringDecoder.GetString(1379110214)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(994, 594)
        Me.LayoutControlGroup1.Text = StringDecoder.GetString(1379110214)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SettingsTabs
        '
        Me.SettingsTabs.CustomizationFormText = StringDecoder.GetString(1379117194)
        Me.SettingsTabs.HeaderOrientation = DevExpress.XtraTab.TabOrientation.Horizontal
        Me.SettingsTabs.Location = New System.Drawing.Point(0, 44)
        Me.SettingsTabs.Name = StringDecoder.GetString(1379117194)
        Me.SettingsTabs.SelectedTabPage = Me.LayoutControlGroup2
        Me.SettingsTabs.SelectedTabPageIndex = 1
        Me.SettingsTabs.Size = New System.Drawing.Size(974, 321)
        Me.SettingsTabs.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup2, Me.GeneralGroup, Me.LayoutControlGroup5, Me.LayoutControlGroup8, Me.LayoutControlGroup9, Me.LayoutControlGroup10})
        Me.SettingsTabs.Text = StringDecoder.GetString(1379117194)
        Me.SettingsTabs.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = LocalizedResources.ResourceImage054
        Me.LayoutControlGroup2.CustomizationFormText = StringDecoder.GetString(1379046351)
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem72, Me.LayoutControlItem64, Me.LayoutControlItem50, Me.LayoutControlItem56, Me.LayoutControlItem75, Me.ProfileNameItem, Me.ModeItem, Me.FolderGroup, Me.NetworkGroup, Me.DisplayGroup, Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = StringDecoder.GetString(1379051927)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(814, 297)
        Me.LayoutControlGroup2.Text = StringDecoder.GetString(1379046351)
        '
        'LayoutControlItem72
        '
        Me.LayoutControlItem72.Control = Me.ExportEnabledCheckEdit
        Me.LayoutControlItem72.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.LayoutControlItem72.CustomizationFormText = StringDecoder.GetString(1379052019)
        Me.LayoutControlItem72.FillControlToClientArea = False
        Me.LayoutControlItem72.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem72.Name = StringDecoder.GetString(1379051975)
        Me.LayoutControlItem72.Size = New System.Drawing.Size(814, 24)
        Me.LayoutControlItem72.Text = StringDecoder.GetString(1379052019)
        Me.LayoutControlItem72.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlItem64
        '
        Me.LayoutControlItem64.Control = Me.ExportFormatComboBox
        Me.LayoutControlItem64.CustomizationFormText = StringDecoder.GetString(1379051997)
        Me.LayoutControlItem64.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem64.Name = StringDecoder.GetString(1379097896)
        Me.LayoutControlItem64.Size = New System.Drawing.Size(814, 24)
        Me.LayoutControlItem64.Text = StringDecoder.GetString(1379051997)
        Me.LayoutControlItem64.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.ExportTargetComboBox
        Me.LayoutControlItem50.CustomizationFormText = StringDecoder.GetString(1379109345)
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem50.Name = StringDecoder.GetString(1379110783)
        Me.LayoutControlItem50.Size = New System.Drawing.Size(814, 24)
        Me.LayoutControlItem50.Text = StringDecoder.GetString(1379051823)
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlItem56
        '
        Me.LayoutControlItem56.Control = Me.PrecisionEdit
        Me.LayoutControlItem56.CustomizationFormText = StringDecoder.GetString(1379051795)
        Me.LayoutControlItem56.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem56.Name = StringDecoder.GetString(1379051795)
        Me.LayoutControlItem56.Size = New System.Drawing.Size(814, 24)
        Me.LayoutControlItem56.Text = StringDecoder.GetString(1379051883)
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlItem75
        '
        Me.LayoutControlItem75.Control = Me.ExportModeComboBox
        Me.LayoutControlItem75.CustomizationFormText = StringDecoder.GetString(1379051858)
        Me.LayoutControlItem75.Location = New System.Drawing.Point(0, 149)
        Me.LayoutControlItem75.Name = StringDecoder.GetString(1379097800)
        Me.LayoutControlItem75.Size = New System.Drawing.Size(814, 24)
        Me.LayoutControlItem75.Text = StringDecoder.GetString(1379051858)
        Me.LayoutControlItem75.TextSize = New System.Drawing.Size(177, 13)
        '
        'ProfileNameItem
        '
        Me.ProfileNameItem.Control = Me.ProfileNameEdit
        Me.ProfileNameItem.CustomizationFormText = StringDecoder.GetString(1379051698)
        Me.ProfileNameItem.Location = New System.Drawing.Point(0, 72)
        Me.ProfileNameItem.Name = StringDecoder.GetString(1379075560)
        Me.ProfileNameItem.Size = New System.Drawing.Size(814, 24)
        Me.ProfileNameItem.Text = StringDecoder.GetString(1379051698)
        Me.ProfileNameItem.TextSize = New System.Drawing.Size(177, 13)
        '
        'ModeItem
        '
        Me.ModeItem.Control = Me.ModeRadioGroup
        Me.ModeItem.CustomizationFormText = StringDecoder.GetString(1379051675)
        Me.ModeItem.Location = New System.Drawing.Point(0, 120)
        Me.ModeItem.Name = StringDecoder.GetString(1379096738)
        Me.ModeItem.Size = New System.Drawing.Size(814, 29)
        Me.ModeItem.Text = StringDecoder.GetString(1379051675)
        Me.ModeItem.TextSize = New System.Drawing.Size(177, 13)
        '
        'FolderGroup
        '
        Me.FolderGroup.CustomizationFormText = StringDecoder.GetString(1379051717)
        Me.FolderGroup.GroupBordersVisible = False
        Me.FolderGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FolderItem, Me.FolderSpacer})
        Me.FolderGroup.Location = New System.Drawing.Point(0, 263)
        Me.FolderGroup.Name = StringDecoder.GetString(1379051717)
        Me.FolderGroup.Size = New System.Drawing.Size(814, 34)
        Me.FolderGroup.Text = StringDecoder.GetString(1379051717)
        '
        'FolderItem
        '
        Me.FolderItem.Control = Me.FolderPathEdit
        Me.FolderItem.CustomizationFormText = StringDecoder.GetString(1379051730)
        Me.FolderItem.Location = New System.Drawing.Point(0, 0)
        Me.FolderItem.Name = StringDecoder.GetString(1379051560)
        Me.FolderItem.Size = New System.Drawing.Size(814, 24)
        Me.FolderItem.Text = StringDecoder.GetString(1379051730)
        Me.FolderItem.TextSize = New System.Drawing.Size(177, 13)
        '
        'FolderSpacer
        '
        Me.FolderSpacer.AllowHotTrack = False
        Me.FolderSpacer.CustomizationFormText = StringDecoder.GetString(1379075474)
        Me.FolderSpacer.Location = New System.Drawing.Point(0, 24)
        Me.FolderSpacer.Name = StringDecoder.GetString(1379075474)
        Me.FolderSpacer.Size = New System.Drawing.Size(814, 10)
        Me.FolderSpacer.Text = StringDecoder.GetString(1379075474)
        Me.FolderSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'NetworkGroup
        '
        Me.NetworkGroup.CustomizationFormText = StringDecoder.GetString(1379051581)
        Me.NetworkGroup.GroupBordersVisible = False
        Me.NetworkGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BrowseItem})
        Me.NetworkGroup.Location = New System.Drawing.Point(0, 221)
        Me.NetworkGroup.Name = StringDecoder.GetString(1379051581)
        Me.NetworkGroup.Size = New System.Drawing.Size(814, 42)
        Me.NetworkGroup.Text = StringDecoder.GetString(1379051581)
        '
        'BrowseItem
        '
        Me.BrowseItem.Control = Me.BrowseButton
        Me.BrowseItem.CustomizationFormText = StringDecoder.GetString(1379129357)
        Me.BrowseItem.Location = New System.Drawing.Point(0, 0)
        Me.BrowseItem.Name = StringDecoder.GetString(1379051528)
        Me.BrowseItem.Size = New System.Drawing.Size(814, 42)
        Me.BrowseItem.Text = StringDecoder.GetString(1379129357)
        Me.BrowseItem.TextSize = New System.Drawing.Size(177, 13)
        '
        'DisplayGroup
        '
        Me.DisplayGroup.CustomizationFormText = StringDecoder.GetString(1379051618)
        Me.DisplayGroup.GroupBordersVisible = False
        Me.DisplayGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.DisplayGroup.Location = New System.Drawing.Point(0, 197)
        Me.DisplayGroup.Name = StringDecoder.GetString(1379051618)
        Me.DisplayGroup.Size = New System.Drawing.Size(814, 24)
        Me.DisplayGroup.Text = StringDecoder.GetString(1379051618)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PortComboBox
        Me.LayoutControlItem1.CustomizationFormText = StringDecoder.GetString(1379051632)
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = StringDecoder.GetString(1379051606)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(454, 24)
        Me.LayoutControlItem1.Text = StringDecoder.GetString(1379052457)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.StatusEdit
        Me.LayoutControlItem2.CustomizationFormText = StringDecoder.GetString(1379052427)
        Me.LayoutControlItem2.Location = New System.Drawing.Point(454, 0)
        Me.LayoutControlItem2.Name = StringDecoder.GetString(1379052516)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(360, 24)
        Me.LayoutControlItem2.Text = StringDecoder.GetString(1379052427)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(108, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.DataRootEdit
        Me.LayoutControlItem3.CustomizationFormText = StringDecoder.GetString(1379052536)
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 173)
        Me.LayoutControlItem3.Name = StringDecoder.GetString(1379052323)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(814, 24)
        Me.LayoutControlItem3.Text = StringDecoder.GetString(1379052536)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = LocalizedResources.ResourceImage099
        Me.LayoutControlGroup3.CustomizationFormText = StringDecoder.GetString(1379052341)
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = StringDecoder.GetString(1379052305)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(814, 297)
        Me.LayoutControlGroup3.Text = StringDecoder.GetString(1379052341)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = StringDecoder.GetString(1379052392)
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LanguageItem, Me.NetworkSpacer, Me.ProxyGroup, Me.PathItem})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = StringDecoder.GetString(1379052409)
        Me.LayoutControlGroup4.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(814, 297)
        Me.LayoutControlGroup4.Text = StringDecoder.GetString(1379052392)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ServerNameEdit
        Me.LayoutControlItem4.CustomizationFormText = StringDecoder.GetString(1379052364)
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = StringDecoder.GetString(1379052197)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(790, 24)
        Me.LayoutControlItem4.Text = StringDecoder.GetString(1379052364)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.AutoLaunchCheckEdit
        Me.LayoutControlItem5.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.LayoutControlItem5.CustomizationFormText = StringDecoder.GetString(1379052214)
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = StringDecoder.GetString(1379052182)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(790, 25)
        Me.LayoutControlItem5.Text = StringDecoder.GetString(1379052214)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(117, 13)
        '
        'LanguageItem
        '
        Me.LanguageItem.Control = Me.LanguageRadioGroup
        Me.LanguageItem.CustomizationFormText = StringDecoder.GetString(1379052261)
        Me.LanguageItem.Location = New System.Drawing.Point(0, 49)
        Me.LanguageItem.Name = StringDecoder.GetString(1379052283)
        Me.LanguageItem.Size = New System.Drawing.Size(790, 29)
        Me.LanguageItem.Text = StringDecoder.GetString(1379052261)
        Me.LanguageItem.TextSize = New System.Drawing.Size(117, 13)
        '
        'NetworkSpacer
        '
        Me.NetworkSpacer.AllowHotTrack = False
        Me.NetworkSpacer.CustomizationFormText = StringDecoder.GetString(1379052245)
        Me.NetworkSpacer.Location = New System.Drawing.Point(0, 223)
        Me.NetworkSpacer.Name = StringDecoder.GetString(1379052245)
        Me.NetworkSpacer.Size = New System.Drawing.Size(790, 31)
        Me.NetworkSpacer.Text = StringDecoder.GetString(1379052245)
        Me.NetworkSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'ProxyGroup
        '
        Me.ProxyGroup.CaptionImage = LocalizedResources.ResourceImage039
        Me.ProxyGroup.CustomizationFormText = StringDecoder.GetString(1379052075)
        Me.ProxyGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ProxyItem, Me.ProxyAddressItem, Me.MinimizeItem})
        Me.ProxyGroup.Location = New System.Drawing.Point(0, 104)
        Me.ProxyGroup.Name = StringDecoder.GetString(1379110568)
        Me.ProxyGroup.Size = New System.Drawing.Size(790, 119)
        Me.ProxyGroup.Text = StringDecoder.GetString(1379042424)
        '
        'ProxyItem
        '
        Me.ProxyItem.Control = Me.ProxyCheckEdit
        Me.ProxyItem.CustomizationFormText = StringDecoder.GetString(1379129670)
        Me.ProxyItem.Location = New System.Drawing.Point(0, 0)
        Me.ProxyItem.Name = StringDecoder.GetString(1379098504)
        Me.ProxyItem.Size = New System.Drawing.Size(766, 23)
        Me.ProxyItem.Text = StringDecoder.GetString(1379129670)
        Me.ProxyItem.TextSize = New System.Drawing.Size(132, 13)
        '
        'ProxyAddressItem
        '
        Me.ProxyAddressItem.Control = Me.ProxyAddressEdit
        Me.ProxyAddressItem.CustomizationFormText = StringDecoder.GetString(1379052033)
        Me.ProxyAddressItem.Location = New System.Drawing.Point(0, 23)
        Me.ProxyAddressItem.Name = StringDecoder.GetString(1379075790)
        Me.ProxyAddressItem.Size = New System.Drawing.Size(766, 24)
        Me.ProxyAddressItem.Text = StringDecoder.GetString(1379052033)
        Me.ProxyAddressItem.TextSize = New System.Drawing.Size(132, 13)
        '
        'MinimizeItem
        '
        Me.MinimizeItem.Control = Me.AutoStartCheckEdit
        Me.MinimizeItem.CustomizationFormText = StringDecoder.GetString(1379129211)
        Me.MinimizeItem.Location = New System.Drawing.Point(0, 47)
        Me.MinimizeItem.Name = StringDecoder.GetString(1379052131)
        Me.MinimizeItem.Size = New System.Drawing.Size(766, 23)
        Me.MinimizeItem.Text = StringDecoder.GetString(1379129211)
        Me.MinimizeItem.TextSize = New System.Drawing.Size(132, 13)
        '
        'PathItem
        '
        Me.PathItem.Control = Me.PathEdit
        Me.PathItem.CustomizationFormText = StringDecoder.GetString(1379052157)
        Me.PathItem.Location = New System.Drawing.Point(0, 78)
        Me.PathItem.Name = StringDecoder.GetString(1379052117)
        Me.PathItem.Size = New System.Drawing.Size(790, 26)
        Me.PathItem.Text = StringDecoder.GetString(1379052975)
        Me.PathItem.TextSize = New System.Drawing.Size(117, 13)
        '
        'GeneralGroup
        '
        Me.GeneralGroup.CaptionImage = LocalizedResources.ResourceImage018
        Me.GeneralGroup.CustomizationFormText = StringDecoder.GetString(1379052938)
        Me.GeneralGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.WeekDaysItem, Me.ScheduleSpacer, Me.LayoutControlItem6, Me.EndTimeItem, Me.AllDayItem, Me.BreakStartItem, Me.BreakEndItem, Me.AutoStartItem, Me.TrayGroup, Me.StartupItem})
        Me.GeneralGroup.Location = New System.Drawing.Point(0, 0)
        Me.GeneralGroup.Name = StringDecoder.GetString(1379053025)
        Me.GeneralGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.GeneralGroup.Size = New System.Drawing.Size(814, 297)
        Me.GeneralGroup.Text = StringDecoder.GetString(1379052938)
        '
        'WeekDaysItem
        '
        Me.WeekDaysItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.WeekDaysItem.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.WeekDaysItem.Control = Me.WeekDaysEdit
        Me.WeekDaysItem.CustomizationFormText = StringDecoder.GetString(1379053041)
        Me.WeekDaysItem.Location = New System.Drawing.Point(0, 0)
        Me.WeekDaysItem.Name = StringDecoder.GetString(1379053003)
        Me.WeekDaysItem.Size = New System.Drawing.Size(814, 23)
        Me.WeekDaysItem.Text = StringDecoder.GetString(1379052837)
        Me.WeekDaysItem.TextSize = New System.Drawing.Size(108, 13)
        '
        'ScheduleSpacer
        '
        Me.ScheduleSpacer.AllowHotTrack = False
        Me.ScheduleSpacer.CustomizationFormText = StringDecoder.GetString(1379075544)
        Me.ScheduleSpacer.Location = New System.Drawing.Point(0, 269)
        Me.ScheduleSpacer.Name = StringDecoder.GetString(1379075544)
        Me.ScheduleSpacer.Size = New System.Drawing.Size(814, 28)
        Me.ScheduleSpacer.Text = StringDecoder.GetString(1379075544)
        Me.ScheduleSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.EndTimeEdit
        Me.LayoutControlItem6.CustomizationFormText = StringDecoder.GetString(1379052861)
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItem6.Name = StringDecoder.GetString(1379053041)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(814, 24)
        Me.LayoutControlItem6.Text = StringDecoder.GetString(1379052861)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(108, 13)
        '
        'EndTimeItem
        '
        Me.EndTimeItem.Control = Me.StartTimeEdit
        Me.EndTimeItem.CustomizationFormText = StringDecoder.GetString(1379052819)
        Me.EndTimeItem.Location = New System.Drawing.Point(0, 23)
        Me.EndTimeItem.Name = StringDecoder.GetString(1379052907)
        Me.EndTimeItem.Size = New System.Drawing.Size(814, 24)
        Me.EndTimeItem.Text = StringDecoder.GetString(1379052819)
        Me.EndTimeItem.TextSize = New System.Drawing.Size(108, 13)
        '
        'AllDayItem
        '
        Me.AllDayItem.Control = Me.AllDayRadioGroup
        Me.AllDayItem.CustomizationFormText = StringDecoder.GetString(1379049987)
        Me.AllDayItem.Location = New System.Drawing.Point(0, 94)
        Me.AllDayItem.Name = StringDecoder.GetString(1379052869)
        Me.AllDayItem.Size = New System.Drawing.Size(814, 38)
        Me.AllDayItem.Text = StringDecoder.GetString(1379049987)
        Me.AllDayItem.TextSize = New System.Drawing.Size(108, 13)
        '
        'BreakStartItem
        '
        Me.BreakStartItem.Control = Me.BreakStartEdit
        Me.BreakStartItem.CustomizationFormText = StringDecoder.GetString(1379052895)
        Me.BreakStartItem.Location = New System.Drawing.Point(0, 132)
        Me.BreakStartItem.Name = StringDecoder.GetString(1379052720)
        Me.BreakStartItem.Size = New System.Drawing.Size(814, 24)
        Me.BreakStartItem.Text = StringDecoder.GetString(1379052895)
        Me.BreakStartItem.TextSize = New System.Drawing.Size(108, 13)
        '
        'BreakEndItem
        '
        Me.BreakEndItem.Control = Me.BreakEndEdit
        Me.BreakEndItem.CustomizationFormText = StringDecoder.GetString(1379052679)
        Me.BreakEndItem.Location = New System.Drawing.Point(0, 156)
        Me.BreakEndItem.Name = StringDecoder.GetString(1379052694)
        Me.BreakEndItem.Size = New System.Drawing.Size(814, 24)
        Me.BreakEndItem.Text = StringDecoder.GetString(1379052679)
        Me.BreakEndItem.TextSize = New System.Drawing.Size(108, 13)
        '
        'AutoStartItem
        '
        Me.AutoStartItem.Control = Me.MinimizeCheckEdit
        Me.AutoStartItem.CustomizationFormText = StringDecoder.GetString(1379052779)
        Me.AutoStartItem.Location = New System.Drawing.Point(0, 71)
        Me.AutoStartItem.Name = StringDecoder.GetString(1379052737)
        Me.AutoStartItem.Size = New System.Drawing.Size(814, 23)
        Me.AutoStartItem.Text = StringDecoder.GetString(1379052779)
        Me.AutoStartItem.TextSize = New System.Drawing.Size(108, 13)
        '
        'TrayGroup
        '
        Me.TrayGroup.CustomizationFormText = StringDecoder.GetString(1379052763)
        Me.TrayGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TrayItem})
        Me.TrayGroup.Location = New System.Drawing.Point(0, 203)
        Me.TrayGroup.Name = StringDecoder.GetString(1379110671)
        Me.TrayGroup.Size = New System.Drawing.Size(814, 66)
        Me.TrayGroup.Text = StringDecoder.GetString(1379052763)
        '
        'TrayItem
        '
        Me.TrayItem.Control = Me.TrayIconCheckEdit
        Me.TrayItem.CustomizationFormText = StringDecoder.GetString(1379052592)
        Me.TrayItem.Location = New System.Drawing.Point(0, 0)
        Me.TrayItem.Name = StringDecoder.GetString(1379052592)
        Me.TrayItem.Size = New System.Drawing.Size(790, 23)
        Me.TrayItem.Text = StringDecoder.GetString(1379052592)
        Me.TrayItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TrayItem.TextToControlDistance = 0
        Me.TrayItem.TextVisible = False
        '
        'StartupItem
        '
        Me.StartupItem.Control = Me.StartupCheckEdit
        Me.StartupItem.CustomizationFormText = StringDecoder.GetString(1379052554)
        Me.StartupItem.Location = New System.Drawing.Point(0, 180)
        Me.StartupItem.Name = StringDecoder.GetString(1379052647)
        Me.StartupItem.Size = New System.Drawing.Size(814, 23)
        Me.StartupItem.Text = StringDecoder.GetString(1379052554)
        Me.StartupItem.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImage = LocalizedResources.ResourceImage078
        Me.LayoutControlGroup5.CustomizationFormText = StringDecoder.GetString(1379052668)
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6, Me.LayoutControlGroup7})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = StringDecoder.GetString(1379052631)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(814, 297)
        Me.LayoutControlGroup5.Text = StringDecoder.GetString(1379053477)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = StringDecoder.GetString(1379053500)
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = StringDecoder.GetString(1379053454)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(814, 115)
        Me.LayoutControlGroup6.Text = StringDecoder.GetString(1379053500)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.SmtpHostEdit
        Me.LayoutControlItem7.CustomizationFormText = StringDecoder.GetString(1379053541)
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = StringDecoder.GetString(1379053562)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(790, 24)
        Me.LayoutControlItem7.Text = StringDecoder.GetString(1379053541)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.SmtpPortEdit
        Me.LayoutControlItem8.CustomizationFormText = StringDecoder.GetString(1379053518)
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = StringDecoder.GetString(1379106975)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(790, 24)
        Me.LayoutControlItem8.Text = StringDecoder.GetString(1379053518)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.SecurityComboBox
        Me.LayoutControlItem9.CustomizationFormText = StringDecoder.GetString(1379053353)
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem9.Name = StringDecoder.GetString(1379053313)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(790, 24)
        Me.LayoutControlItem9.Text = StringDecoder.GetString(1379053353)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CustomizationFormText = StringDecoder.GetString(1379053340)
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControlGroup7.Name = StringDecoder.GetString(1379053433)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(814, 182)
        Me.LayoutControlGroup7.Text = StringDecoder.GetString(1379053340)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.AuthTypeComboBox
        Me.LayoutControlItem10.CustomizationFormText = StringDecoder.GetString(1379053387)
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = StringDecoder.GetString(1379117097)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(790, 24)
        Me.LayoutControlItem10.Text = StringDecoder.GetString(1379053387)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.UsernameEdit
        Me.LayoutControlItem11.CustomizationFormText = StringDecoder.GetString(1379053222)
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem11.Name = StringDecoder.GetString(1379053240)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(790, 24)
        Me.LayoutControlItem11.Text = StringDecoder.GetString(1379053222)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.PasswordEdit
        Me.LayoutControlItem12.CustomizationFormText = StringDecoder.GetString(1379053194)
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem12.Name = StringDecoder.GetString(1379053211)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(790, 91)
        Me.LayoutControlItem12.Text = StringDecoder.GetString(1379053194)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CaptionImage = LocalizedResources.ResourceImage125
        Me.LayoutControlGroup8.CustomizationFormText = StringDecoder.GetString(1379053293)
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.EmptySpaceItem1})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = StringDecoder.GetString(1379110836)
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(814, 297)
        Me.LayoutControlGroup8.Text = StringDecoder.GetString(1379053293)
        Me.LayoutControlGroup8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.CopiesSpinEdit
        Me.LayoutControlItem13.CustomizationFormText = StringDecoder.GetString(1379053254)
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = StringDecoder.GetString(1379097012)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(814, 24)
        Me.LayoutControlItem13.Text = StringDecoder.GetString(1379053254)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.RecordCountSpinEdit
        Me.LayoutControlItem14.CustomizationFormText = StringDecoder.GetString(1379053090)
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem14.Name = StringDecoder.GetString(1379096404)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(814, 24)
        Me.LayoutControlItem14.Text = StringDecoder.GetString(1379053090)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.PrinterNameEdit
        Me.LayoutControlItem15.CustomizationFormText = StringDecoder.GetString(1379053062)
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem15.Name = StringDecoder.GetString(1379096907)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(814, 24)
        Me.LayoutControlItem15.Text = StringDecoder.GetString(1379053062)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(177, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = StringDecoder.GetString(1379096448)
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = StringDecoder.GetString(1379096448)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(814, 225)
        Me.EmptySpaceItem1.Text = StringDecoder.GetString(1379096448)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImage = LocalizedResources.ResourceImage082
        Me.LayoutControlGroup9.CustomizationFormText = StringDecoder.GetString(1379053078)
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = StringDecoder.GetString(1379110050)
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(814, 297)
        Me.LayoutControlGroup9.Text = StringDecoder.GetString(1379053078)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.AccountIdEdit
        Me.LayoutControlItem16.CustomizationFormText = StringDecoder.GetString(1379053222)
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = StringDecoder.GetString(1379097580)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(814, 24)
        Me.LayoutControlItem16.Text = StringDecoder.GetString(1379053222)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.AccountKeyEdit
        Me.LayoutControlItem17.CustomizationFormText = StringDecoder.GetString(1379053194)
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem17.Name = StringDecoder.GetString(1379097362)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(814, 24)
        Me.LayoutControlItem17.Text = StringDecoder.GetString(1379053194)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.NumericCodeEdit
        Me.LayoutControlItem18.CustomizationFormText = StringDecoder.GetString(1379053167)
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem18.Name = StringDecoder.GetString(1379097133)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(814, 24)
        Me.LayoutControlItem18.Text = StringDecoder.GetString(1379053167)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.ActivateButton
        Me.LayoutControlItem19.CustomizationFormText = StringDecoder.GetString(1379098029)
        Me.LayoutControlItem19.Location = New System.Drawing.Point(412, 72)
        Me.LayoutControlItem19.Name = StringDecoder.GetString(1379098029)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(402, 42)
        Me.LayoutControlItem19.Text = StringDecoder.GetString(1379098029)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = StringDecoder.GetString(1379075750)
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem2.Name = StringDecoder.GetString(1379075750)
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(412, 42)
        Me.EmptySpaceItem2.Text = StringDecoder.GetString(1379075750)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = StringDecoder.GetString(1379075813)
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 114)
        Me.EmptySpaceItem3.Name = StringDecoder.GetString(1379075813)
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(814, 183)
        Me.EmptySpaceItem3.Text = StringDecoder.GetString(1379075813)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CaptionImage = LocalizedResources.ResourceImage044
        Me.LayoutControlGroup10.CustomizationFormText = StringDecoder.GetString(1379110050)
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20, Me.SimpleLabelItem1, Me.EmptySpaceItem4, Me.TestItem, Me.NoteLabelItem, Me.ResetItem, Me.StatusLabelItem})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = StringDecoder.GetString(1379053180)
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(814, 297)
        Me.LayoutControlGroup10.Text = StringDecoder.GetString(1379053138)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.CheckDatabaseButton
        Me.LayoutControlItem20.CustomizationFormText = StringDecoder.GetString(1379096783)
        Me.LayoutControlItem20.Location = New System.Drawing.Point(412, 0)
        Me.LayoutControlItem20.Name = StringDecoder.GetString(1379096783)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(402, 42)
        Me.LayoutControlItem20.Text = StringDecoder.GetString(1379096783)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.CustomizationFormText = StringDecoder.GetString(1379065235)
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = StringDecoder.GetString(1379029415)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(412, 42)
        Me.SimpleLabelItem1.Text = StringDecoder.GetString(1379029436)
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(177, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = StringDecoder.GetString(1379109982)
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 126)
        Me.EmptySpaceItem4.Name = StringDecoder.GetString(1379109982)
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(814, 171)
        Me.EmptySpaceItem4.Text = StringDecoder.GetString(1379109982)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'TestItem
        '
        Me.TestItem.Control = Me.UnlockButton
        Me.TestItem.CustomizationFormText = StringDecoder.GetString(1379029478)
        Me.TestItem.Location = New System.Drawing.Point(412, 42)
        Me.TestItem.Name = StringDecoder.GetString(1379029478)
        Me.TestItem.Size = New System.Drawing.Size(402, 42)
        Me.TestItem.Text = StringDecoder.GetString(1379029478)
        Me.TestItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TestItem.TextToControlDistance = 0
        Me.TestItem.TextVisible = False
        '
        'NoteLabelItem
        '
        Me.NoteLabelItem.AllowHotTrack = False
        Me.NoteLabelItem.CustomizationFormText = StringDecoder.GetString(1379049689)
        Me.NoteLabelItem.Location = New System.Drawing.Point(0, 42)
        Me.NoteLabelItem.Name = StringDecoder.GetString(1379029440)
        Me.NoteLabelItem.Size = New System.Drawing.Size(412, 42)
        Me.NoteLabelItem.Text = StringDecoder.GetString(1379029465)
        Me.NoteLabelItem.TextSize = New System.Drawing.Size(177, 13)
        '
        'ResetItem
        '
        Me.ResetItem.Control = Me.DeleteLogButton
        Me.ResetItem.CustomizationFormText = StringDecoder.GetString(1379029310)
        Me.ResetItem.Location = New System.Drawing.Point(412, 84)
        Me.ResetItem.Name = StringDecoder.GetString(1379029310)
        Me.ResetItem.Size = New System.Drawing.Size(402, 42)
        Me.ResetItem.Text = StringDecoder.GetString(1379029310)
        Me.ResetItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ResetItem.TextToControlDistance = 0
        Me.ResetItem.TextVisible = False
        '
        'StatusLabelItem
        '
        Me.StatusLabelItem.AllowHotTrack = False
        Me.StatusLabelItem.CustomizationFormText = StringDecoder.GetString(1379049610)
        Me.StatusLabelItem.Location = New System.Drawing.Point(0, 84)
        Me.StatusLabelItem.Name = StringDecoder.GetString(1379029272)
        Me.StatusLabelItem.Size = New System.Drawing.Size(412, 42)
        Me.StatusLabelItem.Text = StringDecoder.GetString(1379049610)
        Me.StatusLabelItem.TextSize = New System.Drawing.Size(177, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.cmdOK
        Me.LayoutControlItem21.CustomizationFormText = StringDecoder.GetString(1379029361)
        Me.LayoutControlItem21.Location = New System.Drawing.Point(491, 532)
        Me.LayoutControlItem21.Name = StringDecoder.GetString(1379029361)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(483, 42)
        Me.LayoutControlItem21.Text = StringDecoder.GetString(1379029361)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.cmdCancel
        Me.LayoutControlItem22.CustomizationFormText = StringDecoder.GetString(1379110227)
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 532)
        Me.LayoutControlItem22.Name = StringDecoder.GetString(1379110227)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(491, 42)
        Me.LayoutControlItem22.Text = StringDecoder.GetString(1379110227)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.AllowHtmlStringInCaption = True
        Me.LayoutControlItem23.Control = Me.LabelControl3
        Me.LayoutControlItem23.CustomizationFormText = StringDecoder.GetString(1379110076)
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = StringDecoder.GetString(1379110076)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(974, 44)
        Me.LayoutControlItem23.Text = StringDecoder.GetString(1379110076)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 0
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = StringDecoder.GetString(1379075522)
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 365)
        Me.EmptySpaceItem5.Name = StringDecoder.GetString(1379075522)
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(974, 167)
        Me.EmptySpaceItem5.Text = StringDecoder.GetString(1379075522)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'frmSettings
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 594)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = StringDecoder.GetString(1379029312)
        Me.Text = StringDecoder.GetString(1379046722)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProxyAddressEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProxyCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FolderPathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartupCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrayIconCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoStartCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinimizeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LanguageRadioGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BreakEndEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BreakStartEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllDayRadioGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WeekDaysEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeRadioGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProfileNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PortComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportModeComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrecisionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportTargetComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportFormatComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountKeyEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountIdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrinterNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordCountSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CopiesSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsernameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AuthTypeComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecurityComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmtpPortEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmtpHostEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataRootEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsTabs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProfileNameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FolderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FolderItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FolderSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NetworkGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrowseItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DisplayGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LanguageItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NetworkSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProxyGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProxyItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProxyAddressItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinimizeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WeekDaysItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScheduleSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndTimeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllDayItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BreakStartItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BreakEndItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoStartItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrayGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrayItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartupItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TestItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteLabelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResetItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusLabelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
