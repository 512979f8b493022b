Imports DevExpress.XtraBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SalonEditForm
    Inherits CenteredForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso Not components Is Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.UcSaveCancel1 = New SaveCancelPanel()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.lblDataCreazione = New DevExpress.XtraBars.BarStaticItem()
        Me.lblDataUltimaModifica = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session1
        '
        Me.Session1.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'UcSaveCancel1
        '
        Me.UcSaveCancel1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.UcSaveCancel1.Appearance.Options.UseFont = True
        Me.UcSaveCancel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UcSaveCancel1.Location = New System.Drawing.Point(0, 0)
        Me.UcSaveCancel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UcSaveCancel1.Name = "UcSaveCancel1"
        Me.UcSaveCancel1.Size = New System.Drawing.Size(727, 55)
        Me.UcSaveCancel1.TabIndex = 0
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.lblDataCreazione, Me.lblDataUltimaModifica})
        Me.BarManager1.MaxItemId = 2
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar3
        '
        Me.Bar3.BarName = "lblInfo"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.lblDataCreazione), New DevExpress.XtraBars.LinkPersistInfo(Me.lblDataUltimaModifica)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "lblInfo"
        '
        'lblDataCreazione
        '
        Me.lblDataCreazione.Caption = "Data creazione:"
        Me.lblDataCreazione.Id = 0
        Me.lblDataCreazione.Name = "lblDataCreazione"
        Me.lblDataCreazione.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblDataUltimaModifica
        '
        Me.lblDataUltimaModifica.Caption = "Ultima modifica:"
        Me.lblDataUltimaModifica.Id = 1
        Me.lblDataUltimaModifica.Name = "lblDataUltimaModifica"
        Me.lblDataUltimaModifica.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(727, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 304)
        Me.barDockControlBottom.Size = New System.Drawing.Size(727, 25)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 304)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(727, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 304)
        '
        'SalonEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.UcSaveCancel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "XtraForm4Top"
        Me.Text = "XtraForm4Top"
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Protected Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents UcSaveCancel1 As SaveCancelPanel
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents lblDataCreazione As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblDataUltimaModifica As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Protected Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager

End Class
