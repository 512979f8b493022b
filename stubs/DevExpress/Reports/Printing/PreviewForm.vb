' Stand-in for DevExpress.XtraPrinting.Preview (print preview forms): shows the built pages one at a time, prints and exports them.
Namespace Global.DevExpress.XtraPrinting.Preview
    Public Class PrintPreviewFormEx : Inherits Form
        Private ReadOnly bar As New ToolStrip With {.Dock = DockStyle.Top}
        Private ReadOnly view As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.Gray}
        Private ReadOnly pic As New PictureBox With {.SizeMode = PictureBoxSizeMode.AutoSize, .Location = New Point(10, 10)}
        Private ReadOnly lblPage As New ToolStripLabel
        Private btnPrint, btnPdf As ToolStripButton
        Private _index As Integer
        Private _zoom As Single = 1
        Private _ps As PrintingSystem

        Public Sub New()
            Text = "Preview"
            Size = New Size(900, 750)
            StartPosition = FormStartPosition.CenterParent
            view.Controls.Add(pic)
            btnPrint = New ToolStripButton("Print...", Nothing, Sub() _ps.Print(Nothing, True, Me))
            btnPdf = New ToolStripButton("Export PDF...", Nothing, AddressOf ExportPdf)
            bar.Items.AddRange(New ToolStripItem() {btnPrint, btnPdf, New ToolStripSeparator,
                New ToolStripButton("<", Nothing, Sub() ShowPage(_index - 1)), lblPage, New ToolStripButton(">", Nothing, Sub() ShowPage(_index + 1)),
                New ToolStripSeparator, New ToolStripButton("-", Nothing, Sub() SetZoom(_zoom / 1.25F)), New ToolStripButton("+", Nothing, Sub() SetZoom(_zoom * 1.25F)),
                New ToolStripSeparator, New ToolStripButton("Close", Nothing, Sub() Close())})
            Controls.Add(view)
            Controls.Add(bar)
        End Sub

        Public Property PrintingSystem As PrintingSystem
            Get
                Return _ps
            End Get
            Set(value As PrintingSystem)
                _ps = value
            End Set
        End Property

        Public ReadOnly Property PageIndex As Integer
            Get
                Return _index
            End Get
        End Property

        Protected Overrides Sub OnLoad(e As EventArgs)
            If _ps IsNot Nothing Then
                btnPrint.Visible = _ps.GetCommandVisibility(PrintingSystemCommand.Print) <> CommandVisibility.None
                btnPdf.Visible = _ps.GetCommandVisibility(PrintingSystemCommand.ExportFile) <> CommandVisibility.None AndAlso _ps.GetCommandVisibility(PrintingSystemCommand.ExportPdf) <> CommandVisibility.None
            End If
            ShowPage(0)
            MyBase.OnLoad(e)
        End Sub

        Private Sub SetZoom(z As Single)
            _zoom = Math.Max(0.25F, Math.Min(4, z))
            ShowPage(_index)
        End Sub

        Public Sub ShowPage(i As Integer)
            Dim n = If(_ps Is Nothing, 0, _ps.PagesList.Count)
            _index = Math.Max(0, Math.Min(n - 1, i))
            lblPage.Text = String.Format("{0} / {1}", If(n = 0, 0, _index + 1), n)
            Dim old = pic.Image
            pic.Image = If(n = 0, Nothing, PageDraw.ToBitmap(_ps.PagesList(_index), 96 * _zoom))
            If old IsNot Nothing Then old.Dispose()
        End Sub

        Private Sub ExportPdf(sender As Object, e As EventArgs)
            Using dlg As New SaveFileDialog With {.Filter = "PDF|*.pdf", .DefaultExt = "pdf"}
                If dlg.ShowDialog(Me) = DialogResult.OK Then _ps.ExportToPdf(dlg.FileName)
            End Using
        End Sub
    End Class

    Public Class PrintPreviewRibbonFormEx : Inherits PrintPreviewFormEx
    End Class
End Namespace
