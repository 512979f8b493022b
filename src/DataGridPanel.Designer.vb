<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridPanel
    Inherits DevExpress.XtraEditors.XtraUserControl

    Protected Friend WithEvents Session1 As DevExpress.Xpo.Session
    Protected Friend WithEvents UcGridCommands1 As ToolbarControl

    'XtraUserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.UcGridCommands1 = New ToolbarControl()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session1
        '
        Me.Session1.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'UcGridCommands1
        '
        Me.UcGridCommands1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UcGridCommands1.Location = New System.Drawing.Point(0, 0)
        Me.UcGridCommands1.Name = "UcGridCommands1"
        Me.UcGridCommands1.Size = New System.Drawing.Size(869, 59)
        Me.UcGridCommands1.TabIndex = 0
        '
        'xuDetailTable
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UcGridCommands1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "xuDetailTable"
        Me.Size = New System.Drawing.Size(869, 424)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
