Partial Class AppointmentForm
    Inherits CenteredForm

    Private _components As System.ComponentModel.Container

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim CompareAgainstControlValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule = New DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule()
        Me.Fecha = New DevExpress.XtraEditors.DateEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me._components)
        Me.BarStatusBar = New DevExpress.XtraBars.Bar()
        Me.LblStatusPanel2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.LayoutControlMain = New DevExpress.XtraLayout.LayoutControl()
        Me.TxtSospeso = New DevExpress.XtraEditors.TextEdit()
        Me.CmdQuery = New DevExpress.XtraEditors.SimpleButton()
        Me.HnTurno = New DevExpress.XtraEditors.TextEdit()
        Me.HnCita = New DevExpress.XtraEditors.TextEdit()
        Me.CmdLimpiar = New DevExpress.XtraEditors.SimpleButton()
        Me.CmdImprimir = New DevExpress.XtraEditors.SimpleButton()
        Me.Recurso = New DevExpress.XtraEditors.MemoEdit()
        Me.Opcnl2 = New DevExpress.XtraEditors.TextEdit()
        Me.Opcnl1 = New DevExpress.XtraEditors.TextEdit()
        Me.Nombre = New DevExpress.XtraEditors.TextEdit()
        Me.CmdBorrarCita = New DevExpress.XtraEditors.SimpleButton()
        Me.CmdModificar = New DevExpress.XtraEditors.SimpleButton()
        Me.CmdModificarCita = New DevExpress.XtraEditors.SimpleButton()
        Me.EtQuery = New DevExpress.XtraGrid.GridControl()
        Me.XpoDemo = New DevExpress.Xpo.XPCollection(Me._components)
        Me.Session1 = New DevExpress.Xpo.Session(Me._components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColNombre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColFchCita = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColRecurso = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColHnCita = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTelfno = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Notas = New DevExpress.XtraEditors.MemoEdit()
        Me.CmdImprimir1 = New DevExpress.XtraEditors.SimpleButton()
        Me.CmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.AppointmentLabel = New DevExpress.XtraScheduler.UI.AppointmentLabelEdit()
        Me.AppointmentStatus = New DevExpress.XtraScheduler.UI.AppointmentStatusEdit()
        Me.HrCta = New DevExpress.XtraEditors.DateEdit()
        Me.AppointmentResource = New DevExpress.XtraScheduler.UI.AppointmentResourceEdit()
        Me.LueCliente = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.XpoCliente = New DevExpress.Xpo.XPCollection(Me._components)
        Me.Session2 = New DevExpress.Xpo.Session(Me._components)
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColCliNombre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColApellidos = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTelefonoMovil = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTelefonoFijo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColIdPrincipal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutLimpiar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutQuery = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LaySospeso = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me._components)
        CType(Me.Fecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlMain.SuspendLayout()
        CType(Me.TxtSospeso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HnTurno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HnCita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Recurso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Opcnl2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Opcnl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EtQuery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpoDemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Notas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HrCta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HrCta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentResource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LueCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutLimpiar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutQuery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySospeso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Fecha
        '
        Me.Fecha.EditValue = Nothing
        Me.Fecha.Location = New System.Drawing.Point(93, 155)
        Me.Fecha.MenuManager = Me.BarManager1
        Me.Fecha.Name = "Fecha"
        Me.Fecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Fecha.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.Fecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Fecha.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.TouchUI
        Me.Fecha.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.Fecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.Fecha.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.Fecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.Fecha.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.Fecha.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Fecha.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.Fecha.Size = New System.Drawing.Size(375, 20)
        Me.Fecha.StyleController = Me.LayoutControlMain
        Me.Fecha.TabIndex = 7
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarStatusBar})
        Me.BarManager1.DockControls.Add(Me.BarDockControlTop)
        Me.BarManager1.DockControls.Add(Me.BarDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.BarDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.BarDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.LblStatusPanel2})
        Me.BarManager1.MaxItemId = 1
        Me.BarManager1.StatusBar = Me.BarStatusBar
        '
        'BarStatusBar
        '
        Me.BarStatusBar.BarName = "barStatusBar"
        Me.BarStatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BarStatusBar.DockCol = 0
        Me.BarStatusBar.DockRow = 0
        Me.BarStatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BarStatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.LblStatusPanel2)})
        Me.BarStatusBar.OptionsBar.AllowQuickCustomization = False
        Me.BarStatusBar.OptionsBar.DrawDragBorder = False
        Me.BarStatusBar.OptionsBar.UseWholeRow = True
        Me.BarStatusBar.Text = "barStatusBar"
        '
        'LblStatusPanel2
        '
        Me.LblStatusPanel2.Caption = "lblStatusPanel2"
        Me.LblStatusPanel2.Id = 0
        Me.LblStatusPanel2.Name = StringDecoder.GetString(1379108560)
        Me.LblStatusPanel2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarDockControlTop
        '
        Me.BarDockControlTop.CausesValidation = False
        Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControlTop.Size = New System.Drawing.Size(939, 0)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Location = New System.Drawing.Point(0, 620)
        Me.BarDockControlBottom.Size = New System.Drawing.Size(939, 25)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 620)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Location = New System.Drawing.Point(939, 0)
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 620)
        '
        'LayoutControlMain
        '
        Me.LayoutControlMain.Controls.Add(Me.TxtSospeso)
        Me.LayoutControlMain.Controls.Add(Me.CmdQuery)
        Me.LayoutControlMain.Controls.Add(Me.HnTurno)
        Me.LayoutControlMain.Controls.Add(Me.HnCita)
        Me.LayoutControlMain.Controls.Add(Me.CmdLimpiar)
        Me.LayoutControlMain.Controls.Add(Me.CmdImprimir)
        Me.LayoutControlMain.Controls.Add(Me.Recurso)
        Me.LayoutControlMain.Controls.Add(Me.Opcnl2)
        Me.LayoutControlMain.Controls.Add(Me.Opcnl1)
        Me.LayoutControlMain.Controls.Add(Me.Nombre)
        Me.LayoutControlMain.Controls.Add(Me.CmdBorrarCita)
        Me.LayoutControlMain.Controls.Add(Me.CmdModificar)
        Me.LayoutControlMain.Controls.Add(Me.CmdModificarCita)
        Me.LayoutControlMain.Controls.Add(Me.EtQuery)
        Me.LayoutControlMain.Controls.Add(Me.Notas)
        Me.LayoutControlMain.Controls.Add(Me.CmdImprimir1)
        Me.LayoutControlMain.Controls.Add(Me.CmdCancel)
        Me.LayoutControlMain.Controls.Add(Me.AppointmentLabel)
        Me.LayoutControlMain.Controls.Add(Me.AppointmentStatus)
        Me.LayoutControlMain.Controls.Add(Me.HrCta)
        Me.LayoutControlMain.Controls.Add(Me.Fecha)
        Me.LayoutControlMain.Controls.Add(Me.AppointmentResource)
        Me.LayoutControlMain.Controls.Add(Me.LueCliente)
        Me.LayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlMain.Name = "LayoutControlMain"
        Me.LayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(889, 142, 250, 350)
        Me.LayoutControlMain.OptionsFocus.AllowFocusControlOnLabelClick = True
        Me.LayoutControlMain.OptionsView.HighlightFocusedItem = True
        Me.LayoutControlMain.Root = Me.Root
        Me.LayoutControlMain.Size = New System.Drawing.Size(939, 620)
        Me.LayoutControlMain.TabIndex = 0
        Me.LayoutControlMain.Text = "LayoutControlMain"
        '
        'TxtSospeso
        '
        Me.TxtSospeso.Location = New System.Drawing.Point(685, 28)
        Me.TxtSospeso.MenuManager = Me.BarManager1
        Me.TxtSospeso.Name = StringDecoder.GetString(1379105503)
        Me.TxtSospeso.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSospeso.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.TxtSospeso.Properties.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.TxtSospeso.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSospeso.Properties.Appearance.Options.UseFont = True
        Me.TxtSospeso.Properties.Appearance.Options.UseForeColor = True
        Me.TxtSospeso.Properties.DisplayFormat.FormatString = "F0"
        Me.TxtSospeso.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtSospeso.Size = New System.Drawing.Size(78, 20)
        Me.TxtSospeso.StyleController = Me.LayoutControlMain
        Me.TxtSospeso.TabIndex = 2
        Me.TxtSospeso.TabStop = False
        '
        'CmdQuery
        '
        Me.CmdQuery.Image = LocalizedResources.ResourceImage046
        Me.CmdQuery.Location = New System.Drawing.Point(12, 570)
        Me.CmdQuery.Name = "cmdQuery"
        Me.CmdQuery.Size = New System.Drawing.Size(226, 38)
        Me.CmdQuery.StyleController = Me.LayoutControlMain
        Me.CmdQuery.TabIndex = 15
        Me.CmdQuery.Text = "Buscar"
        '
        'HnTurno
        '
        Me.HnTurno.Location = New System.Drawing.Point(849, 28)
        Me.HnTurno.MenuManager = Me.BarManager1
        Me.HnTurno.Name = StringDecoder.GetString(1379105380)
        Me.HnTurno.Size = New System.Drawing.Size(78, 20)
        Me.HnTurno.StyleController = Me.LayoutControlMain
        Me.HnTurno.TabIndex = 4
        '
        'HnCita
        '
        Me.HnCita.Location = New System.Drawing.Point(767, 28)
        Me.HnCita.MenuManager = Me.BarManager1
        Me.HnCita.Name = StringDecoder.GetString(1379105396)
        Me.HnCita.Size = New System.Drawing.Size(78, 20)
        Me.HnCita.StyleController = Me.LayoutControlMain
        Me.HnCita.TabIndex = 3
        '
        'CmdLimpiar
        '
        Me.CmdLimpiar.AllowFocus = False
        Me.CmdLimpiar.Image = LocalizedResources.ResourceImage046
        Me.CmdLimpiar.Location = New System.Drawing.Point(723, 289)
        Me.CmdLimpiar.Name = "cmdLimpiar"
        Me.CmdLimpiar.Size = New System.Drawing.Size(204, 54)
        Me.CmdLimpiar.StyleController = Me.LayoutControlMain
        Me.CmdLimpiar.TabIndex = 21
        Me.CmdLimpiar.Text = "Limpiar"
        '
        'CmdImprimir
        '
        Me.CmdImprimir.Image = LocalizedResources.ResourceImage040
        Me.CmdImprimir.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.CmdImprimir.Location = New System.Drawing.Point(870, 54)
        Me.CmdImprimir.Name = "cmdImprimir"
        Me.CmdImprimir.Size = New System.Drawing.Size(57, 73)
        Me.CmdImprimir.StyleController = Me.LayoutControlMain
        Me.CmdImprimir.TabIndex = 5
        '
        'Recurso
        '
        Me.Recurso.Location = New System.Drawing.Point(220, 54)
        Me.Recurso.MenuManager = Me.BarManager1
        Me.Recurso.Name = StringDecoder.GetString(1379106192)
        Me.Recurso.Properties.ReadOnly = True
        Me.Recurso.Size = New System.Drawing.Size(646, 73)
        Me.Recurso.StyleController = Me.LayoutControlMain
        Me.Recurso.TabIndex = 20
        Me.Recurso.TabStop = False
        '
        'Opcnl2
        '
        Me.Opcnl2.Location = New System.Drawing.Point(17, 102)
        Me.Opcnl2.MenuManager = Me.BarManager1
        Me.Opcnl2.Name = "Opcnl2"
        Me.Opcnl2.Properties.ReadOnly = True
        Me.Opcnl2.Size = New System.Drawing.Size(166, 20)
        Me.Opcnl2.StyleController = Me.LayoutControlMain
        Me.Opcnl2.TabIndex = 19
        Me.Opcnl2.TabStop = False
        '
        'Opcnl1
        '
        Me.Opcnl1.Location = New System.Drawing.Point(17, 78)
        Me.Opcnl1.MenuManager = Me.BarManager1
        Me.Opcnl1.Name = StringDecoder.GetString(1379106298)
        Me.Opcnl1.Properties.ReadOnly = True
        Me.Opcnl1.Size = New System.Drawing.Size(166, 20)
        Me.Opcnl1.StyleController = Me.LayoutControlMain
        Me.Opcnl1.TabIndex = 18
        Me.Opcnl1.TabStop = False
        '
        'Nombre
        '
        Me.Nombre.Location = New System.Drawing.Point(12, 28)
        Me.Nombre.MenuManager = Me.BarManager1
        Me.Nombre.Name = StringDecoder.GetString(1379110261)
        Me.Nombre.Size = New System.Drawing.Size(176, 20)
        Me.Nombre.StyleController = Me.LayoutControlMain
        Me.Nombre.TabIndex = 0
        '
        'CmdBorrarCita
        '
        Me.CmdBorrarCita.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.CmdBorrarCita.Appearance.Options.UseFont = True
        Me.CmdBorrarCita.Location = New System.Drawing.Point(12, 289)
        Me.CmdBorrarCita.MinimumSize = New System.Drawing.Size(0, 54)
        Me.CmdBorrarCita.Name = "cmdBorrarCita"
        Me.CmdBorrarCita.Size = New System.Drawing.Size(219, 54)
        Me.CmdBorrarCita.StyleController = Me.LayoutControlMain
        Me.CmdBorrarCita.TabIndex = 12
        Me.CmdBorrarCita.Text = "Borrar"
        '
        'CmdModificar
        '
        Me.CmdModificar.AllowFocus = False
        Me.CmdModificar.Image = LocalizedResources.ResourceImage110
        Me.CmdModificar.Location = New System.Drawing.Point(235, 289)
        Me.CmdModificar.Name = "cmdModificar"
        Me.CmdModificar.Size = New System.Drawing.Size(233, 54)
        Me.CmdModificar.StyleController = Me.LayoutControlMain
        Me.CmdModificar.TabIndex = 15
        Me.CmdModificar.Text = "Aceptar"
        '
        'CmdModificarCita
        '
        Me.CmdModificarCita.Image = LocalizedResources.ResourceImage002
        Me.CmdModificarCita.Location = New System.Drawing.Point(472, 289)
        Me.CmdModificarCita.Name = "cmdModificarCita"
        Me.CmdModificarCita.Size = New System.Drawing.Size(237, 54)
        Me.CmdModificarCita.StyleController = Me.LayoutControlMain
        Me.CmdModificarCita.TabIndex = 13
        Me.CmdModificarCita.Text = "Modificar"
        '
        'EtQuery
        '
        Me.EtQuery.Cursor = System.Windows.Forms.Cursors.[Default]
        Me.EtQuery.DataSource = Me.XpoDemo
        Me.EtQuery.Location = New System.Drawing.Point(12, 363)
        Me.EtQuery.MainView = Me.GridView1
        Me.EtQuery.MenuManager = Me.BarManager1
        Me.EtQuery.Name = "etQuery"
        Me.EtQuery.Size = New System.Drawing.Size(915, 203)
        Me.EtQuery.TabIndex = 14
        Me.EtQuery.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'XpoDemo
        '
        Me.XpoDemo.LoadingEnabled = False
        Me.XpoDemo.ObjectType = GetType(synoTro.tmpAAs.tmpAA)
        Me.XpoDemo.Session = Me.Session1
        '
        'Session1
        '
        Me.Session1.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColId, Me.ColNombre, Me.ColFchCita, Me.ColRecurso, Me.ColHnCita, Me.ColTelfno})
        Me.GridView1.GridControl = Me.EtQuery
        Me.GridView1.Name = "gridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'ColId
        '
        Me.ColId.FieldName = StringDecoder.GetString(1379107278)
        Me.ColId.Name = StringDecoder.GetString(1379108923)
        Me.ColId.OptionsColumn.ShowInCustomizationForm = False
        Me.ColId.OptionsEditForm.Visible = DevExpress.Utils.DefaultBoolean.[False]
        '
        'ColNombre
        '
        Me.ColNombre.FieldName = StringDecoder.GetString(1379127651)
        Me.ColNombre.Name = StringDecoder.GetString(1379108870)
        Me.ColNombre.Visible = True
        Me.ColNombre.VisibleIndex = 0
        Me.ColNombre.Width = 122
        '
        'ColFchCita
        '
        Me.ColFchCita.FieldName = StringDecoder.GetString(1379106160)
        Me.ColFchCita.Name = StringDecoder.GetString(1379106114)
        Me.ColFchCita.OptionsColumn.ShowInCustomizationForm = False
        Me.ColFchCita.OptionsEditForm.Visible = DevExpress.Utils.DefaultBoolean.[False]
        '
        'ColRecurso
        '
        Me.ColRecurso.FieldName = StringDecoder.GetString(1379137468)
        Me.ColRecurso.Name = StringDecoder.GetString(1379108890)
        Me.ColRecurso.Visible = True
        Me.ColRecurso.VisibleIndex = 1
        Me.ColRecurso.Width = 496
        '
        'ColHnCita
        '
        Me.ColHnCita.FieldName = StringDecoder.GetString(1379109689)
        Me.ColHnCita.Name = StringDecoder.GetString(1379109635)
        Me.ColHnCita.Visible = True
        Me.ColHnCita.VisibleIndex = 2
        Me.ColHnCita.Width = 157
        '
        'ColTelfno
        '
        Me.ColTelfno.FieldName = StringDecoder.GetString(1379106137)
        Me.ColTelfno.Name = StringDecoder.GetString(1379105956)
        Me.ColTelfno.Visible = True
        Me.ColTelfno.VisibleIndex = 3
        Me.ColTelfno.Width = 122
        '
        'Notas
        '
        Me.Notas.Location = New System.Drawing.Point(12, 219)
        Me.Notas.MenuManager = Me.BarManager1
        Me.Notas.Name = "Notas"
        Me.Notas.Size = New System.Drawing.Size(915, 66)
        Me.Notas.StyleController = Me.LayoutControlMain
        Me.Notas.TabIndex = 11
        '
        'CmdImprimir1
        '
        Me.CmdImprimir1.Image = LocalizedResources.ResourceImage008
        Me.CmdImprimir1.Location = New System.Drawing.Point(472, 570)
        Me.CmdImprimir1.Name = "cmdImprimir1"
        Me.CmdImprimir1.Size = New System.Drawing.Size(455, 38)
        Me.CmdImprimir1.StyleController = Me.LayoutControlMain
        Me.CmdImprimir1.TabIndex = 17
        Me.CmdImprimir1.Text = "Enviar al diario"
        '
        'CmdCancel
        '
        Me.CmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdCancel.Image = LocalizedResources.ResourceImage020
        Me.CmdCancel.Location = New System.Drawing.Point(242, 570)
        Me.CmdCancel.Name = "cmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(226, 38)
        Me.CmdCancel.StyleController = Me.LayoutControlMain
        Me.CmdCancel.TabIndex = 16
        Me.CmdCancel.Text = "Cancelar"
        '
        'AppointmentLabel
        '
        Me.AppointmentLabel.Location = New System.Drawing.Point(553, 179)
        Me.AppointmentLabel.MenuManager = Me.BarManager1
        Me.AppointmentLabel.Name = StringDecoder.GetString(1379105926)
        Me.AppointmentLabel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AppointmentLabel.Size = New System.Drawing.Size(374, 20)
        Me.AppointmentLabel.StyleController = Me.LayoutControlMain
        Me.AppointmentLabel.TabIndex = 10
        '
        'AppointmentStatus
        '
        Me.AppointmentStatus.Location = New System.Drawing.Point(93, 179)
        Me.AppointmentStatus.MenuManager = Me.BarManager1
        Me.AppointmentStatus.Name = StringDecoder.GetString(1379105943)
        Me.AppointmentStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AppointmentStatus.Size = New System.Drawing.Size(375, 20)
        Me.AppointmentStatus.StyleController = Me.LayoutControlMain
        Me.AppointmentStatus.TabIndex = 9
        '
        'HrCta
        '
        Me.HrCta.EditValue = Nothing
        Me.HrCta.Location = New System.Drawing.Point(553, 155)
        Me.HrCta.MenuManager = Me.BarManager1
        Me.HrCta.Name = "HrCta"
        Me.HrCta.Properties.AppearanceDropDown.FontSizeDelta = 4
        Me.HrCta.Properties.AppearanceDropDown.Options.UseFont = True
        Me.HrCta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HrCta.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.HrCta.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HrCta.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.TouchUI
        Me.HrCta.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.HrCta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.HrCta.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.HrCta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.HrCta.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.HrCta.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.HrCta.Size = New System.Drawing.Size(374, 20)
        Me.HrCta.StyleController = Me.LayoutControlMain
        Me.HrCta.TabIndex = 8
        CompareAgainstControlValidationRule1.CompareControlOperator = DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator.LessOrEqual
        CompareAgainstControlValidationRule1.Control = Me.Fecha
        CompareAgainstControlValidationRule1.ErrorText = StringDecoder.GetString(1379106038)
        Me.DxValidationProvider1.SetValidationRule(Me.HrCta, CompareAgainstControlValidationRule1)
        '
        'AppointmentResource
        '
        Me.AppointmentResource.Location = New System.Drawing.Point(93, 131)
        Me.AppointmentResource.MenuManager = Me.BarManager1
        Me.AppointmentResource.Name = StringDecoder.GetString(1379105827)
        Me.AppointmentResource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AppointmentResource.Size = New System.Drawing.Size(834, 20)
        Me.AppointmentResource.StyleController = Me.LayoutControlMain
        Me.AppointmentResource.TabIndex = 6
        '
        'LueCliente
        '
        Me.LueCliente.Location = New System.Drawing.Point(192, 30)
        Me.LueCliente.Name = "lueCliente"
        Me.LueCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LueCliente.Properties.DataSource = Me.XpoCliente
        Me.LueCliente.Properties.DisplayMember = StringDecoder.GetString(1379116035)
        Me.LueCliente.Properties.NullText = StringDecoder.GetString(1379105811)
        Me.LueCliente.Properties.ValueMember = StringDecoder.GetString(1379106980)
        Me.LueCliente.Properties.View = Me.GridView2
        Me.LueCliente.Size = New System.Drawing.Size(489, 20)
        Me.LueCliente.StyleController = Me.LayoutControlMain
        Me.LueCliente.TabIndex = 1
        '
        'XpoCliente
        '
        Me.XpoCliente.ObjectType = GetType(synoTro.dradeTor.cliente)
        Me.XpoCliente.Session = Me.Session2
        '
        'Session2
        '
        Me.Session2.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session2.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session2.TrackPropertiesModifications = False
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColCliNombre, Me.ColApellidos, Me.ColTelefonoMovil, Me.ColTelefonoFijo, Me.ColIdPrincipal})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "gridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'ColCliNombre
        '
        Me.ColCliNombre.Caption = StringDecoder.GetString(1379116240)
        Me.ColCliNombre.FieldName = StringDecoder.GetString(1379137468)
        Me.ColCliNombre.Name = StringDecoder.GetString(1379107324)
        Me.ColCliNombre.Visible = True
        Me.ColCliNombre.VisibleIndex = 0
        '
        'ColApellidos
        '
        Me.ColApellidos.Caption = StringDecoder.GetString(1379135079)
        Me.ColApellidos.FieldName = "Apellido1"
        Me.ColApellidos.Name = StringDecoder.GetString(1379103877)
        Me.ColApellidos.Visible = True
        Me.ColApellidos.VisibleIndex = 1
        '
        'ColTelefonoMovil
        '
        Me.ColTelefonoMovil.FieldName = "MovilPrincipal"
        Me.ColTelefonoMovil.Name = "TelefonoMovil"
        Me.ColTelefonoMovil.Visible = True
        Me.ColTelefonoMovil.VisibleIndex = 2
        '
        'ColTelefonoFijo
        '
        Me.ColTelefonoFijo.FieldName = "FijoPrincipal"
        Me.ColTelefonoFijo.Name = "TelefonoFijo"
        Me.ColTelefonoFijo.Visible = True
        Me.ColTelefonoFijo.VisibleIndex = 3
        '
        'ColIdPrincipal
        '
        Me.ColIdPrincipal.FieldName = StringDecoder.GetString(1379134394)
        Me.ColIdPrincipal.Name = StringDecoder.GetString(1379106733)
        Me.ColIdPrincipal.Visible = True
        Me.ColIdPrincipal.VisibleIndex = 4
        '
        'Root
        '
        Me.Root.CustomizationFormText = StringDecoder.GetString(1379106949)
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutLimpiar, Me.LayoutControlGroup2, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutQuery, Me.LaySospeso})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = StringDecoder.GetString(1379110214)
        Me.Root.Size = New System.Drawing.Size(939, 620)
        Me.Root.Text = StringDecoder.GetString(1379110214)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.LueCliente
        Me.LayoutControlItem1.CustomizationFormText = StringDecoder.GetString(1379111380)
        Me.LayoutControlItem1.Location = New System.Drawing.Point(180, 0)
        Me.LayoutControlItem1.Name = "layoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(493, 42)
        Me.LayoutControlItem1.Text = StringDecoder.GetString(1379106751)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(84, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.AppointmentResource
        Me.LayoutControlItem4.CustomizationFormText = StringDecoder.GetString(1379110637)
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 119)
        Me.LayoutControlItem4.Name = "layoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(919, 24)
        Me.LayoutControlItem4.Text = StringDecoder.GetString(1379110637)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.Fecha
        Me.LayoutControlItem5.CustomizationFormText = StringDecoder.GetString(1379106706)
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 143)
        Me.LayoutControlItem5.Name = "layoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(460, 24)
        Me.LayoutControlItem5.Text = StringDecoder.GetString(1379106706)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.HrCta
        Me.LayoutControlItem6.CustomizationFormText = StringDecoder.GetString(1379106785)
        Me.LayoutControlItem6.Location = New System.Drawing.Point(460, 143)
        Me.LayoutControlItem6.Name = "layoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(459, 24)
        Me.LayoutControlItem6.Text = StringDecoder.GetString(1379106785)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.AppointmentStatus
        Me.LayoutControlItem7.CustomizationFormText = StringDecoder.GetString(1379106794)
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 167)
        Me.LayoutControlItem7.Name = "layoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(460, 24)
        Me.LayoutControlItem7.Text = StringDecoder.GetString(1379106794)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.AppointmentLabel
        Me.LayoutControlItem8.CustomizationFormText = "Etiqueta"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(460, 167)
        Me.LayoutControlItem8.Name = "layoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(459, 24)
        Me.LayoutControlItem8.Text = "Etiqueta"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.CmdCancel
        Me.LayoutControlItem9.CustomizationFormText = StringDecoder.GetString(1379096783)
        Me.LayoutControlItem9.Location = New System.Drawing.Point(230, 558)
        Me.LayoutControlItem9.Name = StringDecoder.GetString(1379096783)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(230, 42)
        Me.LayoutControlItem9.Text = StringDecoder.GetString(1379096783)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.CmdImprimir1
        Me.LayoutControlItem10.CustomizationFormText = "layoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(460, 558)
        Me.LayoutControlItem10.Name = "layoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(459, 42)
        Me.LayoutControlItem10.Text = "layoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.Notas
        Me.LayoutControlItem11.CustomizationFormText = StringDecoder.GetString(1379106754)
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 191)
        Me.LayoutControlItem11.Name = "layoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(919, 86)
        Me.LayoutControlItem11.Text = StringDecoder.GetString(1379106754)
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.EtQuery
        Me.LayoutControlItem12.CustomizationFormText = "Reservas"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 335)
        Me.LayoutControlItem12.Name = "layoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(919, 223)
        Me.LayoutControlItem12.Text = "Reservas"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.BestFitWeight = 25
        Me.LayoutControlItem13.Control = Me.CmdModificarCita
        Me.LayoutControlItem13.CustomizationFormText = "layoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(460, 277)
        Me.LayoutControlItem13.Name = "layoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(241, 58)
        Me.LayoutControlItem13.Text = "layoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.BestFitWeight = 25
        Me.LayoutControlItem14.Control = Me.CmdModificar
        Me.LayoutControlItem14.CustomizationFormText = "layoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(223, 277)
        Me.LayoutControlItem14.Name = "layoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(237, 58)
        Me.LayoutControlItem14.Text = "layoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.BestFitWeight = 25
        Me.LayoutControlItem15.Control = Me.CmdBorrarCita
        Me.LayoutControlItem15.CustomizationFormText = "layoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 277)
        Me.LayoutControlItem15.Name = "layoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(223, 58)
        Me.LayoutControlItem15.Text = "layoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.Nombre
        Me.LayoutControlItem16.CustomizationFormText = StringDecoder.GetString(1379106601)
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "layoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(180, 42)
        Me.LayoutControlItem16.Text = StringDecoder.GetString(1379106601)
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem17.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutControlItem17.Control = Me.Recurso
        Me.LayoutControlItem17.CustomizationFormText = StringDecoder.GetString(1379106754)
        Me.LayoutControlItem17.Location = New System.Drawing.Point(180, 42)
        Me.LayoutControlItem17.Name = "layoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(678, 77)
        Me.LayoutControlItem17.Text = StringDecoder.GetString(1379106754)
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(23, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.CmdImprimir
        Me.LayoutControlItem18.CustomizationFormText = "layoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(858, 42)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(46, 42)
        Me.LayoutControlItem18.Name = "layoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(61, 77)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "layoutControlItem18"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutLimpiar
        '
        Me.LayoutLimpiar.Control = Me.CmdLimpiar
        Me.LayoutLimpiar.CustomizationFormText = StringDecoder.GetString(1379097133)
        Me.LayoutLimpiar.Location = New System.Drawing.Point(701, 277)
        Me.LayoutLimpiar.MinSize = New System.Drawing.Size(106, 42)
        Me.LayoutLimpiar.Name = StringDecoder.GetString(1379110617)
        Me.LayoutLimpiar.Padding = New DevExpress.XtraLayout.Utils.Padding(12, 2, 2, 2)
        Me.LayoutLimpiar.Size = New System.Drawing.Size(218, 58)
        Me.LayoutLimpiar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutLimpiar.Text = StringDecoder.GetString(1379110617)
        Me.LayoutLimpiar.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutLimpiar.TextToControlDistance = 0
        Me.LayoutLimpiar.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = StringDecoder.GetString(1379110869)
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20, Me.LayoutControlItem21})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlGroup2.Name = StringDecoder.GetString(1379106618)
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(180, 77)
        Me.LayoutControlGroup2.Text = StringDecoder.GetString(1379110869)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.Opcnl1
        Me.LayoutControlItem20.CustomizationFormText = StringDecoder.GetString(1379110869)
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "layoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem20.Text = StringDecoder.GetString(1379110869)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.Opcnl2
        Me.LayoutControlItem21.CustomizationFormText = "layoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem21.Name = "layoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem21.Text = StringDecoder.GetString(1379106666)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.HnCita
        Me.LayoutControlItem22.CustomizationFormText = StringDecoder.GetString(1379106624)
        Me.LayoutControlItem22.Location = New System.Drawing.Point(755, 0)
        Me.LayoutControlItem22.Name = "layoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(82, 42)
        Me.LayoutControlItem22.Text = StringDecoder.GetString(1379106624)
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.HnTurno
        Me.LayoutControlItem23.CustomizationFormText = StringDecoder.GetString(1379106477)
        Me.LayoutControlItem23.Location = New System.Drawing.Point(837, 0)
        Me.LayoutControlItem23.Name = "layoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(82, 42)
        Me.LayoutControlItem23.Text = StringDecoder.GetString(1379106477)
        Me.LayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutQuery
        '
        Me.LayoutQuery.Control = Me.CmdQuery
        Me.LayoutQuery.CustomizationFormText = StringDecoder.GetString(1379097133)
        Me.LayoutQuery.Location = New System.Drawing.Point(0, 558)
        Me.LayoutQuery.Name = StringDecoder.GetString(1379097133)
        Me.LayoutQuery.Size = New System.Drawing.Size(230, 42)
        Me.LayoutQuery.Text = StringDecoder.GetString(1379097133)
        Me.LayoutQuery.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutQuery.TextToControlDistance = 0
        Me.LayoutQuery.TextVisible = False
        '
        'LaySospeso
        '
        Me.LaySospeso.Control = Me.TxtSospeso
        Me.LaySospeso.CustomizationFormText = StringDecoder.GetString(1379106445)
        Me.LaySospeso.Location = New System.Drawing.Point(673, 0)
        Me.LaySospeso.Name = StringDecoder.GetString(1379110598)
        Me.LaySospeso.Size = New System.Drawing.Size(82, 42)
        Me.LaySospeso.Text = StringDecoder.GetString(1379106445)
        Me.LaySospeso.TextLocation = DevExpress.Utils.Locations.Top
        Me.LaySospeso.TextSize = New System.Drawing.Size(78, 13)
        '
        'AppointmentForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 645)
        Me.Controls.Add(Me.LayoutControlMain)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = StringDecoder.GetString(1379106458)
        Me.Text = StringDecoder.GetString(1379106544)
        CType(Me.Fecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlMain.ResumeLayout(False)
        CType(Me.TxtSospeso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HnTurno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HnCita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Recurso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Opcnl2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Opcnl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EtQuery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpoDemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Notas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HrCta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HrCta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentResource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LueCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutLimpiar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutQuery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySospeso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Fecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarStatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents LblStatusPanel2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LayoutControlMain As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents TxtSospeso As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdQuery As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HnTurno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HnCita As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdLimpiar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdImprimir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Recurso As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Opcnl2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Opcnl1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Nombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdBorrarCita As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdModificar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdModificarCita As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EtQuery As DevExpress.XtraGrid.GridControl
    Friend WithEvents XpoDemo As DevExpress.Xpo.XPCollection
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNombre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFchCita As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColRecurso As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColHnCita As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTelfno As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Notas As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents CmdImprimir1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AppointmentLabel As DevExpress.XtraScheduler.UI.AppointmentLabelEdit
    Friend WithEvents AppointmentStatus As DevExpress.XtraScheduler.UI.AppointmentStatusEdit
    Friend WithEvents HrCta As DevExpress.XtraEditors.DateEdit
    Friend WithEvents AppointmentResource As DevExpress.XtraScheduler.UI.AppointmentResourceEdit
    Friend WithEvents LueCliente As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents XpoCliente As DevExpress.Xpo.XPCollection
    Friend WithEvents Session2 As DevExpress.Xpo.Session
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColCliNombre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColApellidos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTelefonoMovil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTelefonoFijo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIdPrincipal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutLimpiar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutQuery As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LaySospeso As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider

End Class
