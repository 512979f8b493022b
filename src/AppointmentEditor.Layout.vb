' Builds the complete AppointmentEditor user control in a single method, BuildLayout, which
' creates each part through a Set accessor and then reads it back through the matching Get
' accessor for every later assignment, so each Get must return the instance its Set received.
' Non-visual parts (two XPO sessions, views, collections, the bar manager) are registered with the
' _components container. Controls are parented to MainLayout, the filter flyout or the control
' itself. Rows flow from MainCollection into ItemGrid, from StaffCollection into StaffLookup and
' from LookupCollection into the grid's lookup editor. All configuration sits between
' BeginInit/SuspendLayout and the matching EndInit/ResumeLayout calls.
Partial Public NotInheritable Class AppointmentEditor
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub BuildLayout()
        ' Every non-visual component below receives this container in its constructor, so
        ' disposing the container disposes those components too. Controls are not registered here;
        ' they are owned through the Controls collection of their parent instead.
        Me._components = New System.ComponentModel.Container
        ' These three locals exist only to build the rich tooltip that is attached to ApplyButton
        ' through its SuperTip property further down. They are not stored anywhere else.
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        ' Resource manager tied to this control's own resource set. It supplies the Delete,
        ' Export, Print, Cancel and Refresh button images by key, while the Fidelity, DeleteRow,
        ' Close, Apply and Report buttons take their images from LocalizedResources.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppointmentEditor))
        ' Two separate XPO sessions. MainSession is handed to ActiveView, StaffCollection,
        ' LookupCollection, FilteredView, FilterCollection and DetailCollection, while ReadSession
        ' is given only to MainCollection. The objects shown as grid rows therefore live in a
        ' different session from the objects used by the lookups.
        SetMainSession(New DevExpress.Xpo.Session(Me._components))
        SetReadSession(New DevExpress.Xpo.Session(Me._components))
        SetActiveView(New DevExpress.Xpo.XPView(Me._components))
        SetMainCollection(New DevExpress.Xpo.XPCollection(Me._components))
        ' Every control is created before any property is set, because later assignments
        ' cross-reference one another (layout items point at controls, the flyout points at
        ' ApplyButton, editors point at the bar manager), and each reference must already resolve
        ' when it is assigned.
        SetStatusLabel(New DevExpress.XtraEditors.LabelControl)
        SetMainLayout(New DevExpress.XtraLayout.LayoutControl)
        SetFidelityPointsLabel(New DevExpress.XtraEditors.LabelControl)
        SetFidelityButton(New DevExpress.XtraEditors.SimpleButton)
        SetDeleteRowButton(New DevExpress.XtraEditors.SimpleButton)
        SetSuspendedLabel(New System.Windows.Forms.Label)
        SetStaffLookup(New DevExpress.XtraEditors.LookUpEdit)
        ' The bar manager is a component rather than a control, so it also takes the container.
        ' Its one bar, four static items and four dock controls are created next and are wired
        ' together in the MainBarManager and ToolBar sections.
        SetMainBarManager(New DevExpress.XtraBars.BarManager(Me._components))
        SetToolBar(New DevExpress.XtraBars.Bar)
        SetStatusItemOne(New DevExpress.XtraBars.BarStaticItem)
        SetStatusItemTwo(New DevExpress.XtraBars.BarStaticItem)
        SetStatusItemThree(New DevExpress.XtraBars.BarStaticItem)
        SetStatusItemFour(New DevExpress.XtraBars.BarStaticItem)
        SetTopDock(New DevExpress.XtraBars.BarDockControl)
        SetBottomDock(New DevExpress.XtraBars.BarDockControl)
        SetLeftDock(New DevExpress.XtraBars.BarDockControl)
        SetRightDock(New DevExpress.XtraBars.BarDockControl)
        SetStaffCollection(New DevExpress.Xpo.XPCollection(Me._components))
        SetLastVisitLabel(New DevExpress.XtraEditors.LabelControl)
        SetReceiptSpeakerCheck(New DevExpress.XtraEditors.CheckEdit)
        SetCloseButton(New DevExpress.XtraEditors.SimpleButton)
        SetApplyButton(New DevExpress.XtraEditors.SimpleButton)
        SetRemarksEdit(New DevExpress.XtraEditors.MemoEdit)
        SetWebLinkEdit(New DevExpress.XtraEditors.HyperLinkEdit)
        SetDeleteButton(New DevExpress.XtraEditors.SimpleButton)
        SetExportButton(New DevExpress.XtraEditors.SimpleButton)
        SetPrintButton(New DevExpress.XtraEditors.SimpleButton)
        ' The grid, its single view, fifteen columns and three repository editors are created
        ' here. The columns are attached to the view and the repositories to the grid only further
        ' down, once all of them exist.
        SetItemGrid(New DevExpress.XtraGrid.GridControl)
        SetItemGridView(New DevExpress.XtraGrid.Views.Grid.GridView)
        SetIdColumn(New DevExpress.XtraGrid.Columns.GridColumn)
        SetNameColumn(New DevExpress.XtraGrid.Columns.GridColumn)
        SetDateColumn(New DevExpress.XtraGrid.Columns.GridColumn)
        SetAmountColumn(New DevExpress.XtraGrid.Columns.GridColumn)
        SetStatusColumn(New DevExpress.XtraGrid.Columns.GridColumn)
        SetNetPriceColumn(New DevExpress.XtraGrid.Columns.GridColumn)
        SetTypeColumn(New DevExpress.XtraGrid.Columns.GridColumn)
        SetTextRepository(New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit)
        SetOwnerColumn(New DevExpress.XtraGrid.Columns.GridColumn)
        SetCalcRepository(New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit)
        SetNotesColumn(New DevExpress.XtraGrid.Columns.GridColumn)
        SetLookupRepository(New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
        SetLookupCollection(New DevExpress.Xpo.XPCollection(Me._components))
        SetTotalColumn(New DevExpress.XtraGrid.Columns.GridColumn)
        SetCodeColumn(New DevExpress.XtraGrid.Columns.GridColumn)
        SetRefColumn(New DevExpress.XtraGrid.Columns.GridColumn)
        SetLinkColumn(New DevExpress.XtraGrid.Columns.GridColumn)
        SetExtraColumn(New DevExpress.XtraGrid.Columns.GridColumn)
        SetDiscountColumn(New DevExpress.XtraGrid.Columns.GridColumn)
        SetTitleEdit(New DevExpress.XtraEditors.TextEdit)
        SetCodeEdit(New DevExpress.XtraEditors.TextEdit)
        SetDescriptionEdit(New DevExpress.XtraEditors.TextEdit)
        SetReportButton(New DevExpress.XtraEditors.SimpleButton)
        SetCancelButton(New DevExpress.XtraEditors.SimpleButton)
        SetSaveButton(New DevExpress.XtraEditors.SimpleButton)
        SetRefreshButton(New DevExpress.XtraEditors.SimpleButton)
        SetClientIdEdit(New DevExpress.XtraEditors.ButtonEdit)
        ' Layout groups and items start empty. Their Control, Location and Size are assigned
        ' below, and those locations are layout coordinates inside the root group's padded client
        ' area, not the pixel positions of the hosted controls.
        SetRootGroup(New DevExpress.XtraLayout.LayoutControlGroup)
        SetIdItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetDetailGroup(New DevExpress.XtraLayout.LayoutControlGroup)
        SetNameItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetDateItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetAmountItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetStatusItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetTypeItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetOwnerItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetNotesItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetCodeItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetRefItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetLinkItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetCloseItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetSpacerItem(New DevExpress.XtraLayout.EmptySpaceItem)
        SetLayoutGroupTwo(New DevExpress.XtraLayout.LayoutControlGroup)
        SetExtraItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetLastVisitLayout(New DevExpress.XtraLayout.LayoutControlItem)
        SetFidelityLayout(New DevExpress.XtraLayout.LayoutControlItem)
        SetLayoutGroupThree(New DevExpress.XtraLayout.LayoutControlGroup)
        SetApplyItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetReceiptSpeakerLayout(New DevExpress.XtraLayout.LayoutControlItem)
        SetTotalItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetLayoutGroupFive(New DevExpress.XtraLayout.LayoutControlGroup)
        SetWebLinkItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetRemarksItem(New DevExpress.XtraLayout.LayoutControlItem)
        SetStaffLayout(New DevExpress.XtraLayout.LayoutControlItem)
        SetSuspendedLayout(New DevExpress.XtraLayout.LayoutControlItem)
        SetDeleteRowLayout(New DevExpress.XtraLayout.LayoutControlItem)
        SetFidelityDownloadLayout(New DevExpress.XtraLayout.LayoutControlItem)
        ' Further XPO data sources, all registered with the container. FilteredView and
        ' FilterCollection receive an object type and MainSession below, and DetailCollection
        ' receives only a session.
        SetFilteredView(New DevExpress.Xpo.XPView(Me._components))
        SetFilterCollection(New DevExpress.Xpo.XPCollection(Me._components))
        SetCategoryCollection(New DevExpress.Xpo.XPCollection(Me._components))
        SetDetailCollection(New DevExpress.Xpo.XPCollection(Me._components))
        ' The flyout and its inner panel together host SelectionSource. The flyout is anchored to
        ' ApplyButton and added to the user control itself, not to MainLayout, so the layout
        ' engine never arranges it.
        SetFilterFlyout(New DevExpress.Utils.FlyoutPanel)
        SetFilterFlyoutControl(New DevExpress.Utils.FlyoutPanelControl)
        ' SelectionSource is a FiscalPrinterControl; in this method it is only given a font, Fill
        ' docking, a margin and a size inside the flyout's inner panel.
        SetSelectionSource(New FiscalPrinterControl)
        ' Puts every ISupportInitialize component into initialization mode, so the setters below
        ' are batched and interdependent settings (data sources, columns, repositories, layout
        ' items) are applied together. The EndInit calls near the end mirror this list in the same
        ' order, and each BeginInit needs its EndInit.
        CType(GetMainSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetReadSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetActiveView(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetMainCollection(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetMainLayout(), System.ComponentModel.ISupportInitialize).BeginInit()
        ' Paired with ResumeLayout(False) at the end, this stops MainLayout from recomputing its
        ' item arrangement after each of the many control and item assignments that follow.
        GetMainLayout().SuspendLayout()
        ' DevExpress editors keep their settings in a repository item exposed as Properties, so
        ' that object, not the editor control, is what enters initialization mode here and in the
        ' editor lines that follow.
        CType(GetStaffLookup().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetMainBarManager(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetStaffCollection(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetReceiptSpeakerCheck().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetRemarksEdit().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetWebLinkEdit().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetItemGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetItemGridView(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetTextRepository(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetCalcRepository(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetLookupRepository(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetLookupCollection(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetTitleEdit().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetCodeEdit().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetDescriptionEdit().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetClientIdEdit().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Every layout group and item also enters initialization mode, which keeps the layout tree
        ' from reacting to each Location and Size before all of its siblings have been assigned.
        CType(GetRootGroup(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetIdItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetDetailGroup(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetNameItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetDateItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetAmountItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetStatusItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetTypeItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetOwnerItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetNotesItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetCodeItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetRefItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetLinkItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetCloseItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetSpacerItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetLayoutGroupTwo(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetExtraItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetLastVisitLayout(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetFidelityLayout(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetLayoutGroupThree(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetApplyItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetReceiptSpeakerLayout(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetTotalItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetLayoutGroupFive(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetWebLinkItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetRemarksItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetStaffLayout(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetSuspendedLayout(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetDeleteRowLayout(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetFidelityDownloadLayout(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetFilteredView(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetFilterCollection(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetCategoryCollection(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetDetailCollection(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetFilterFlyout(), System.ComponentModel.ISupportInitialize).BeginInit()
        ' Both flyout panels suspend their own layout as well, since SelectionSource is docked
        ' inside the inner panel and would otherwise be resized before the panel sizes are set.
        GetFilterFlyout().SuspendLayout()
        CType(GetFilterFlyoutControl(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFilterFlyoutControl().SuspendLayout()
        ' The user control suspends last, so the docking of its direct children (MainLayout
        ' filling, plus the four bar dock controls) is resolved once, when layout resumes at the
        ' very end.
        Me.SuspendLayout()
        '
        'MainSession
        '
        GetMainSession().IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        ' Per-property modification tracking is switched off for MainSession; the assignment above
        ' leaves the non-persistent-change option at Nothing, so XPO's global default decides that
        ' behaviour.
        GetMainSession().TrackPropertiesModifications = False
        '
        'ReadSession
        '
        GetReadSession().IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        ' ReadSession receives exactly the same two settings as MainSession, so the two sessions
        ' differ only in which data sources are bound to them.
        GetReadSession().TrackPropertiesModifications = False
        '
        'ActiveView
        '
        GetActiveView().ObjectType = GetType(synoTro.dradeTor.articolo)
        ' ActiveView reads synoTro.dradeTor.articolo objects. Each of the thirteen ViewProperty
        ' entries pairs a result name with a property expression, applies no sorting, does not
        ' group and is fetched. Several result names reuse decoder keys that also appear as grid
        ' FieldNames and lookup columns, for example the first (IdColumn), third (DateColumn),
        ' seventh (LinkColumn) and eleventh (ExtraColumn).
        GetActiveView().Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
            New DevExpress.Xpo.ViewProperty(StringDecoder.GetString(1379107278), DevExpress.Xpo.SortDirection.None, StringDecoder.GetString(1379108139), False, True),
            New DevExpress.Xpo.ViewProperty(StringDecoder.GetString(1379127651), DevExpress.Xpo.SortDirection.None, StringDecoder.GetString(1379108151), False, True),
            New DevExpress.Xpo.ViewProperty(StringDecoder.GetString(1379137468), DevExpress.Xpo.SortDirection.None, StringDecoder.GetString(1379108104), False, True),
            New DevExpress.Xpo.ViewProperty(StringDecoder.GetString(1379137481), DevExpress.Xpo.SortDirection.None, StringDecoder.GetString(1379108124), False, True),
            New DevExpress.Xpo.ViewProperty(StringDecoder.GetString(1379136253), DevExpress.Xpo.SortDirection.None, StringDecoder.GetString(1379108215), False, True),
            New DevExpress.Xpo.ViewProperty(StringDecoder.GetString(1379108170), DevExpress.Xpo.SortDirection.None, StringDecoder.GetString(1379108188), False, True),
            New DevExpress.Xpo.ViewProperty(StringDecoder.GetString(1379108016), DevExpress.Xpo.SortDirection.None, StringDecoder.GetString(1379107975), False, True),
            New DevExpress.Xpo.ViewProperty(StringDecoder.GetString(1379107996), DevExpress.Xpo.SortDirection.None, StringDecoder.GetString(1379108083), False, True),
            New DevExpress.Xpo.ViewProperty(StringDecoder.GetString(1379108040), DevExpress.Xpo.SortDirection.None, StringDecoder.GetString(1379108063), False, True),
            New DevExpress.Xpo.ViewProperty(StringDecoder.GetString(1379107892), DevExpress.Xpo.SortDirection.None, StringDecoder.GetString(1379107854), False, True),
            New DevExpress.Xpo.ViewProperty(StringDecoder.GetString(1379107946), DevExpress.Xpo.SortDirection.None, StringDecoder.GetString(1379107905), False, True),
            New DevExpress.Xpo.ViewProperty(StringDecoder.GetString(1379107926), DevExpress.Xpo.SortDirection.None, StringDecoder.GetString(1379108784), False, True),
            New DevExpress.Xpo.ViewProperty(StringDecoder.GetString(1379108748), DevExpress.Xpo.SortDirection.None, StringDecoder.GetString(1379108765), False, True)})
        ' The view queries through MainSession, the same session that serves StaffCollection and
        ' LookupCollection.
        GetActiveView().Session = GetMainSession()
        ' Each query returns at most 100 rows, so a broad search is cut off at that count instead
        ' of loading the whole table. FilteredView further down uses a cap of 200.
        GetActiveView().TopReturnedRecords = 100
        '
        'MainCollection
        '
        GetMainCollection().ObjectType = GetType(synoTro.tmp.tmpDoc)
        ' MainCollection holds synoTro.tmp.tmpDoc objects and is the only source bound to
        ' ReadSession. It becomes ItemGrid's DataSource, so every grid row is a tmpDoc loaded
        ' through that session.
        GetMainCollection().Session = GetReadSession()
        '
        'StatusLabel
        '
        GetStatusLabel().Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 12.0!)
        ' Text is pushed to the right edge and centred vertically inside a fixed box. With
        ' AutoSizeMode None below, the label keeps its 216x19 size instead of shrinking to fit its
        ' text.
        GetStatusLabel().Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        GetStatusLabel().Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        GetStatusLabel().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        ' The position comes from its layout item. TotalItem sits at (79,0) inside
        ' LayoutGroupThree at (740,0); adding the root's 9-pixel padding and the item's 2-pixel
        ' inset gives 740+79+9+2 = 830 and 0+9+2 = 11. The size is the 220x23 item less 4 on each
        ' axis, 216x19.
        GetStatusLabel().Location = New System.Drawing.Point(830, 11)
        GetStatusLabel().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GetStatusLabel().Name = StringDecoder.GetString(1379108859)
        GetStatusLabel().Size = New System.Drawing.Size(216, 19)
        ' With MainLayout as StyleController, the label takes its default appearance from the
        ' layout control. Every DevExpress editor placed in the layout points to it the same way.
        GetStatusLabel().StyleController = GetMainLayout()
        GetStatusLabel().TabIndex = 3
        '
        'MainLayout
        '
        GetMainLayout().Controls.Add(GetFidelityPointsLabel())
        GetMainLayout().Controls.Add(GetFidelityButton())
        GetMainLayout().Controls.Add(GetDeleteRowButton())
        GetMainLayout().Controls.Add(GetSuspendedLabel())
        GetMainLayout().Controls.Add(GetStaffLookup())
        GetMainLayout().Controls.Add(GetLastVisitLabel())
        GetMainLayout().Controls.Add(GetReceiptSpeakerCheck())
        GetMainLayout().Controls.Add(GetCloseButton())
        GetMainLayout().Controls.Add(GetApplyButton())
        GetMainLayout().Controls.Add(GetRemarksEdit())
        GetMainLayout().Controls.Add(GetWebLinkEdit())
        GetMainLayout().Controls.Add(GetDeleteButton())
        GetMainLayout().Controls.Add(GetExportButton())
        GetMainLayout().Controls.Add(GetPrintButton())
        GetMainLayout().Controls.Add(GetItemGrid())
        GetMainLayout().Controls.Add(GetTitleEdit())
        GetMainLayout().Controls.Add(GetStatusLabel())
        GetMainLayout().Controls.Add(GetCodeEdit())
        GetMainLayout().Controls.Add(GetDescriptionEdit())
        GetMainLayout().Controls.Add(GetReportButton())
        GetMainLayout().Controls.Add(GetCancelButton())
        GetMainLayout().Controls.Add(GetSaveButton())
        GetMainLayout().Controls.Add(GetRefreshButton())
        GetMainLayout().Controls.Add(GetClientIdEdit())
        ' Fill docking gives MainLayout whatever space the bar dock controls leave. The user
        ' control is 1057x483 and the bottom dock takes 25, which leaves the 1057x458 set below.
        GetMainLayout().Dock = System.Windows.Forms.DockStyle.Fill
        GetMainLayout().Location = New System.Drawing.Point(0, 0)
        GetMainLayout().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GetMainLayout().Name = StringDecoder.GetString(1379106990)
        ' Only sets where the customization form opens at design time; the negative X does not
        ' affect runtime placement.
        GetMainLayout().OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-469, 264, 368, 612)
        ' The layout item that holds the focused control is highlighted, giving the user a visual
        ' cue of where typing will go.
        GetMainLayout().OptionsView.HighlightFocusedItem = True
        ' RootGroup becomes the top of the layout tree; every other group and item reaches
        ' MainLayout only through RootGroup's Items list.
        GetMainLayout().Root = GetRootGroup()
        GetMainLayout().Size = New System.Drawing.Size(1057, 458)
        GetMainLayout().TabIndex = 6
        GetMainLayout().Text = StringDecoder.GetString(1379106990)
        '
        'FidelityPointsLabel
        '
        GetFidelityPointsLabel().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        ' FidelityLayout sits at (0,41) in LayoutGroupTwo with a 97-pixel caption, so Y = 41+9+2 =
        ' 52 and X = 9+2+97+3 = 111. The width is 212-4-97-3 = 108 and the height is 17-4 = 13.
        GetFidelityPointsLabel().Location = New System.Drawing.Point(111, 52)
        GetFidelityPointsLabel().Name = StringDecoder.GetString(1379108817)
        GetFidelityPointsLabel().Size = New System.Drawing.Size(108, 13)
        GetFidelityPointsLabel().StyleController = GetMainLayout()
        GetFidelityPointsLabel().TabIndex = 18
        ' The same decoder key is used for LastVisitLabel's text, so both information labels start
        ' with the same text.
        GetFidelityPointsLabel().Text = StringDecoder.GetString(1379108647)
        '
        'FidelityButton
        '
        GetFidelityButton().AllowFocus = False
        ' AllowFocus is off, so clicking this icon button does not pull focus from the grid or
        ' from the editor being typed in. The image is centred and no text is set.
        GetFidelityButton().Image = LocalizedResources.ResourceImage120
        GetFidelityButton().ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        ' FidelityDownloadLayout sits at (740,46), and adding 11 on each axis gives (751,57). The
        ' 57x54 size is the item's 61x58 less the 4-pixel inset.
        GetFidelityButton().Location = New System.Drawing.Point(751, 57)
        GetFidelityButton().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GetFidelityButton().Name = StringDecoder.GetString(1379108667)
        GetFidelityButton().Padding = New System.Windows.Forms.Padding(6, 7, 6, 7)
        GetFidelityButton().Size = New System.Drawing.Size(57, 54)
        GetFidelityButton().StyleController = GetMainLayout()
        GetFidelityButton().TabIndex = 17
        GetFidelityButton().ToolTip = StringDecoder.GetString(1379108621)
        '
        'DeleteRowButton
        '
        GetDeleteRowButton().AllowFocus = False
        ' This uses the same icon-only pattern as FidelityButton: no focus, a centred image and a
        ' tooltip. DeleteRowLayout is at (801,46), so X = 801+11 = 812 and the width is 52-4 = 48.
        GetDeleteRowButton().Image = LocalizedResources.ResourceImage048
        GetDeleteRowButton().ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        GetDeleteRowButton().Location = New System.Drawing.Point(812, 57)
        GetDeleteRowButton().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GetDeleteRowButton().Name = StringDecoder.GetString(1379108713)
        GetDeleteRowButton().Padding = New System.Windows.Forms.Padding(6, 7, 6, 7)
        GetDeleteRowButton().Size = New System.Drawing.Size(48, 54)
        GetDeleteRowButton().StyleController = GetMainLayout()
        GetDeleteRowButton().TabIndex = 16
        GetDeleteRowButton().ToolTip = StringDecoder.GetString(1379108730)
        '
        'SuspendedLabel
        '
        GetSuspendedLabel().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        GetSuspendedLabel().Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 10.0!, System.Drawing.FontStyle.Bold)
        GetSuspendedLabel().ForeColor = System.Drawing.Color.Maroon
        ' SuspendedLayout is at (220,0) inside LayoutGroupFive at (212,0), so X = 212+220+9+2 =
        ' 443 and Y = 11. The 82x20 size is the 86x24 item less the inset.
        GetSuspendedLabel().Location = New System.Drawing.Point(443, 11)
        GetSuspendedLabel().Name = StringDecoder.GetString(1379108699)
        GetSuspendedLabel().Size = New System.Drawing.Size(82, 20)
        GetSuspendedLabel().TabIndex = 15
        GetSuspendedLabel().Text = StringDecoder.GetString(1379108522)
        GetSuspendedLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StaffLookup
        '
        GetStaffLookup().EnterMoveNextControl = True
        ' Enter moves focus to the next control in tab order. X is 559 because StaffLayout at 306
        ' inside LayoutGroupFive at 212 gives 518; adding 9 padding and 2 inset gives 529, then
        ' the auto-sized 25-pixel caption and 5-pixel gap bring it to 559.
        GetStaffLookup().Location = New System.Drawing.Point(559, 11)
        ' The editor's context menu is provided through the bar manager, the same manager that
        ' owns the status bar.
        GetStaffLookup().MenuManager = GetMainBarManager()
        GetStaffLookup().Name = StringDecoder.GetString(1379108537)
        ' A single combo button opens the dropdown list of staff rows.
        GetStaffLookup().Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Two dropdown columns, 36 and 63 pixels wide, each showing a field under the same key as
        ' its caption. The second uses the same key as DateColumn's FieldName and the third
        ' ActiveView property.
        GetStaffLookup().Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379133526), StringDecoder.GetString(1379133526), 36, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379137468), StringDecoder.GetString(1379137468), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        ' List rows come from StaffCollection, which holds synoTro.dradeTor.staff objects from
        ' MainSession. DisplayMember picks the text shown in the box and ValueMember picks what
        ' EditValue holds; the ValueMember key is also used by LookupRepository.
        GetStaffLookup().Properties.DataSource = GetStaffCollection()
        GetStaffLookup().Properties.DisplayMember = StringDecoder.GetString(1379108486)
        GetStaffLookup().Properties.ValueMember = StringDecoder.GetString(1379106980)
        ' The width of 188 is StaffLayout's 222 less the 4-pixel inset, the 25-pixel caption and
        ' the 5-pixel gap: 222-4-25-5 = 188.
        GetStaffLookup().Size = New System.Drawing.Size(188, 20)
        GetStaffLookup().StyleController = GetMainLayout()
        GetStaffLookup().TabIndex = 14
        '
        'MainBarManager
        '
        GetMainBarManager().Bars.AddRange(New DevExpress.XtraBars.Bar() {GetToolBar()})
        GetMainBarManager().DockControls.Add(GetTopDock())
        GetMainBarManager().DockControls.Add(GetBottomDock())
        GetMainBarManager().DockControls.Add(GetLeftDock())
        GetMainBarManager().DockControls.Add(GetRightDock())
        ' The manager is attached to this user control, so its dock controls sit along this
        ' control's edges.
        GetMainBarManager().Form = Me
        GetMainBarManager().Items.AddRange(New DevExpress.XtraBars.BarItem() {GetStatusItemOne(), GetStatusItemTwo(), GetStatusItemThree(), GetStatusItemFour()})
        ' Item Ids run from 0 to 3, so MaxItemId 4 is the next free Id. Keeping it above the
        ' highest Id in use prevents a new item from reusing an existing Id.
        GetMainBarManager().MaxItemId = 4
        ' Marking ToolBar as StatusBar gives it status-bar behaviour, which matches its
        ' bottom-only docking and whole-row width set below.
        GetMainBarManager().StatusBar = GetToolBar()
        '
        'ToolBar
        '
        GetToolBar().BarName = StringDecoder.GetString(1379108511)
        ' The bar may dock only at the bottom and starts in column 0, row 0 of the bottom dock.
        GetToolBar().CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        GetToolBar().DockCol = 0
        GetToolBar().DockRow = 0
        GetToolBar().DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        ' Links place the four static items on the bar in the order One to Four. Items live in the
        ' manager's Items list; these links decide what the bar actually shows.
        GetToolBar().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(GetStatusItemOne()), New DevExpress.XtraBars.LinkPersistInfo(GetStatusItemTwo()), New DevExpress.XtraBars.LinkPersistInfo(GetStatusItemThree()), New DevExpress.XtraBars.LinkPersistInfo(GetStatusItemFour())})
        ' The bar shows no quick-customization button or drag border, and UseWholeRow stretches it
        ' across the full width of the bottom dock.
        GetToolBar().OptionsBar.AllowQuickCustomization = False
        GetToolBar().OptionsBar.DrawDragBorder = False
        GetToolBar().OptionsBar.UseWholeRow = True
        GetToolBar().Text = StringDecoder.GetString(1379108511)
        '
        'StatusItemOne
        '
        GetStatusItemOne().Caption = StringDecoder.GetString(1379108590)
        ' Each static item gets a fixed Id from 0 to 3 and a left-aligned caption. The Ids must
        ' stay unique and below MaxItemId.
        GetStatusItemOne().Id = 0
        GetStatusItemOne().Name = StringDecoder.GetString(1379108560)
        GetStatusItemOne().TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusItemTwo
        '
        GetStatusItemTwo().Caption = StringDecoder.GetString(1379108391)
        GetStatusItemTwo().Id = 1
        GetStatusItemTwo().Name = StringDecoder.GetString(1379108408)
        GetStatusItemTwo().TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusItemThree
        '
        GetStatusItemThree().Caption = StringDecoder.GetString(1379108367)
        GetStatusItemThree().Id = 2
        GetStatusItemThree().Name = StringDecoder.GetString(1379108460)
        GetStatusItemThree().TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusItemFour
        '
        GetStatusItemFour().Caption = StringDecoder.GetString(1379108419)
        GetStatusItemFour().Id = 3
        GetStatusItemFour().Name = StringDecoder.GetString(1379108443)
        GetStatusItemFour().TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TopDock
        '
        GetTopDock().CausesValidation = False
        ' Dock controls do not cause validation, so clicking the bar area does not trigger
        ' validation of the editor that currently has focus. The top dock has zero height because
        ' the only bar docks at the bottom.
        GetTopDock().Dock = System.Windows.Forms.DockStyle.Top
        GetTopDock().Location = New System.Drawing.Point(0, 0)
        GetTopDock().Size = New System.Drawing.Size(1057, 0)
        '
        'BottomDock
        '
        GetBottomDock().CausesValidation = False
        GetBottomDock().Dock = System.Windows.Forms.DockStyle.Bottom
        ' The bottom dock starts at Y 458, directly under MainLayout's 458-pixel height, and is 25
        ' high; 458+25 = 483, the user control's height.
        GetBottomDock().Location = New System.Drawing.Point(0, 458)
        GetBottomDock().Size = New System.Drawing.Size(1057, 25)
        '
        'LeftDock
        '
        GetLeftDock().CausesValidation = False
        ' The left and right docks have zero width because no bar is docked on those edges.
        GetLeftDock().Dock = System.Windows.Forms.DockStyle.Left
        GetLeftDock().Location = New System.Drawing.Point(0, 0)
        GetLeftDock().Size = New System.Drawing.Size(0, 458)
        '
        'RightDock
        '
        GetRightDock().CausesValidation = False
        GetRightDock().Dock = System.Windows.Forms.DockStyle.Right
        GetRightDock().Location = New System.Drawing.Point(1057, 0)
        GetRightDock().Size = New System.Drawing.Size(0, 458)
        '
        'StaffCollection
        '
        GetStaffCollection().ObjectType = GetType(synoTro.dradeTor.staff)
        ' Staff objects load through MainSession, which also backs LookupCollection and
        ' ActiveView.
        GetStaffCollection().Session = GetMainSession()
        '
        'LastVisitLabel
        '
        GetLastVisitLabel().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        ' This follows the same placement rule as FidelityPointsLabel, one row higher.
        ' LastVisitLayout at (0,24) gives Y = 24+11 = 35, with the same X of 111 and width of 108.
        GetLastVisitLabel().Location = New System.Drawing.Point(111, 35)
        GetLastVisitLabel().Name = StringDecoder.GetString(1379109294)
        GetLastVisitLabel().Size = New System.Drawing.Size(108, 13)
        GetLastVisitLabel().StyleController = GetMainLayout()
        GetLastVisitLabel().TabIndex = 13
        GetLastVisitLabel().Text = StringDecoder.GetString(1379108647)
        '
        'ReceiptSpeakerCheck
        '
        GetReceiptSpeakerCheck().Location = New System.Drawing.Point(830, 34)
        GetReceiptSpeakerCheck().MenuManager = GetMainBarManager()
        GetReceiptSpeakerCheck().Name = StringDecoder.GetString(1379109252)
        GetReceiptSpeakerCheck().Properties.Caption = StringDecoder.GetString(1379109345)
        ' The check glyph is drawn to the right of the caption instead of the left.
        GetReceiptSpeakerCheck().Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        GetReceiptSpeakerCheck().Size = New System.Drawing.Size(216, 19)
        GetReceiptSpeakerCheck().StyleController = GetMainLayout()
        GetReceiptSpeakerCheck().TabIndex = 12
        ' Tab skips this check box, so keyboard entry moves between the editors only.
        GetReceiptSpeakerCheck().TabStop = False
        '
        'CloseButton
        '
        GetCloseButton().Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 12.0!)
        ' UseFont makes the 12-point font override the appearance supplied by the style
        ' controller; without it the font assignment has no visible effect.
        GetCloseButton().Appearance.Options.UseFont = True
        GetCloseButton().Image = LocalizedResources.ResourceImage063
        GetCloseButton().ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        ' CloseItem sits at (517,356) with 10 pixels of left spacing, so X = 517+9+2+10 = 538 and
        ' Y = 356+11 = 367. The width is 105-4-10 = 91 and the height is 84-4 = 80.
        GetCloseButton().Location = New System.Drawing.Point(538, 367)
        GetCloseButton().Name = StringDecoder.GetString(1379109368)
        GetCloseButton().Size = New System.Drawing.Size(91, 80)
        GetCloseButton().StyleController = GetMainLayout()
        GetCloseButton().TabIndex = 11
        GetCloseButton().Text = StringDecoder.GetString(1379109323)
        '
        'ApplyButton
        '
        GetApplyButton().Image = LocalizedResources.ResourceImage083
        GetApplyButton().ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        GetApplyButton().Location = New System.Drawing.Point(751, 11)
        GetApplyButton().Name = StringDecoder.GetString(1379109337)
        GetApplyButton().Size = New System.Drawing.Size(75, 42)
        GetApplyButton().StyleController = GetMainLayout()
        ' The SuperTip is built from a title item and a text item indented 6 pixels. They are
        ' added in that order, so the title shows first.
        ToolTipTitleItem1.Text = StringDecoder.GetString(1379109158)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = StringDecoder.GetString(1379109170)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        ' ApplyButton is also the OwnerControl of FilterFlyout further down. It sits at (751,11)
        ' in ApplyItem, is 75x42 (the 79x46 item less the inset) and Tab skips it.
        GetApplyButton().SuperTip = SuperToolTip1
        GetApplyButton().TabIndex = 10
        GetApplyButton().TabStop = False
        '
        'RemarksEdit
        '
        GetRemarksEdit().Location = New System.Drawing.Point(223, 35)
        GetRemarksEdit().Name = StringDecoder.GetString(1379109244)
        ' Remarks are shown read-only and Tab skips them. The 524x76 size fills RemarksItem's
        ' 528x80 less the inset, at (223,35) = (212+11, 24+11).
        GetRemarksEdit().Properties.ReadOnly = True
        GetRemarksEdit().Size = New System.Drawing.Size(524, 76)
        GetRemarksEdit().StyleController = GetMainLayout()
        GetRemarksEdit().TabIndex = 9
        GetRemarksEdit().TabStop = False
        '
        'WebLinkEdit
        '
        GetWebLinkEdit().Location = New System.Drawing.Point(223, 11)
        GetWebLinkEdit().Name = StringDecoder.GetString(1379109196)
        GetWebLinkEdit().Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        GetWebLinkEdit().Size = New System.Drawing.Size(216, 18)
        GetWebLinkEdit().StyleController = GetMainLayout()
        GetWebLinkEdit().TabIndex = 8
        ' Tab skips the hyperlink editor. It fills the first cell of LayoutGroupFive, so it is
        ' placed at (223,11).
        GetWebLinkEdit().TabStop = False
        '
        'DeleteButton
        '
        GetDeleteButton().Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 12.0!)
        GetDeleteButton().Appearance.Options.UseFont = True
        ' The image is fetched from this control's resources under a decoder key and cast to
        ' Image. ResourceManager.GetObject returns Nothing for an unknown key, which would leave
        ' the button without an image.
        GetDeleteButton().Image = CType(resources.GetObject(StringDecoder.GetString(1379109027)), System.Drawing.Image)
        GetDeleteButton().ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        ' LinkItem sits at (178,356), giving (189,367). The 110x80 size is the 114x84 item less
        ' the inset.
        GetDeleteButton().Location = New System.Drawing.Point(189, 367)
        GetDeleteButton().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GetDeleteButton().Name = StringDecoder.GetString(1379109051)
        GetDeleteButton().Padding = New System.Windows.Forms.Padding(6, 7, 6, 7)
        GetDeleteButton().Size = New System.Drawing.Size(110, 80)
        GetDeleteButton().StyleController = GetMainLayout()
        GetDeleteButton().TabIndex = 4
        GetDeleteButton().Text = StringDecoder.GetString(1379109005)
        '
        'ExportButton
        '
        GetExportButton().Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 12.0!)
        GetExportButton().Appearance.Options.UseFont = True
        GetExportButton().Image = CType(resources.GetObject(StringDecoder.GetString(1379109018)), System.Drawing.Image)
        GetExportButton().ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        ' RefItem sits at (292,356), giving (303,367) and a size of 116-4 = 112 wide.
        GetExportButton().Location = New System.Drawing.Point(303, 367)
        GetExportButton().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GetExportButton().Name = StringDecoder.GetString(1379109103)
        ' Export and Print use 12 pixels of left padding, against 6 for the other buttons, which
        ' shifts their content slightly to the right.
        GetExportButton().Padding = New System.Windows.Forms.Padding(12, 7, 6, 7)
        GetExportButton().Size = New System.Drawing.Size(112, 80)
        GetExportButton().StyleController = GetMainLayout()
        GetExportButton().TabIndex = 5
        GetExportButton().Text = StringDecoder.GetString(1379109114)
        '
        'PrintButton
        '
        GetPrintButton().Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 12.0!)
        GetPrintButton().Appearance.Options.UseFont = True
        GetPrintButton().Image = CType(resources.GetObject(StringDecoder.GetString(1379109060)), System.Drawing.Image)
        GetPrintButton().ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        ' CodeItem sits at (408,356), giving (419,367) and a width of 109-4 = 105.
        GetPrintButton().Location = New System.Drawing.Point(419, 367)
        GetPrintButton().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GetPrintButton().Name = StringDecoder.GetString(1379109083)
        GetPrintButton().Padding = New System.Windows.Forms.Padding(12, 7, 6, 7)
        GetPrintButton().Size = New System.Drawing.Size(105, 80)
        GetPrintButton().StyleController = GetMainLayout()
        GetPrintButton().TabIndex = 6
        GetPrintButton().Text = StringDecoder.GetString(1379108904)
        '
        'ItemGrid
        '
        GetItemGrid().Cursor = System.Windows.Forms.Cursors.Default
        ' The grid binds to MainCollection, so its rows are tmpDoc objects from ReadSession, while
        ' the values offered by the Notes column's lookup come from LookupCollection in
        ' MainSession.
        GetItemGrid().DataSource = GetMainCollection()
        GetItemGrid().EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        ' The position (11,115) and size 1035x248 are AmountItem's (0,104) and 1039x252, after the
        ' 9-pixel padding and 2-pixel inset.
        GetItemGrid().Location = New System.Drawing.Point(11, 115)
        GetItemGrid().MainView = GetItemGridView()
        GetItemGrid().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GetItemGrid().Name = StringDecoder.GetString(1379114515)
        ' The three repository editors are registered with the grid here so the columns below can
        ' use them through ColumnEdit. All three that the columns reference are in this list.
        GetItemGrid().RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {GetLookupRepository(), GetTextRepository(), GetCalcRepository()})
        GetItemGrid().Size = New System.Drawing.Size(1035, 248)
        GetItemGrid().TabIndex = 2
        ' ItemGridView is both the MainView and the only entry in ViewCollection.
        GetItemGrid().ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GetItemGridView()})
        '
        'ItemGridView
        '
        GetItemGridView().Appearance.HeaderPanel.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 10.0!)
        ' Header and row text use 10-point fonts, and UseFont is set for each so those fonts take
        ' effect over the defaults.
        GetItemGridView().Appearance.HeaderPanel.Options.UseFont = True
        GetItemGridView().Appearance.Row.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 10.0!)
        GetItemGridView().Appearance.Row.Options.UseFont = True
        ' Fifteen columns are added, but only the eight that set Visible appear. On screen the
        ' order follows VisibleIndex (Name 0, Date 1, NetPrice 2, Type 3, Owner 4, Discount 5,
        ' Notes 6, Ref 7), not this array order. Id, Amount, Status, Total, Code, Link and Extra
        ' stay in the Columns collection without being shown.
        GetItemGridView().Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GetIdColumn(), GetNameColumn(), GetDateColumn(), GetAmountColumn(), GetStatusColumn(), GetNetPriceColumn(), GetTypeColumn(), GetOwnerColumn(), GetNotesColumn(), GetTotalColumn(), GetCodeColumn(), GetRefColumn(), GetLinkColumn(), GetExtraColumn(), GetDiscountColumn()})
        GetItemGridView().GridControl = GetItemGrid()
        GetItemGridView().Name = StringDecoder.GetString(1379114596)
        ' The grid never adds rows itself but lets rows be deleted, and cells are edited in place
        ' rather than in a separate form.
        GetItemGridView().OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        GetItemGridView().OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        GetItemGridView().OptionsBehavior.EditingMode = DevExpress.XtraGrid.Views.Grid.GridEditingMode.Inplace
        ' With the group panel hidden, users have no area to drag headers into for grouping.
        GetItemGridView().OptionsView.ShowGroupPanel = False
        '
        'IdColumn
        '
        GetIdColumn().FieldName = StringDecoder.GetString(1379107278)
        ' The FieldName uses the same key as the first ActiveView property. The column sets no
        ' Visible or VisibleIndex, so it stays hidden.
        GetIdColumn().Name = StringDecoder.GetString(1379108923)
        '
        'NameColumn
        '
        GetNameColumn().FieldName = StringDecoder.GetString(1379127651)
        ' The Name column is shown first and is read-only; AllowEdit False blocks in-place editing
        ' for this column alone while the others stay editable.
        GetNameColumn().Name = StringDecoder.GetString(1379108870)
        GetNameColumn().OptionsColumn.AllowEdit = False
        GetNameColumn().Visible = True
        GetNameColumn().VisibleIndex = 0
        GetNameColumn().Width = 119
        '
        'DateColumn
        '
        GetDateColumn().FieldName = StringDecoder.GetString(1379137468)
        ' The Date column is the widest at 534 pixels. Its field key is shared with the second
        ' StaffLookup column and the second LookupRepository column.
        GetDateColumn().Name = StringDecoder.GetString(1379108890)
        GetDateColumn().Visible = True
        GetDateColumn().VisibleIndex = 1
        GetDateColumn().Width = 534
        '
        'AmountColumn
        '
        GetAmountColumn().FieldName = StringDecoder.GetString(1379108977)
        GetAmountColumn().Name = StringDecoder.GetString(1379108990)
        '
        'StatusColumn
        '
        GetStatusColumn().FieldName = StringDecoder.GetString(1379108944)
        GetStatusColumn().Name = StringDecoder.GetString(1379108958)
        ' A width is set but the column is never made visible, so the 96 pixels matter only if the
        ' column is shown later.
        GetStatusColumn().Width = 96
        '
        'NetPriceColumn
        '
        GetNetPriceColumn().Caption = StringDecoder.GetString(1379109809)
        ' NetPrice, Type and Ref all use the same numeric display-format key, so their values are
        ' formatted alike. DisplayFormat changes only how a value is shown, not what is stored.
        GetNetPriceColumn().DisplayFormat.FormatString = StringDecoder.GetString(1379109762)
        GetNetPriceColumn().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GetNetPriceColumn().FieldName = StringDecoder.GetString(1379109773)
        GetNetPriceColumn().Name = StringDecoder.GetString(1379109861)
        GetNetPriceColumn().Visible = True
        GetNetPriceColumn().VisibleIndex = 2
        '
        'TypeColumn
        '
        GetTypeColumn().ColumnEdit = GetTextRepository()
        ' The Type column edits through TextRepository, a text box restricted by a numeric mask,
        ' while its display format matches NetPrice and Ref.
        GetTypeColumn().DisplayFormat.FormatString = StringDecoder.GetString(1379109762)
        GetTypeColumn().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GetTypeColumn().FieldName = StringDecoder.GetString(1379109886)
        GetTypeColumn().Name = StringDecoder.GetString(1379109843)
        GetTypeColumn().Visible = True
        GetTypeColumn().VisibleIndex = 3
        GetTypeColumn().Width = 83
        '
        'TextRepository
        '
        GetTextRepository().AutoHeight = False
        ' AutoHeight False lets the grid row decide the editor's height. The Numeric mask rejects
        ' typed characters that do not form a number.
        GetTextRepository().Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        GetTextRepository().Name = StringDecoder.GetString(1379109673)
        '
        'OwnerColumn
        '
        GetOwnerColumn().ColumnEdit = GetCalcRepository()
        ' The Owner column edits through CalcRepository, so editing a cell opens a calculator
        ' dropdown.
        GetOwnerColumn().FieldName = StringDecoder.GetString(1379109689)
        GetOwnerColumn().Name = StringDecoder.GetString(1379109635)
        GetOwnerColumn().Visible = True
        GetOwnerColumn().VisibleIndex = 4
        GetOwnerColumn().Width = 80
        '
        'CalcRepository
        '
        GetCalcRepository().AutoHeight = False
        ' The combo button opens the calculator. The display format and the EditMask use different
        ' decoder keys; the EditMask key is the same one that Discount uses as its display format.
        GetCalcRepository().Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        GetCalcRepository().DisplayFormat.FormatString = StringDecoder.GetString(1379109646)
        GetCalcRepository().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GetCalcRepository().Mask.EditMask = StringDecoder.GetString(1379127477)
        GetCalcRepository().Name = StringDecoder.GetString(1379109657)
        '
        'NotesColumn
        '
        GetNotesColumn().Caption = StringDecoder.GetString(1379109751)
        ' The Notes column edits through LookupRepository, so the cell stores the ValueMember of
        ' the chosen synoTro.dradeTor.codiceIVA row and displays its DisplayMember.
        GetNotesColumn().ColumnEdit = GetLookupRepository()
        GetNotesColumn().FieldName = StringDecoder.GetString(1379109697)
        GetNotesColumn().Name = StringDecoder.GetString(1379109709)
        GetNotesColumn().Visible = True
        GetNotesColumn().VisibleIndex = 6
        GetNotesColumn().Width = 57
        '
        'LookupRepository
        '
        GetLookupRepository().AutoHeight = False
        GetLookupRepository().Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Three dropdown columns, 39, 63 and 67 pixels wide. The first and third are numeric and
        ' right-aligned, and the middle one uses the same key as DateColumn's FieldName.
        GetLookupRepository().Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379109722), StringDecoder.GetString(1379109542), 39, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379137468), StringDecoder.GetString(1379137468), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379109557), StringDecoder.GetString(1379109557), 67, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        ' Lookup rows are the synoTro.dradeTor.codiceIVA objects held by LookupCollection, which
        ' loads through MainSession.
        GetLookupRepository().DataSource = GetLookupCollection()
        GetLookupRepository().DisplayMember = StringDecoder.GetString(1379109511)
        GetLookupRepository().Name = StringDecoder.GetString(1379107288)
        GetLookupRepository().ValueMember = StringDecoder.GetString(1379106980)
        '
        'LookupCollection
        '
        GetLookupCollection().ObjectType = GetType(synoTro.dradeTor.codiceIVA)
        GetLookupCollection().Session = GetMainSession()
        '
        'TotalColumn
        '
        GetTotalColumn().FieldName = StringDecoder.GetString(1379123619)
        ' The Total and Code columns have only a FieldName and a Name, so both stay hidden.
        GetTotalColumn().Name = StringDecoder.GetString(1379109529)
        '
        'CodeColumn
        '
        GetCodeColumn().FieldName = StringDecoder.GetString(1379109608)
        GetCodeColumn().Name = StringDecoder.GetString(1379109622)
        '
        'RefColumn
        '
        GetRefColumn().DisplayFormat.FormatString = StringDecoder.GetString(1379109762)
        GetRefColumn().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GetRefColumn().FieldName = StringDecoder.GetString(1379109577)
        GetRefColumn().Name = StringDecoder.GetString(1379109594)
        GetRefColumn().Visible = True
        GetRefColumn().VisibleIndex = 7
        GetRefColumn().Width = 126
        '
        'LinkColumn
        '
        GetLinkColumn().FieldName = StringDecoder.GetString(1379108016)
        ' The Link and Extra columns are hidden. Their FieldName keys match the seventh and
        ' eleventh ActiveView properties.
        GetLinkColumn().Name = StringDecoder.GetString(1379109424)
        '
        'ExtraColumn
        '
        GetExtraColumn().FieldName = StringDecoder.GetString(1379107946)
        GetExtraColumn().Name = StringDecoder.GetString(1379109384)
        '
        'DiscountColumn
        '
        GetDiscountColumn().DisplayFormat.FormatString = StringDecoder.GetString(1379127477)
        GetDiscountColumn().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        ' The Discount column is shown at index 5, between Owner and Notes, even though it comes
        ' last in the Columns array.
        GetDiscountColumn().FieldName = StringDecoder.GetString(1379111008)
        GetDiscountColumn().Name = StringDecoder.GetString(1379109472)
        GetDiscountColumn().Visible = True
        GetDiscountColumn().VisibleIndex = 5
        '
        'TitleEdit
        '
        GetTitleEdit().EnterMoveNextControl = True
        ' StatusItem sits at (0,58) with its caption on top. Y = 58+11 = 69, plus the 13-pixel
        ' caption and a 3-pixel gap, gives 85. The width is 212-4 = 208 and the height is
        ' 46-4-13-3 = 26.
        GetTitleEdit().Location = New System.Drawing.Point(11, 85)
        GetTitleEdit().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GetTitleEdit().Name = StringDecoder.GetString(1379109488)
        GetTitleEdit().Properties.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 12.0!)
        GetTitleEdit().Properties.Appearance.Options.UseFont = True
        GetTitleEdit().Size = New System.Drawing.Size(208, 26)
        GetTitleEdit().StyleController = GetMainLayout()
        ' TabIndex 0 puts this editor first in MainLayout's tab order, and EnterMoveNextControl
        ' lets Enter advance from it.
        GetTitleEdit().TabIndex = 0
        '
        'CodeEdit
        '
        GetCodeEdit().EnterMoveNextControl = True
        GetCodeEdit().Location = New System.Drawing.Point(863, 409)
        GetCodeEdit().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GetCodeEdit().Name = StringDecoder.GetString(1379109443)
        GetCodeEdit().Properties.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 12.0!)
        GetCodeEdit().Properties.Appearance.Options.UseFont = True
        GetCodeEdit().Size = New System.Drawing.Size(171, 26)
        GetCodeEdit().StyleController = GetMainLayout()
        GetCodeEdit().TabIndex = 3
        '
        'DescriptionEdit
        '
        GetDescriptionEdit().EnterMoveNextControl = True
        ' DescriptionEdit sits 30 pixels above CodeEdit (Y 379 against 409) because NameItem and
        ' DateItem are stacked at Y 0 and 30 inside DetailGroup.
        GetDescriptionEdit().Location = New System.Drawing.Point(863, 379)
        GetDescriptionEdit().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GetDescriptionEdit().Name = StringDecoder.GetString(1379109462)
        GetDescriptionEdit().Properties.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 12.0!)
        GetDescriptionEdit().Properties.Appearance.Options.UseFont = True
        GetDescriptionEdit().Size = New System.Drawing.Size(171, 26)
        GetDescriptionEdit().StyleController = GetMainLayout()
        GetDescriptionEdit().TabIndex = 2
        '
        'ReportButton
        '
        GetReportButton().AllowFocus = False
        GetReportButton().Image = LocalizedResources.ResourceImage004
        GetReportButton().ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        ' NotesItem sits at (853,46), giving (864,57). The size is 62-4 by 58-4.
        GetReportButton().Location = New System.Drawing.Point(864, 57)
        GetReportButton().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GetReportButton().Name = StringDecoder.GetString(1379110316)
        GetReportButton().Size = New System.Drawing.Size(58, 54)
        GetReportButton().StyleController = GetMainLayout()
        GetReportButton().TabIndex = 4
        GetReportButton().TabStop = False
        GetReportButton().ToolTip = StringDecoder.GetString(1379110274)
        '
        'CancelButton
        '
        GetCancelButton().AllowFocus = False
        ' The image comes from this control's resources. OwnerItem at (915,46) places the button
        ' at (926,57).
        GetCancelButton().Image = CType(resources.GetObject(StringDecoder.GetString(1379110297)), System.Drawing.Image)
        GetCancelButton().ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        GetCancelButton().Location = New System.Drawing.Point(926, 57)
        GetCancelButton().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GetCancelButton().Name = StringDecoder.GetString(1379110383)
        GetCancelButton().Padding = New System.Windows.Forms.Padding(6, 7, 6, 7)
        GetCancelButton().Size = New System.Drawing.Size(58, 54)
        GetCancelButton().StyleController = GetMainLayout()
        GetCancelButton().TabIndex = 2
        ' Cancel uses the same tooltip key as ReportButton.
        GetCancelButton().ToolTip = StringDecoder.GetString(1379110274)
        '
        'SaveButton
        '
        GetSaveButton().AllowFocus = False
        ' Save is the only top-row button with text, in 14-point bold. The MinimumSize height of
        ' 54 equals TypeItem's 58 less the inset, so the layout cannot squeeze it shorter.
        GetSaveButton().Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 14.0!, System.Drawing.FontStyle.Bold)
        GetSaveButton().Appearance.Options.UseFont = True
        GetSaveButton().Location = New System.Drawing.Point(988, 57)
        GetSaveButton().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GetSaveButton().MinimumSize = New System.Drawing.Size(0, 54)
        GetSaveButton().Name = StringDecoder.GetString(1379110399)
        GetSaveButton().Padding = New System.Windows.Forms.Padding(6, 7, 6, 7)
        GetSaveButton().Size = New System.Drawing.Size(58, 54)
        GetSaveButton().StyleController = GetMainLayout()
        GetSaveButton().TabIndex = 1
        GetSaveButton().TabStop = False
        GetSaveButton().Text = StringDecoder.GetString(1379110347)
        GetSaveButton().ToolTip = StringDecoder.GetString(1379110357)
        '
        'RefreshButton
        '
        GetRefreshButton().Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 12.0!)
        GetRefreshButton().Appearance.Options.UseFont = True
        GetRefreshButton().Appearance.Options.UseTextOptions = True
        GetRefreshButton().Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GetRefreshButton().Image = CType(resources.GetObject(StringDecoder.GetString(1379110193)), System.Drawing.Image)
        GetRefreshButton().Location = New System.Drawing.Point(11, 367)
        GetRefreshButton().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        ' The width is held between 128 and 152. IdItem is 178 wide, and 178-4 = 174 exceeds the
        ' maximum, so the button stays 152 wide and the rest of the item is left empty.
        GetRefreshButton().MaximumSize = New System.Drawing.Size(152, 0)
        GetRefreshButton().MinimumSize = New System.Drawing.Size(128, 0)
        GetRefreshButton().Name = StringDecoder.GetString(1379110150)
        GetRefreshButton().Padding = New System.Windows.Forms.Padding(6, 7, 6, 7)
        GetRefreshButton().Size = New System.Drawing.Size(152, 80)
        GetRefreshButton().StyleController = GetMainLayout()
        GetRefreshButton().TabIndex = 3
        GetRefreshButton().Text = StringDecoder.GetString(1379110169)
        '
        'ClientIdEdit
        '
        GetClientIdEdit().EnterMoveNextControl = True
        ' ExtraItem gives the editor a 97-pixel caption, so X = 9+2+97+3 = 111 and the width is
        ' 212-4-97-3 = 108.
        GetClientIdEdit().Location = New System.Drawing.Point(111, 11)
        GetClientIdEdit().Name = StringDecoder.GetString(1379110261)
        GetClientIdEdit().Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        GetClientIdEdit().Size = New System.Drawing.Size(108, 20)
        GetClientIdEdit().StyleController = GetMainLayout()
        GetClientIdEdit().TabIndex = 7
        '
        'RootGroup
        '
        GetRootGroup().CustomizationFormText = StringDecoder.GetString(1379110214)
        ' The group's indents stay in effect although its border is hidden, so the 9-pixel padding
        ' set below still separates the items from the control's edge.
        GetRootGroup().EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        GetRootGroup().GroupBordersVisible = False
        ' These are the root's direct children. The top band is 104 high (LayoutGroupTwo plus
        ' StatusItem on the left, LayoutGroupFive in the middle, LayoutGroupThree plus the icon
        ' strip on the right), the grid item is 252 and the bottom row is 84: 104+252+84 = 440,
        ' the inner height.
        GetRootGroup().Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {GetIdItem(), GetDetailGroup(), GetAmountItem(), GetStatusItem(), GetTypeItem(), GetOwnerItem(), GetNotesItem(), GetCodeItem(), GetRefItem(), GetLinkItem(), GetCloseItem(), GetSpacerItem(), GetLayoutGroupTwo(), GetLayoutGroupThree(), GetLayoutGroupFive(), GetDeleteRowLayout(), GetFidelityDownloadLayout()})
        GetRootGroup().Location = New System.Drawing.Point(0, 0)
        GetRootGroup().Name = StringDecoder.GetString(1379110214)
        ' The padding is 9 pixels on every side, so the children share 1057-18 = 1039 by 458-18 =
        ' 440. Every control location in this method includes this 9-pixel offset.
        GetRootGroup().Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 9, 9)
        GetRootGroup().Size = New System.Drawing.Size(1057, 458)
        GetRootGroup().Text = StringDecoder.GetString(1379110214)
        GetRootGroup().TextVisible = False
        '
        'IdItem
        '
        GetIdItem().Control = GetRefreshButton()
        ' IdItem holds RefreshButton at the left end of the bottom row, (0,356), 178x84.
        GetIdItem().CustomizationFormText = StringDecoder.GetString(1379110227)
        GetIdItem().Location = New System.Drawing.Point(0, 356)
        GetIdItem().MinSize = New System.Drawing.Size(117, 49)
        GetIdItem().Name = StringDecoder.GetString(1379110227)
        GetIdItem().Size = New System.Drawing.Size(178, 84)
        ' With Custom size constraints the MinSize is enforced, so the item can shrink to 117x49
        ' but no further.
        GetIdItem().SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        GetIdItem().Text = StringDecoder.GetString(1379110227)
        GetIdItem().TextSize = New System.Drawing.Size(0, 0)
        GetIdItem().TextToControlDistance = 0
        ' The caption is hidden and its TextSize is zero, so the whole item area goes to the
        ' control. Every caption-less item below follows the same pattern.
        GetIdItem().TextVisible = False
        '
        'DetailGroup
        '
        GetDetailGroup().CustomizationFormText = StringDecoder.GetString(1379110050)
        ' DetailGroup stacks NameItem (DescriptionEdit) over DateItem (CodeEdit). At X 740 with
        ' width 299 it completes the bottom row to 740+299 = 1039.
        GetDetailGroup().Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {GetNameItem(), GetDateItem()})
        GetDetailGroup().Location = New System.Drawing.Point(740, 356)
        GetDetailGroup().Name = StringDecoder.GetString(1379110050)
        GetDetailGroup().Size = New System.Drawing.Size(299, 84)
        GetDetailGroup().Text = StringDecoder.GetString(1379110050)
        GetDetailGroup().TextVisible = False
        '
        'NameItem
        '
        GetNameItem().AppearanceItemCaption.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 12.0!)
        ' The caption font is 12 point to match the editors. The 97-pixel caption width is shared
        ' with the other captioned items, so their editors line up.
        GetNameItem().AppearanceItemCaption.Options.UseFont = True
        GetNameItem().Control = GetDescriptionEdit()
        GetNameItem().CustomizationFormText = StringDecoder.GetString(1379134705)
        GetNameItem().Location = New System.Drawing.Point(0, 0)
        GetNameItem().Name = StringDecoder.GetString(1379110076)
        GetNameItem().Size = New System.Drawing.Size(275, 30)
        GetNameItem().Text = StringDecoder.GetString(1379134705)
        GetNameItem().TextSize = New System.Drawing.Size(97, 19)
        '
        'DateItem
        '
        GetDateItem().AppearanceItemCaption.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 12.0!)
        GetDateItem().AppearanceItemCaption.Options.UseFont = True
        GetDateItem().Control = GetCodeEdit()
        GetDateItem().CustomizationFormText = StringDecoder.GetString(1379110039)
        ' Y 30 places this item directly under NameItem, which is 30 high.
        GetDateItem().Location = New System.Drawing.Point(0, 30)
        GetDateItem().Name = StringDecoder.GetString(1379110118)
        GetDateItem().Size = New System.Drawing.Size(275, 30)
        GetDateItem().Text = StringDecoder.GetString(1379110039)
        GetDateItem().TextSize = New System.Drawing.Size(97, 19)
        '
        'AmountItem
        '
        GetAmountItem().Control = GetItemGrid()
        GetAmountItem().CustomizationFormText = StringDecoder.GetString(1379110141)
        ' The grid's item spans the full 1039-pixel width, from Y 104 to 104+252 = 356, between
        ' the top band and the bottom row.
        GetAmountItem().Location = New System.Drawing.Point(0, 104)
        GetAmountItem().Name = StringDecoder.GetString(1379110141)
        GetAmountItem().Size = New System.Drawing.Size(1039, 252)
        GetAmountItem().Text = StringDecoder.GetString(1379110141)
        GetAmountItem().TextSize = New System.Drawing.Size(0, 0)
        GetAmountItem().TextToControlDistance = 0
        GetAmountItem().TextVisible = False
        '
        'StatusItem
        '
        GetStatusItem().Control = GetTitleEdit()
        GetStatusItem().CustomizationFormText = StringDecoder.GetString(1379137793)
        GetStatusItem().Location = New System.Drawing.Point(0, 58)
        GetStatusItem().Name = StringDecoder.GetString(1379110092)
        GetStatusItem().Size = New System.Drawing.Size(212, 46)
        GetStatusItem().Text = StringDecoder.GetString(1379137793)
        ' With TextLocation Top, TitleEdit's caption sits above the editor, which is why TitleEdit
        ' starts 16 pixels below the item's inner top instead of to the right of a caption.
        GetStatusItem().TextLocation = DevExpress.Utils.Locations.Top
        GetStatusItem().TextSize = New System.Drawing.Size(97, 13)
        '
        'TypeItem
        '
        GetTypeItem().Control = GetSaveButton()
        GetTypeItem().CustomizationFormText = StringDecoder.GetString(1379110111)
        ' TypeItem (SaveButton) ends the top-right icon strip: FidelityDownloadLayout 740–801,
        ' DeleteRowLayout 801–853, NotesItem 853–915, OwnerItem 915–977 and TypeItem 977–1039.
        GetTypeItem().Location = New System.Drawing.Point(977, 46)
        GetTypeItem().MinSize = New System.Drawing.Size(49, 58)
        GetTypeItem().Name = StringDecoder.GetString(1379110111)
        GetTypeItem().Size = New System.Drawing.Size(62, 58)
        GetTypeItem().SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        GetTypeItem().Text = StringDecoder.GetString(1379110111)
        GetTypeItem().TextSize = New System.Drawing.Size(0, 0)
        GetTypeItem().TextToControlDistance = 0
        GetTypeItem().TextVisible = False
        '
        'OwnerItem
        '
        GetOwnerItem().Control = GetCancelButton()
        GetOwnerItem().CustomizationFormText = StringDecoder.GetString(1379109930)
        GetOwnerItem().Location = New System.Drawing.Point(915, 46)
        ' MinSize equals Size, so with Custom constraints this 62x58 item cannot shrink, whereas
        ' TypeItem may narrow to 49.
        GetOwnerItem().MinSize = New System.Drawing.Size(62, 58)
        GetOwnerItem().Name = StringDecoder.GetString(1379109930)
        GetOwnerItem().Size = New System.Drawing.Size(62, 58)
        GetOwnerItem().SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        GetOwnerItem().Text = StringDecoder.GetString(1379109930)
        GetOwnerItem().TextSize = New System.Drawing.Size(0, 0)
        GetOwnerItem().TextToControlDistance = 0
        GetOwnerItem().TextVisible = False
        '
        'NotesItem
        '
        GetNotesItem().Control = GetReportButton()
        GetNotesItem().CustomizationFormText = StringDecoder.GetString(1379109947)
        GetNotesItem().Location = New System.Drawing.Point(853, 46)
        GetNotesItem().MinSize = New System.Drawing.Size(62, 58)
        GetNotesItem().Name = StringDecoder.GetString(1379109947)
        GetNotesItem().Size = New System.Drawing.Size(62, 58)
        GetNotesItem().SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        GetNotesItem().Text = StringDecoder.GetString(1379109947)
        GetNotesItem().TextSize = New System.Drawing.Size(0, 0)
        GetNotesItem().TextToControlDistance = 0
        GetNotesItem().TextVisible = False
        '
        'CodeItem
        '
        GetCodeItem().Control = GetPrintButton()
        GetCodeItem().CustomizationFormText = StringDecoder.GetString(1379109905)
        GetCodeItem().Location = New System.Drawing.Point(408, 356)
        ' A MinSize width of 1 lets the item holding PrintButton shrink almost to nothing
        ' horizontally while keeping at least 58 in height.
        GetCodeItem().MinSize = New System.Drawing.Size(1, 58)
        GetCodeItem().Name = StringDecoder.GetString(1379109985)
        GetCodeItem().Size = New System.Drawing.Size(109, 84)
        GetCodeItem().SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        GetCodeItem().Text = StringDecoder.GetString(1379109985)
        GetCodeItem().TextSize = New System.Drawing.Size(0, 0)
        GetCodeItem().TextToControlDistance = 0
        GetCodeItem().TextVisible = False
        '
        'RefItem
        '
        GetRefItem().Control = GetExportButton()
        GetRefItem().CustomizationFormText = StringDecoder.GetString(1379109998)
        GetRefItem().Location = New System.Drawing.Point(292, 356)
        GetRefItem().MinSize = New System.Drawing.Size(96, 58)
        GetRefItem().Name = StringDecoder.GetString(1379109998)
        GetRefItem().Size = New System.Drawing.Size(116, 84)
        GetRefItem().SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        GetRefItem().Text = StringDecoder.GetString(1379109998)
        GetRefItem().TextSize = New System.Drawing.Size(0, 0)
        GetRefItem().TextToControlDistance = 0
        GetRefItem().TextVisible = False
        '
        'LinkItem
        '
        GetLinkItem().Control = GetDeleteButton()
        GetLinkItem().CustomizationFormText = StringDecoder.GetString(1379110013)
        GetLinkItem().Location = New System.Drawing.Point(178, 356)
        ' LinkItem (DeleteButton) can likewise narrow to 1 pixel but never drops below 81 in
        ' height.
        GetLinkItem().MinSize = New System.Drawing.Size(1, 81)
        GetLinkItem().Name = StringDecoder.GetString(1379110013)
        GetLinkItem().Size = New System.Drawing.Size(114, 84)
        GetLinkItem().SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        GetLinkItem().Text = StringDecoder.GetString(1379110013)
        GetLinkItem().TextSize = New System.Drawing.Size(0, 0)
        GetLinkItem().TextToControlDistance = 0
        GetLinkItem().TextVisible = False
        '
        'CloseItem
        '
        GetCloseItem().Control = GetCloseButton()
        GetCloseItem().CustomizationFormText = StringDecoder.GetString(1379109967)
        GetCloseItem().Location = New System.Drawing.Point(517, 356)
        GetCloseItem().MinSize = New System.Drawing.Size(74, 81)
        GetCloseItem().Name = StringDecoder.GetString(1379109967)
        GetCloseItem().Size = New System.Drawing.Size(105, 84)
        GetCloseItem().SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Ten pixels of left spacing inside the item push CloseButton right, which accounts for
        ' its X of 538 and width of 91.
        GetCloseItem().Spacing = New DevExpress.XtraLayout.Utils.Padding(10, 0, 0, 0)
        GetCloseItem().Text = StringDecoder.GetString(1379109967)
        GetCloseItem().TextSize = New System.Drawing.Size(0, 0)
        GetCloseItem().TextToControlDistance = 0
        GetCloseItem().TextVisible = False
        ' With Visibility Never the item and its CloseButton are never shown, so the bottom row is
        ' arranged without them.
        GetCloseItem().Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'SpacerItem
        '
        GetSpacerItem().AllowHotTrack = False
        ' An empty item from X 622 to 740 that does not highlight on hover; it fills the gap
        ' before DetailGroup.
        GetSpacerItem().CustomizationFormText = StringDecoder.GetString(1379109982)
        GetSpacerItem().Location = New System.Drawing.Point(622, 356)
        GetSpacerItem().Name = StringDecoder.GetString(1379109982)
        GetSpacerItem().Size = New System.Drawing.Size(118, 84)
        GetSpacerItem().Text = StringDecoder.GetString(1379109982)
        GetSpacerItem().TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutGroupTwo
        '
        GetLayoutGroupTwo().CustomizationFormText = StringDecoder.GetString(1379110836)
        GetLayoutGroupTwo().GroupBordersVisible = False
        ' Three rows stacked at Y 0, 24 and 41, with heights 24, 17 and 17, which adds up to the
        ' group's 58-pixel height.
        GetLayoutGroupTwo().Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {GetExtraItem(), GetLastVisitLayout(), GetFidelityLayout()})
        GetLayoutGroupTwo().Location = New System.Drawing.Point(0, 0)
        GetLayoutGroupTwo().Name = StringDecoder.GetString(1379110836)
        GetLayoutGroupTwo().Size = New System.Drawing.Size(212, 58)
        GetLayoutGroupTwo().Text = StringDecoder.GetString(1379110836)
        '
        'ExtraItem
        '
        GetExtraItem().Control = GetClientIdEdit()
        GetExtraItem().CustomizationFormText = StringDecoder.GetString(1379110798)
        GetExtraItem().Location = New System.Drawing.Point(0, 0)
        GetExtraItem().Name = StringDecoder.GetString(1379110890)
        GetExtraItem().Size = New System.Drawing.Size(212, 24)
        GetExtraItem().Text = StringDecoder.GetString(1379110798)
        ' TextSize 97 is the same for LastVisitLayout, FidelityLayout and StatusItem, so the
        ' editors and labels beside those captions start at the same X of 111.
        GetExtraItem().TextSize = New System.Drawing.Size(97, 13)
        '
        'LastVisitLayout
        '
        GetLastVisitLayout().Control = GetLastVisitLabel()
        GetLastVisitLayout().CustomizationFormText = StringDecoder.GetString(1379110911)
        GetLastVisitLayout().Location = New System.Drawing.Point(0, 24)
        GetLastVisitLayout().Name = StringDecoder.GetString(1379110911)
        GetLastVisitLayout().Size = New System.Drawing.Size(212, 17)
        ' Text and CustomizationFormText use different keys here, so the caption shown at runtime
        ' can differ from the entry in the customization form.
        GetLastVisitLayout().Text = StringDecoder.GetString(1379110869)
        GetLastVisitLayout().TextSize = New System.Drawing.Size(97, 13)
        '
        'FidelityLayout
        '
        GetFidelityLayout().Control = GetFidelityPointsLabel()
        GetFidelityLayout().CustomizationFormText = StringDecoder.GetString(1379110697)
        GetFidelityLayout().Location = New System.Drawing.Point(0, 41)
        GetFidelityLayout().Name = StringDecoder.GetString(1379110717)
        GetFidelityLayout().Size = New System.Drawing.Size(212, 17)
        GetFidelityLayout().Text = StringDecoder.GetString(1379110697)
        GetFidelityLayout().TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutGroupThree
        '
        GetLayoutGroupThree().CustomizationFormText = StringDecoder.GetString(1379110671)
        GetLayoutGroupThree().GroupBordersVisible = False
        ' ApplyItem takes the left 79 pixels. TotalItem (StatusLabel) and ReceiptSpeakerLayout
        ' stack in the remaining 220 at Y 0 and 23, and 79+220 = 299 fills the group.
        GetLayoutGroupThree().Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {GetApplyItem(), GetReceiptSpeakerLayout(), GetTotalItem()})
        GetLayoutGroupThree().Location = New System.Drawing.Point(740, 0)
        GetLayoutGroupThree().Name = StringDecoder.GetString(1379110671)
        GetLayoutGroupThree().Size = New System.Drawing.Size(299, 46)
        GetLayoutGroupThree().Text = StringDecoder.GetString(1379110671)
        '
        'ApplyItem
        '
        GetApplyItem().Control = GetApplyButton()
        GetApplyItem().CustomizationFormText = StringDecoder.GetString(1379110761)
        GetApplyItem().Location = New System.Drawing.Point(0, 0)
        ' The item may shrink to 79x42 but no further, and ApplyButton fills it less the inset.
        GetApplyItem().MinSize = New System.Drawing.Size(79, 42)
        GetApplyItem().Name = StringDecoder.GetString(1379110761)
        GetApplyItem().Size = New System.Drawing.Size(79, 46)
        GetApplyItem().SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        GetApplyItem().Text = StringDecoder.GetString(1379110761)
        GetApplyItem().TextSize = New System.Drawing.Size(0, 0)
        GetApplyItem().TextToControlDistance = 0
        GetApplyItem().TextVisible = False
        '
        'ReceiptSpeakerLayout
        '
        GetReceiptSpeakerLayout().Control = GetReceiptSpeakerCheck()
        GetReceiptSpeakerLayout().CustomizationFormText = StringDecoder.GetString(1379110783)
        GetReceiptSpeakerLayout().Location = New System.Drawing.Point(79, 23)
        GetReceiptSpeakerLayout().Name = StringDecoder.GetString(1379110783)
        GetReceiptSpeakerLayout().Size = New System.Drawing.Size(220, 23)
        GetReceiptSpeakerLayout().Text = StringDecoder.GetString(1379110783)
        GetReceiptSpeakerLayout().TextSize = New System.Drawing.Size(0, 0)
        GetReceiptSpeakerLayout().TextToControlDistance = 0
        GetReceiptSpeakerLayout().TextVisible = False
        '
        'TotalItem
        '
        GetTotalItem().Control = GetStatusLabel()
        GetTotalItem().CustomizationFormText = StringDecoder.GetString(1379110744)
        GetTotalItem().Location = New System.Drawing.Point(79, 0)
        GetTotalItem().Name = StringDecoder.GetString(1379110744)
        GetTotalItem().Size = New System.Drawing.Size(220, 23)
        GetTotalItem().Text = StringDecoder.GetString(1379110744)
        GetTotalItem().TextSize = New System.Drawing.Size(0, 0)
        GetTotalItem().TextToControlDistance = 0
        GetTotalItem().TextVisible = False
        '
        'LayoutGroupFive
        '
        GetLayoutGroupFive().CustomizationFormText = StringDecoder.GetString(1379110568)
        GetLayoutGroupFive().GroupBordersVisible = False
        ' WebLinkItem (0–220), SuspendedLayout (220–306) and StaffLayout (306–528) share the top
        ' 24-pixel row, and RemarksItem spans all 528 pixels below it for the remaining 80 of the
        ' group's 104.
        GetLayoutGroupFive().Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {GetWebLinkItem(), GetRemarksItem(), GetStaffLayout(), GetSuspendedLayout()})
        GetLayoutGroupFive().Location = New System.Drawing.Point(212, 0)
        GetLayoutGroupFive().Name = StringDecoder.GetString(1379110568)
        GetLayoutGroupFive().Size = New System.Drawing.Size(528, 104)
        GetLayoutGroupFive().Text = StringDecoder.GetString(1379110568)
        '
        'WebLinkItem
        '
        GetWebLinkItem().Control = GetWebLinkEdit()
        GetWebLinkItem().CustomizationFormText = StringDecoder.GetString(1379110530)
        GetWebLinkItem().Location = New System.Drawing.Point(0, 0)
        GetWebLinkItem().Name = StringDecoder.GetString(1379110530)
        GetWebLinkItem().Size = New System.Drawing.Size(220, 24)
        GetWebLinkItem().Text = StringDecoder.GetString(1379110530)
        GetWebLinkItem().TextSize = New System.Drawing.Size(0, 0)
        GetWebLinkItem().TextToControlDistance = 0
        GetWebLinkItem().TextVisible = False
        '
        'RemarksItem
        '
        GetRemarksItem().Control = GetRemarksEdit()
        GetRemarksItem().CustomizationFormText = StringDecoder.GetString(1379110550)
        GetRemarksItem().Location = New System.Drawing.Point(0, 24)
        GetRemarksItem().Name = StringDecoder.GetString(1379110550)
        GetRemarksItem().Size = New System.Drawing.Size(528, 80)
        GetRemarksItem().Text = StringDecoder.GetString(1379110550)
        GetRemarksItem().TextLocation = DevExpress.Utils.Locations.Top
        GetRemarksItem().TextSize = New System.Drawing.Size(0, 0)
        GetRemarksItem().TextToControlDistance = 0
        GetRemarksItem().TextVisible = False
        '
        'StaffLayout
        '
        GetStaffLayout().Control = GetStaffLookup()
        GetStaffLayout().CustomizationFormText = StringDecoder.GetString(1379110637)
        GetStaffLayout().Location = New System.Drawing.Point(306, 0)
        GetStaffLayout().Name = StringDecoder.GetString(1379110649)
        GetStaffLayout().Size = New System.Drawing.Size(222, 24)
        GetStaffLayout().Text = StringDecoder.GetString(1379110637)
        ' The caption is sized to its own text, 25 pixels, instead of joining a shared caption
        ' column, and 5 pixels separate it from the lookup.
        GetStaffLayout().TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        GetStaffLayout().TextSize = New System.Drawing.Size(25, 13)
        GetStaffLayout().TextToControlDistance = 5
        '
        'SuspendedLayout
        '
        GetSuspendedLayout().Control = GetSuspendedLabel()
        GetSuspendedLayout().CustomizationFormText = StringDecoder.GetString(1379110598)
        GetSuspendedLayout().Location = New System.Drawing.Point(220, 0)
        GetSuspendedLayout().Name = StringDecoder.GetString(1379110598)
        GetSuspendedLayout().Size = New System.Drawing.Size(86, 24)
        GetSuspendedLayout().Text = StringDecoder.GetString(1379110598)
        GetSuspendedLayout().TextSize = New System.Drawing.Size(0, 0)
        GetSuspendedLayout().TextToControlDistance = 0
        GetSuspendedLayout().TextVisible = False
        '
        'DeleteRowLayout
        '
        GetDeleteRowLayout().Control = GetDeleteRowButton()
        GetDeleteRowLayout().CustomizationFormText = StringDecoder.GetString(1379110617)
        ' The item may shrink to 52x48; its current size is 52x58.
        GetDeleteRowLayout().Location = New System.Drawing.Point(801, 46)
        GetDeleteRowLayout().MinSize = New System.Drawing.Size(52, 48)
        GetDeleteRowLayout().Name = StringDecoder.GetString(1379110617)
        GetDeleteRowLayout().Size = New System.Drawing.Size(52, 58)
        GetDeleteRowLayout().SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        GetDeleteRowLayout().Text = StringDecoder.GetString(1379110617)
        GetDeleteRowLayout().TextSize = New System.Drawing.Size(0, 0)
        GetDeleteRowLayout().TextToControlDistance = 0
        GetDeleteRowLayout().TextVisible = False
        '
        'FidelityDownloadLayout
        '
        GetFidelityDownloadLayout().Control = GetFidelityButton()
        GetFidelityDownloadLayout().CustomizationFormText = StringDecoder.GetString(1379110444)
        ' FidelityDownloadLayout starts the icon strip at X 740 with a width of 61, and its
        ' minimum size matches DeleteRowLayout's 52x48.
        GetFidelityDownloadLayout().Location = New System.Drawing.Point(740, 46)
        GetFidelityDownloadLayout().MinSize = New System.Drawing.Size(52, 48)
        GetFidelityDownloadLayout().Name = StringDecoder.GetString(1379110444)
        GetFidelityDownloadLayout().Size = New System.Drawing.Size(61, 58)
        GetFidelityDownloadLayout().SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        GetFidelityDownloadLayout().Text = StringDecoder.GetString(1379110410)
        GetFidelityDownloadLayout().TextSize = New System.Drawing.Size(0, 0)
        GetFidelityDownloadLayout().TextToControlDistance = 0
        GetFidelityDownloadLayout().TextVisible = False
        '
        'FilteredView
        '
        GetFilteredView().ObjectType = GetType(synoTro.dradeTor.CodiciABarre)
        ' FilteredView reads synoTro.dradeTor.CodiciABarre through MainSession and returns at most
        ' 200 rows per query.
        GetFilteredView().Session = GetMainSession()
        GetFilteredView().TopReturnedRecords = 200
        '
        'FilterCollection
        '
        GetFilterCollection().ObjectType = GetType(synoTro.dradeTor.articolo)
        ' FilterCollection holds synoTro.dradeTor.articolo objects, the same type ActiveView
        ' queries, through MainSession.
        GetFilterCollection().Session = GetMainSession()
        '
        'DetailCollection
        '
        GetDetailCollection().LoadingEnabled = False
        ' LoadingEnabled was set to False just above, so DetailCollection does not load objects on
        ' its own. It receives a session here but no ObjectType.
        GetDetailCollection().Session = GetMainSession()
        '
        'FilterFlyout
        '
        GetFilterFlyout().Controls.Add(GetFilterFlyoutControl())
        GetFilterFlyout().Location = New System.Drawing.Point(2, 50)
        GetFilterFlyout().Name = StringDecoder.GetString(1379110427)
        ' A click outside the flyout closes it.
        GetFilterFlyout().Options.CloseOnOuterClick = True
        ' ApplyButton is the OwnerControl, the control the flyout positions itself against when it
        ' is shown.
        GetFilterFlyout().OwnerControl = GetApplyButton()
        GetFilterFlyout().Size = New System.Drawing.Size(570, 153)
        GetFilterFlyout().TabIndex = 11
        '
        'FilterFlyoutControl
        '
        GetFilterFlyoutControl().Controls.Add(GetSelectionSource())
        GetFilterFlyoutControl().Dock = System.Windows.Forms.DockStyle.Fill
        ' The inner panel points back to its flyout. Together with the Controls.Add in the
        ' FilterFlyout section, this links the two panels in both directions.
        GetFilterFlyoutControl().FlyoutPanel = GetFilterFlyout()
        GetFilterFlyoutControl().Location = New System.Drawing.Point(0, 0)
        GetFilterFlyoutControl().Name = StringDecoder.GetString(1379110508)
        GetFilterFlyoutControl().Size = New System.Drawing.Size(570, 153)
        GetFilterFlyoutControl().TabIndex = 0
        '
        'SelectionSource
        '
        GetSelectionSource().Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 10.0!)
        GetSelectionSource().Appearance.Options.UseFont = True
        ' SelectionSource fills the inner panel. The 570x153 panel less 2 pixels on each side
        ' gives 566x149 at (2,2).
        GetSelectionSource().Dock = System.Windows.Forms.DockStyle.Fill
        GetSelectionSource().Location = New System.Drawing.Point(2, 2)
        GetSelectionSource().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GetSelectionSource().Name = StringDecoder.GetString(1379110470)
        GetSelectionSource().Size = New System.Drawing.Size(566, 149)
        GetSelectionSource().TabIndex = 0
        '
        'AppointmentEditor
        '
        Me.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 10.0!)
        ' The control's own font is 10 point with UseFont set, and children that do not set their
        ' own font take this one.
        Me.Appearance.Options.UseFont = True
        ' AutoScaleDimensions records the 7x17 font metrics the layout was built with. Under Font
        ' scaling the whole control is rescaled when the runtime font measures differently.
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ' MainLayout is added first and the dock controls last. WinForms docks children starting
        ' from the highest Controls index, so the four dock controls take their edges first and
        ' MainLayout's Fill gets the space that remains.
        Me.Controls.Add(GetMainLayout())
        Me.Controls.Add(GetFilterFlyout())
        Me.Controls.Add(GetLeftDock())
        Me.Controls.Add(GetRightDock())
        Me.Controls.Add(GetBottomDock())
        Me.Controls.Add(GetTopDock())
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = StringDecoder.GetString(1379110494)
        ' The height of 483 is MainLayout's 458 plus the 25-pixel bottom dock.
        Me.Size = New System.Drawing.Size(1057, 483)
        ' EndInit runs in the same order as BeginInit did, so each component completes
        ' initialization only after all the cross-references above have been assigned.
        CType(GetMainSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetReadSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetActiveView(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetMainCollection(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetMainLayout(), System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout without forcing an immediate pass; the deferred
        ' layout runs the next time the control is laid out.
        GetMainLayout().ResumeLayout(False)
        CType(GetStaffLookup().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetMainBarManager(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetStaffCollection(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetReceiptSpeakerCheck().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetRemarksEdit().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetWebLinkEdit().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetItemGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetItemGridView(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetTextRepository(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetCalcRepository(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetLookupRepository(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetLookupCollection(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetTitleEdit().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetCodeEdit().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetDescriptionEdit().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetClientIdEdit().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetRootGroup(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetIdItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetDetailGroup(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetNameItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetDateItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetAmountItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetStatusItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetTypeItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetOwnerItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetNotesItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetCodeItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetRefItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetLinkItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetCloseItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetSpacerItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetLayoutGroupTwo(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetExtraItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetLastVisitLayout(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetFidelityLayout(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetLayoutGroupThree(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetApplyItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetReceiptSpeakerLayout(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetTotalItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetLayoutGroupFive(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetWebLinkItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetRemarksItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetStaffLayout(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetSuspendedLayout(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetDeleteRowLayout(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetFidelityDownloadLayout(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetFilteredView(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetFilterCollection(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetCategoryCollection(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetDetailCollection(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetFilterFlyout(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFilterFlyout().ResumeLayout(False)
        CType(GetFilterFlyoutControl(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFilterFlyoutControl().ResumeLayout(False)
        ' The user control resumes last, after all of its children, so its single deferred layout
        ' sees their final sizes and docking.
        Me.ResumeLayout(False)

    End Sub

End Class
