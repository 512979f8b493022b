' Intercepts the report designer's Save, Save As and Closing commands and does its own saving. A
' licence check comes first and can block the save. The layout is then written to a file path
' built from the report ID and document kind, and that path is recorded in a SettingsStore under
' the report ID and language. The designer calls CanHandleCommand to claim these three commands,
' then HandleCommand, which sends each of them to SaveReport. The report ID can change, so after a
' Save As, later saves use the new ID.
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraEditors

Friend NotInheritable Class ReportSaveCommandHandler
    Implements DevExpress.XtraReports.UserDesigner.ICommandHandler
    ''' <summary>
    ''' Supplies the report whose layout is written and is marked Saved once both writes finish.
    ''' </summary>
    Private ReadOnly _designPanel As XRDesignPanel
    ''' <summary>
    ''' Contains the Report ID
    ''' </summary>
    ''' <remarks></remarks>
    Private _reportId As String = String.Empty
    ''' <summary>
    ''' Contains the Folder where we store the layout in the repositories
    ''' </summary>
    ''' <remarks></remarks>
    Private ReadOnly _documentKind As SettingsStore.DocumentKind
    ''' <summary>
    ''' Contains the Report Language
    ''' </summary>
    ''' <remarks></remarks>
    Private ReadOnly _languageId As String = String.Empty
    ''' <summary>
    ''' Contains the Licence Status
    ''' </summary>
    ''' <remarks></remarks>
    Private _licenceStatus As IsGenuineResult = IsGenuineResult.NotGenuine
    ''' <summary>
    ''' Contains the Activation Status
    ''' </summary>
    ''' <remarks></remarks>
    Private _isActivated As Boolean = True

    ''' <summary>
    ''' Standard Report Designer Constructor
    ''' </summary>
    ''' <param name="spDesignPanel">The Report Designer</param>
    ''' <param name="built_repMdFolder">Type of repository</param>
    ''' <param name="strReport_ID"> Current Report ID</param>
    ''' <param name="strLanguageID">Current Report Language</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal spDesignPanel As XRDesignPanel, ByVal built_repMdFolder As SettingsStore.DocumentKind, ByVal strReport_ID As String, ByVal strLanguageID As String)
        _designPanel = spDesignPanel
        _reportId = strReport_ID
        _documentKind = built_repMdFolder
        _languageId = strLanguageID
    End Sub

    ''' <summary>
    ''' Closing is routed here as well, so closing the designer goes through the same licence check
    ''' and save as a plain Save.
    ''' </summary>
    Public Sub HandleCommand(ByVal command As DevExpress.XtraReports.UserDesigner.ReportCommand, ByVal args() As Object) Implements DevExpress.XtraReports.UserDesigner.ICommandHandler.HandleCommand
        SaveReport(command)
    End Sub

    Public Function CanHandleCommand(ByVal command As ReportCommand, ByRef useNextHandler As Boolean) As Boolean Implements ICommandHandler.CanHandleCommand
        ' useNextHandler is always the opposite of the return value. For Save, Save As and Closing
        ' this handler claims the command and stops the chain. Any other command, such as Print,
        ' returns False and passes on to the next handler.
        useNextHandler = Not (command = ReportCommand.SaveFile OrElse _
             command = ReportCommand.SaveFileAs OrElse _
             command = ReportCommand.Closing)
        Return Not useNextHandler
    End Function

    ''' <summary>
    ''' Handle SaveAs and Save Methods
    ''' </summary>
    ''' <param name="commandKind">Command Kind : SaveAs in save the reports in XRepxLib</param>
    ''' <remarks></remarks>
    Private Sub SaveReport(ByVal commandKind As ReportCommand)
        Dim jeMdClass As SettingsStore
        Dim strReport_Code As String
        'licence management
        Try
            ' An exception from the licence check is treated as NotGenuine, so the save is refused
            ' instead of failing.
            _licenceStatus = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            _licenceStatus = IsGenuineResult.NotGenuine
        End Try
        ' Saving goes ahead only when the result is accepted and IsDateExpired returns False. Both
        ' other outcomes show a message and return without writing anything.
        If GenuineChecker.IsAcceptedResult(_licenceStatus) Then
            If GenuineChecker.IsDateExpired() = False Then
                _isActivated = False
            Else
                _isActivated = True
                XtraMessageBox.Show(StringDecoder.GetString(1379033743), StringDecoder.GetString(1379119419), _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Else
            XtraMessageBox.Show(StringDecoder.GetString(1379033648), StringDecoder.GetString(1379119419), _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Target path for Save and Closing, built from the current report ID.
        strReport_Code = SettingsStore.GetFilePath(_reportId, _documentKind)

        If commandKind = ReportCommand.SaveFileAs Then
            Dim strNewReport_ID As String = InputBox(StringDecoder.GetString(1379033715), StringDecoder.GetString(1379033685), String.Empty)

            ' A blank or whitespace-only name cancels Save As with a warning. Otherwise the path
            ' is rebuilt and the new ID is kept for this save and later ones.
            If (String.IsNullOrWhiteSpace(strNewReport_ID)) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379034539), StringDecoder.GetString(1379034604), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            strReport_Code = SettingsStore.GetFilePath(strNewReport_ID, _documentKind)
            _reportId = strNewReport_ID
        End If


        ' Overwrite confirmation applies only to Save As. A plain Save or Closing replaces an
        ' existing file without asking.
        If commandKind = ReportCommand.SaveFileAs AndAlso IO.File.Exists(strReport_Code) Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379034570), StringDecoder.GetString(1379034429), _
                                                   System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        ' If SaveLayout throws, the setting is not recorded and ReportState is not changed.
        _designPanel.Report.SaveLayout(strReport_Code)

        jeMdClass = New SettingsStore(_documentKind)

        jeMdClass.SaveSetting(_reportId, _languageId, strReport_Code)

        ' Set only after both the file and the setting have been written.
        _designPanel.ReportState = ReportState.Saved

    End Sub

End Class
