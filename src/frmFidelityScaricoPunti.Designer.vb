<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFidelityScaricoPunti
    Inherits CenteredForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lblPuntiDisponibili = New DevExpress.XtraEditors.LabelControl()
        Me.rgTipoScarico = New DevExpress.XtraEditors.RadioGroup()
        Me.txtPunti = New DevExpress.XtraEditors.SpinEdit()
        Me.txtPremio = New DevExpress.XtraEditors.TextEdit()
        Me.cmdScegliPremio = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCercaPremio = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAnnulla = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdConferma = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layPuntiDisponibili = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layTipoScarico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layPunti = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layPremio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layScegliPremio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layCercaPremio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layAnnulla = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layConferma = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.lblPuntiDisponibili)
        Me.LayoutControl1.Controls.Add(Me.rgTipoScarico)
        Me.LayoutControl1.Controls.Add(Me.txtPunti)
        Me.LayoutControl1.Controls.Add(Me.txtPremio)
        Me.LayoutControl1.Controls.Add(Me.cmdScegliPremio)
        Me.LayoutControl1.Controls.Add(Me.cmdCercaPremio)
        Me.LayoutControl1.Controls.Add(Me.cmdAnnulla)
        Me.LayoutControl1.Controls.Add(Me.cmdConferma)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(484, 231)
        '
        Me.lblPuntiDisponibili.Location = New System.Drawing.Point(12, 12)
        Me.lblPuntiDisponibili.Name = "lblPuntiDisponibili"
        Me.lblPuntiDisponibili.Size = New System.Drawing.Size(460, 20)
        Me.rgTipoScarico.Location = New System.Drawing.Point(127, 38)
        Me.rgTipoScarico.Name = "rgTipoScarico"
        Me.rgTipoScarico.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Sconto in punti"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Premio")})
        Me.rgTipoScarico.Size = New System.Drawing.Size(345, 28)
        Me.rgTipoScarico.TabIndex = 0
        Me.txtPunti.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPunti.Location = New System.Drawing.Point(127, 72)
        Me.txtPunti.Name = "txtPunti"
        Me.txtPunti.Properties.IsFloatValue = False
        Me.txtPunti.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtPunti.Size = New System.Drawing.Size(120, 20)
        Me.txtPunti.TabIndex = 1
        Me.txtPremio.Location = New System.Drawing.Point(127, 98)
        Me.txtPremio.Name = "txtPremio"
        Me.txtPremio.Properties.ReadOnly = True
        Me.txtPremio.Size = New System.Drawing.Size(345, 20)
        Me.txtPremio.TabStop = False
        Me.cmdScegliPremio.Location = New System.Drawing.Point(127, 124)
        Me.cmdScegliPremio.Name = "cmdScegliPremio"
        Me.cmdScegliPremio.Size = New System.Drawing.Size(170, 30)
        Me.cmdScegliPremio.TabIndex = 2
        Me.cmdScegliPremio.Text = "&Catalogo premi..."
        Me.cmdCercaPremio.Location = New System.Drawing.Point(302, 124)
        Me.cmdCercaPremio.Name = "cmdCercaPremio"
        Me.cmdCercaPremio.Size = New System.Drawing.Size(170, 30)
        Me.cmdCercaPremio.TabIndex = 3
        Me.cmdCercaPremio.Text = "C&erca premio..."
        Me.cmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAnnulla.Image = LocalizedResources.ResourceImage020
        Me.cmdAnnulla.Location = New System.Drawing.Point(12, 181)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(228, 38)
        Me.cmdAnnulla.TabIndex = 5
        Me.cmdAnnulla.Text = "&Annulla"
        Me.cmdConferma.Image = LocalizedResources.ResourceImage008
        Me.cmdConferma.Location = New System.Drawing.Point(244, 181)
        Me.cmdConferma.Name = "cmdConferma"
        Me.cmdConferma.Size = New System.Drawing.Size(228, 38)
        Me.cmdConferma.TabIndex = 4
        Me.cmdConferma.Text = "&Conferma"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layPuntiDisponibili, Me.layTipoScarico, Me.layPunti, Me.layPremio, Me.layScegliPremio, Me.layCercaPremio, Me.layAnnulla, Me.layConferma})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        Me.layPuntiDisponibili.Control = Me.lblPuntiDisponibili
        Me.layPuntiDisponibili.TextVisible = False
        Me.layTipoScarico.Control = Me.rgTipoScarico
        Me.layTipoScarico.Text = "Scarico"
        Me.layTipoScarico.TextSize = New System.Drawing.Size(110, 13)
        Me.layPunti.Control = Me.txtPunti
        Me.layPunti.Text = "Punti da scaricare"
        Me.layPunti.TextSize = New System.Drawing.Size(110, 13)
        Me.layPremio.Control = Me.txtPremio
        Me.layPremio.Text = "Premio"
        Me.layPremio.TextSize = New System.Drawing.Size(110, 13)
        Me.layScegliPremio.Control = Me.cmdScegliPremio
        Me.layScegliPremio.TextVisible = False
        Me.layCercaPremio.Control = Me.cmdCercaPremio
        Me.layCercaPremio.TextVisible = False
        Me.layAnnulla.Control = Me.cmdAnnulla
        Me.layAnnulla.TextVisible = False
        Me.layConferma.Control = Me.cmdConferma
        Me.layConferma.TextVisible = False
        '
        'frmFidelityScaricoPunti
        '
        Me.AcceptButton = Me.cmdConferma
        Me.CancelButton = Me.cmdAnnulla
        Me.ClientSize = New System.Drawing.Size(484, 231)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFidelityScaricoPunti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Scarico punti fidelity"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblPuntiDisponibili As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rgTipoScarico As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtPunti As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtPremio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdScegliPremio As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCercaPremio As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdConferma As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layPuntiDisponibili As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layTipoScarico As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layPunti As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layPremio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layScegliPremio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layCercaPremio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layAnnulla As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layConferma As DevExpress.XtraLayout.LayoutControlItem
End Class
