' Stand-in for DevExpress.XtraReports.UserDesigner (end-user report designer): a plain form that lists a report's bands and controls,
' edits their properties, and saves the layout through the registered command handlers.
Imports DevExpress.XtraReports.UI

Namespace Global.DevExpress.XtraReports.UserDesigner
    Public Enum ReportCommand
        None = 0 : NewReport = 1 : NewReportWizard = 2 : OpenFile = 3 : SaveFile = 4 : SaveFileAs = 5 : SaveAll = 6 : Closing = 7 : [Exit] = 8
        ReportDataSource = 9 : ReportUnit = 10 : ShowPreviewTab = 11 : Delete = 12 : AddNewDataSource = 13
    End Enum
    Public Enum CommandVisibility
        None = 0 : Verb = 1 : ContextMenu = 2 : All = 3
    End Enum
    Public Enum ReportState
        None = 0 : Opening = 1 : Opened = 2 : Changed = 3 : Saved = 4
    End Enum

    Public Interface ICommandHandler
        Sub HandleCommand(command As ReportCommand, args As Object())
        Function CanHandleCommand(command As ReportCommand, ByRef useNextHandler As Boolean) As Boolean
    End Interface

    ''' <summary>
    ''' This event data carries nothing in this stub, whereas DevExpress's DesignerLoadedEventArgs
    ''' exposes the designer host of the loaded panel.
    ''' </summary>
    Public Class DesignerLoadedEventArgs : Inherits EventArgs
    End Class
    Public Delegate Sub DesignerLoadedEventHandler(sender As Object, e As DesignerLoadedEventArgs)

    Public Class XRDesignPanel : Inherits Panel
        Private ReadOnly handlers As New List(Of ICommandHandler)
        Private ReadOnly vis As New Dictionary(Of ReportCommand, CommandVisibility)
        Private ReadOnly bar As New ToolStrip With {.Dock = DockStyle.Top}
        Private ReadOnly tree As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False}
        Private ReadOnly grid As New PropertyGrid With {.Dock = DockStyle.Fill}
        Private ReadOnly btnSave, btnSaveAs As ToolStripButton
        Private _report As XtraReport
        Private ReadOnly split As SplitContainer

        Public Sub New()
            split = New SplitContainer With {.Dock = DockStyle.Fill}
            split.Panel1.Controls.Add(tree)
            split.Panel2.Controls.Add(grid)
            btnSave = New ToolStripButton("Save", Nothing, Sub() ExecCommand(ReportCommand.SaveFile))
            btnSaveAs = New ToolStripButton("Save As...", Nothing, Sub() ExecCommand(ReportCommand.SaveFileAs))
            bar.Items.AddRange(New ToolStripItem() {btnSave, btnSaveAs, New ToolStripSeparator,
                New ToolStripButton("Add label", Nothing, AddressOf AddLabel), New ToolStripButton("Delete", Nothing, AddressOf DeleteControl),
                New ToolStripSeparator, New ToolStripButton("Preview", Nothing, Sub() If _report IsNot Nothing Then _report.ShowPreviewDialog())})
            Controls.Add(split)
            Controls.Add(bar)
            AddHandler tree.AfterSelect, Sub() grid.SelectedObject = If(tree.SelectedNode Is Nothing, Nothing, tree.SelectedNode.Tag)
            AddHandler grid.PropertyValueChanged, Sub()
                                                      ReportState = ReportState.Changed
                                                      If tree.SelectedNode IsNot Nothing Then tree.SelectedNode.Text = NodeText(CType(tree.SelectedNode.Tag, XRControl))
                                                  End Sub
        End Sub

        Public ReadOnly Property Report As XtraReport
            Get
                Return _report
            End Get
        End Property
        Public Property ReportState As ReportState
        Public Property FileName As String

        Public Sub OpenReport(report As XtraReport)
            _report = report
            ReportState = ReportState.Opened
            If split.Width > 200 Then split.SplitterDistance = split.Width * 3 \ 5
            FillTree()
        End Sub
        Public Sub CloseReport()
            _report = Nothing
            grid.SelectedObject = Nothing
            tree.Nodes.Clear()
            ReportState = ReportState.None
        End Sub

        Private Shared Function NodeText(c As XRControl) As String
            Dim t = c.GetType().Name
            If TypeOf c Is Band AndAlso Not TypeOf c Is XtraReport Then t = CType(c, Band).Kind.ToString()
            Return If(String.IsNullOrEmpty(c.Text) OrElse TypeOf c Is Band, String.Format("{0} ({1})", c.Name, t), String.Format("{0} ({1}): {2}", c.Name, t, c.Text))
        End Function
        Private Function NodeOf(c As XRControl) As TreeNode
            Dim n As New TreeNode(NodeText(c)) With {.Tag = c}
            Dim rb = TryCast(c, XtraReportBase)
            If rb IsNot Nothing Then n.Nodes.AddRange(rb.Bands.Select(AddressOf NodeOf).ToArray())
            n.Nodes.AddRange(c.Controls.Select(AddressOf NodeOf).ToArray())
            Return n
        End Function
        Private Sub FillTree()
            tree.Nodes.Clear()
            If _report Is Nothing Then Return
            tree.Nodes.Add(NodeOf(_report))
            tree.ExpandAll()
            tree.SelectedNode = tree.Nodes(0)
        End Sub

        Private Sub AddLabel(sender As Object, e As EventArgs)
            Dim c = If(tree.SelectedNode Is Nothing, Nothing, CType(tree.SelectedNode.Tag, XRControl))
            While c IsNot Nothing AndAlso Not (TypeOf c Is Band OrElse TypeOf c Is XRPanel) OrElse TypeOf c Is XtraReportBase
                If TypeOf c Is XtraReport Then c = CType(c, XtraReport).Bands(BandKind.Detail) : Exit While
                c = c.Parent
            End While
            If c Is Nothing Then Return
            Dim lbl As New XRLabel With {.Name = "label" & (c.Controls.Count + 1), .Text = "label"}
            c.Controls.Add(lbl)
            ReportState = ReportState.Changed
            FillTree()
        End Sub
        Private Sub DeleteControl(sender As Object, e As EventArgs)
            Dim c = If(tree.SelectedNode Is Nothing, Nothing, CType(tree.SelectedNode.Tag, XRControl))
            If c Is Nothing OrElse TypeOf c Is Band OrElse c.Parent Is Nothing Then Return
            c.Parent.Controls.Remove(c)
            ReportState = ReportState.Changed
            FillTree()
        End Sub

        Public Sub AddCommandHandler(handler As ICommandHandler)
            handlers.Add(handler)
        End Sub
        Public Sub RemoveCommandHandler(handler As ICommandHandler)
            handlers.Remove(handler)
        End Sub
        Friend Function HasHandler(command As ReportCommand) As Boolean
            Return handlers.Any(Function(h) h.CanHandleCommand(command, True))
        End Function
        ''' <summary>
        ''' Only the Save and Save As toolbar buttons react to visibility in this stub, whereas
        ''' DevExpress applies the setting to the UI elements of whichever command is given.
        ''' </summary>
        Public Sub SetCommandVisibility(command As ReportCommand, visibility As CommandVisibility)
            vis(command) = visibility
            btnSave.Visible = GetCommandVisibility(ReportCommand.SaveFile) <> CommandVisibility.None
            btnSaveAs.Visible = GetCommandVisibility(ReportCommand.SaveFileAs) <> CommandVisibility.None
        End Sub
        Public Function GetCommandVisibility(command As ReportCommand) As CommandVisibility
            Return If(vis.ContainsKey(command), vis(command), CommandVisibility.All)
        End Function

        ''' Runs a command through the handlers (last added first); the built-in action runs when none takes it.
        Public Sub ExecCommand(command As ReportCommand)
            ExecCommand(command, New Object() {})
        End Sub
        Public Sub ExecCommand(command As ReportCommand, args As Object())
            For i = handlers.Count - 1 To 0 Step -1
                Dim useNext = True
                If handlers(i).CanHandleCommand(command, useNext) Then handlers(i).HandleCommand(command, args)
                If Not useNext Then Return
            Next
            If _report Is Nothing Then Return
            Select Case command
                Case ReportCommand.SaveFile, ReportCommand.SaveFileAs, ReportCommand.Closing
                    Dim path = FileName
                    If command = ReportCommand.SaveFileAs OrElse String.IsNullOrEmpty(path) Then
                        Using dlg As New SaveFileDialog With {.Filter = "Report layout|*.repx", .DefaultExt = "repx"}
                            If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                            path = dlg.FileName
                        End Using
                    End If
                    _report.SaveLayout(path)
                    FileName = path
                    ReportState = ReportState.Saved
            End Select
        End Sub
    End Class

    Public Class XRDesignMdiController : Inherits Component
        Private ReadOnly vis As New Dictionary(Of ReportCommand, CommandVisibility)
        Private ReadOnly handlers As New List(Of ICommandHandler)
        Private _panel As XRDesignPanel
        Public Property Form As Form
        Public Event DesignPanelLoaded As DesignerLoadedEventHandler
        Public ReadOnly Property ActiveDesignPanel As XRDesignPanel
            Get
                Return _panel
            End Get
        End Property
        ''' <summary>
        ''' This stub holds one panel at a time, so opening a report disposes the previous panel,
        ''' whereas DevExpress's MDI controller keeps a separate document for each opened report.
        ''' </summary>
        Public Sub OpenReport(report As XtraReport)
            If _panel IsNot Nothing Then _panel.Dispose()
            _panel = New XRDesignPanel With {.Dock = DockStyle.Fill}
            For Each kv In vis
                _panel.SetCommandVisibility(kv.Key, kv.Value)
            Next
            For Each h In handlers
                _panel.AddCommandHandler(h)
            Next
            If Form IsNot Nothing Then
                Form.Controls.Add(_panel)
                _panel.BringToFront()
            End If
            _panel.OpenReport(report)
            RaiseEvent DesignPanelLoaded(_panel, New DesignerLoadedEventArgs)
        End Sub
        Public Sub SetCommandVisibility(command As ReportCommand, visibility As CommandVisibility)
            vis(command) = visibility
            If _panel IsNot Nothing Then _panel.SetCommandVisibility(command, visibility)
        End Sub
        Public Sub AddCommandHandler(handler As ICommandHandler)
            handlers.Add(handler)
            If _panel IsNot Nothing Then _panel.AddCommandHandler(handler)
        End Sub
        ' On closing with unsaved changes, the Closing command goes to the handlers; with none, the user is asked.
        Friend Sub OnClosing(e As FormClosingEventArgs)
            If _panel Is Nothing OrElse _panel.Report Is Nothing OrElse _panel.ReportState <> ReportState.Changed Then Return
            If Not _panel.HasHandler(ReportCommand.Closing) Then
                Select Case MessageBox.Show(Form, "Save the changes to the report?", Form.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    Case DialogResult.Cancel : e.Cancel = True : Return
                    Case DialogResult.No : Return
                End Select
            End If
            _panel.ExecCommand(ReportCommand.Closing)
        End Sub
    End Class

    Public Class XRDesignRibbonForm : Inherits Global.DevExpress.XtraBars.Ribbon.RibbonForm
        Public Sub New()
            Text = "Report Designer"
            Size = New Size(1000, 700)
            Ribbon = New Global.DevExpress.XtraBars.Ribbon.RibbonControl
            ' These ribbon pages get no items in this stub, whereas DevExpress fills the designer
            ' ribbon with command buttons; here the panel's own toolbar carries the commands.
            For Each t In {"Report Designer", "Layout", "Page", "Zoom"}
                Ribbon.Pages.Add(New Global.DevExpress.XtraBars.Ribbon.RibbonPage(t))
            Next
            Controls.Add(Ribbon)
            DesignMdiController = New XRDesignMdiController With {.Form = Me}
        End Sub
        Public ReadOnly Property DesignMdiController As XRDesignMdiController
        Public Sub OpenReport(report As XtraReport)
            DesignMdiController.OpenReport(report)
        End Sub
        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            DesignMdiController.OnClosing(e)
            MyBase.OnFormClosing(e)
        End Sub
    End Class

    Public Class XRDesignForm : Inherits Form
        Public Sub New()
            Text = "Report Designer"
            Size = New Size(1000, 700)
            DesignMdiController = New XRDesignMdiController With {.Form = Me}
        End Sub
        Public ReadOnly Property DesignMdiController As XRDesignMdiController
        Public Sub OpenReport(report As XtraReport)
            DesignMdiController.OpenReport(report)
        End Sub
        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            DesignMdiController.OnClosing(e)
            MyBase.OnFormClosing(e)
        End Sub
    End Class
End Namespace
