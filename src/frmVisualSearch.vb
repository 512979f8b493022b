' Lets the user pick an article in two steps on a tile view. On load, one tile is built for each
' SalesCategory in xpcMerceologiche. Clicking a category tile looks the category up, keeps its id,
' caption text and colour in form fields, then activates cntArticoli. Activating that container
' rebuilds its tiles from xpcArticoli, filtered on the stored category id. Clicking an article
' tile stores its gid and sets DialogResult to OK, so the caller reads selectedId once ShowDialog
' returns.
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Public Class frmVisualSearch
    ''' <summary>
    ''' Category from the last tile click; popolaArticoli filters on it, so it must be set before
    ''' cntArticoli is activated.
    ''' </summary>
    Dim idCat As Guid = Guid.Empty
    ''' <summary>
    ''' Caption for the article container; falls back to "Familiari" when the clicked category is
    ''' not found.
    ''' </summary>
    Dim desCat As String = "Familiari"
    ''' <summary>
    ''' Background for every article tile; taken from the category, or DarkGreen when the lookup
    ''' finds nothing or fails.
    ''' </summary>
    Dim catColor As Color

    ''' <summary>
    ''' Stays Guid.Empty until an article tile is clicked, so a caller that gets Empty from
    ''' selectedId knows nothing was picked.
    ''' </summary>
    Dim idSel As Guid = Guid.Empty
    Public ReadOnly Property selectedId As Guid
        Get
            Return idSel
        End Get
    End Property

    Private Sub frmVisualSearch_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Skips rebuilding when Load runs again on an instance that already holds category tiles;
        ' with zero or one item the tiles are built.
        If cntMerceologiche.Items.Count > 1 Then Return
        Dim listaCat As New List(Of Tile)
        For Each c As SalesCategory In xpcMerceologiche
            Dim t As New Tile

            t.Properties.IsLarge = DevExpress.Utils.DefaultBoolean.[True]
            ' caricaArticoli reads this gid back to know which category was clicked.
            t.Tag = c.gid
            t.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
            t.Appearances.Normal.Font = New Font("DIN-Bold", 12)
            t.Appearances.Normal.Options.UseFont = True
            t.Appearances.Normal.BackColor = c.CColor

            Dim elemId As New TileItemElement
            ' Two-digit code at top-left, e.g. idCategoria 7 shows as "07".
            elemId.Text = c.idCategoria.ToString("00")
            elemId.Appearance.Normal.FontSizeDelta = 1
            elemId.Appearance.Normal.FontStyleDelta = FontStyle.Bold
            elemId.TextAlignment = TileItemContentAlignment.TopLeft
            t.Elements.Add(elemId)

            Dim elemDes As New TileItemElement
            elemDes.Text = c.descrizione
            elemDes.TextAlignment = TileItemContentAlignment.MiddleCenter
            elemDes.Appearance.Normal.FontStyleDelta = FontStyle.Bold
            t.Elements.Add(elemDes)

            AddHandler t.Click, AddressOf caricaArticoli
            listaCat.Add(t)
        Next
        cntMerceologiche.Items.AddRange(listaCat)
    End Sub

    Private Sub caricaArticoli(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        ' Tag holds a Guid here because the only tiles that attach this handler are the ones built
        ' in Load.
        idCat = CType(CType(sender, DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile).Tag, Guid)
        Try
            Dim obj = Session1.GetObjectByKey(Of SalesCategory)(idCat)
            ' If the key is not found, the caption falls back to "Familiari" and the colour to
            ' DarkGreen.
            Me.desCat = If(obj IsNot Nothing, obj.descrizione, "Familiari")
            If Not obj Is Nothing Then catColor = obj.CColor Else catColor = Color.DarkGreen
        Catch ex As Exception
            catColor = Color.DarkGreen
        End Try
        ' Activation raises ContentContainerActivated, which calls popolaArticoli; that is why the
        ' fields above are set first.
        WindowsUIView1.ActivateContainer(cntArticoli)
    End Sub

    Private Sub WindowsUIView1_ContentContainerActivated(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.ContentContainerEventArgs) Handles WindowsUIView1.ContentContainerActivated
        ' The name is compared in upper case so the match ignores case; activating other
        ' containers, such as the category one, triggers nothing.
        If e.ContentContainer.Name.ToUpper = "CNTARTICOLI" Then popolaArticoli()
    End Sub

    Private Sub popolaArticoli()
        ' Old tiles are removed from both the view and the container, so returning with another
        ' category shows only its own articles.
        WindowsUIView1.Tiles.RemoveRange(cntArticoli.Items.ToArray)

        cntArticoli.Items.Clear()
        cntArticoli.Caption = Me.desCat

        ' Updates are batched on the manager and the container, then closed in reverse order, so
        ' nothing redraws while tiles are added.
        DocumentManager1.BeginUpdate()
        cntArticoli.BeginUpdate()

        ' Parameterised criterion keeps only articles whose vsCat gid equals idCat.
        xpcArticoli.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse("vsCat.gid=?", idCat)

        Dim listaArt As New List(Of Tile)
        ' With no matching articles the container stays empty but still shows the category
        ' caption.
        If xpcArticoli.Count > 0 Then
            For Each a As articolo In xpcArticoli
                Dim t As New Tile

                t.Properties.IsLarge = DevExpress.Utils.DefaultBoolean.[True]
                t.Tag = a.gid
                t.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
                t.Appearances.Normal.Font = New Font("DIN-Bold", 10)
                t.Appearances.Normal.Options.UseFont = True
                t.Appearances.Normal.BackColor = Me.catColor

                Dim elemCod As New TileItemElement
                elemCod.Text = a.idArticolo
                elemCod.TextAlignment = TileItemContentAlignment.TopLeft
                elemCod.Appearance.Normal.FontSizeDelta = 1
                elemCod.Appearance.Normal.FontStyleDelta = FontStyle.Bold
                t.Elements.Add(elemCod)

                Dim elemDes As New TileItemElement
                elemDes.Text = a.descrizione
                elemDes.TextAlignment = TileItemContentAlignment.MiddleCenter
                elemDes.Appearance.Normal.FontSizeDelta = 2
                t.Elements.Add(elemDes)

                Dim elemPre As New TileItemElement
                ' Uses the current culture's currency format with two decimals, e.g. 12.5 shows as
                ' $12.50 under en-US.
                elemPre.Text = a.listinoIvato.ToString("C2")
                elemPre.TextAlignment = TileItemContentAlignment.BottomRight
                elemPre.Appearance.Normal.FontSizeDelta = 1
                t.Elements.Add(elemPre)

                AddHandler t.Click, AddressOf setArticolo

                listaArt.Add(t)
            Next
            cntArticoli.Items.AddRange(listaArt)
        End If
        cntArticoli.EndUpdate()
        DocumentManager1.EndUpdate()

    End Sub

    Private Sub setArticolo(sender As Object, e As TileClickEventArgs)
        ' Setting DialogResult ends a ShowDialog call, after which the caller reads selectedId.
        Me.idSel = CType(CType(sender, Tile).Tag, Guid)
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
