' A modal dialog that shows each fidelityPremio from the supplied collection as a large tile with
' its description, point cost and contribution. Tiles are built on Load. Clicking one stores that
' reward's gid and closes with OK, while a container button closes with Cancel. The caller reads
' the choice with GetSelectedGid. A value preset through SetSelectedGid stays in place if the user
' cancels.
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Public NotInheritable Class FidelityPremiumForm
    Inherits CenteredForm
    ''' <summary>
    ''' Stays Guid.Empty until a tile is clicked or SetSelectedGid presets it.
    ''' </summary>
    Private idPremioScelto As Guid
    Private listPremi As XPCollection
    Friend Sub New(col As XPCollection)
        InitializeComponent()
        listPremi = col
    End Sub

    Private Sub InizializzaForm(sender As Object, e As EventArgs) Handles Me.Load
        ' Tiles are added only while the container holds zero or one item, so a later Load does
        ' not add them again.
        If cntPremi.Items.Count > 1 Then Return

        Dim tiles As New List(Of DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile)
        Dim tile As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
        ' For Each casts each element to fidelityPremio, and any other object type throws.
        For Each premio As fidelityPremio In listPremi
            tile = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
            tile.Properties.IsLarge = DevExpress.Utils.DefaultBoolean.True
            ' The gid is kept in Tag so premioClick can read the choice back from the clicked
            ' tile.
            tile.Tag = premio.gid
            tile.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.True
            tile.Appearances.Normal.Font = New Font("Arial", 10)
            tile.Appearances.Normal.Options.UseFont = True
            Dim element As New TileItemElement
            element.Text = premio.descrizione
            element.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
            element.Appearance.Normal.FontStyleDelta = FontStyle.Bold
            tile.Elements.Add(element)

            Dim elementPunti As New TileItemElement
            elementPunti.Text = "Costo: " & premio.punti
            elementPunti.Appearance.Normal.FontSizeDelta = 1
            elementPunti.Appearance.Normal.FontStyleDelta = FontStyle.Bold
            elementPunti.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
            tile.Elements.Add(elementPunti)

            Dim elementContributo As New TileItemElement
            ' The C format uses the current culture's currency symbol and decimals.
            elementContributo.Text = String.Format("Contributo: {0:C}", premio.contributo)
            elementContributo.Appearance.Normal.FontSizeDelta = 1
            elementContributo.Appearance.Normal.FontStyleDelta = FontStyle.Bold
            elementContributo.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
            tile.Elements.Add(elementContributo)

            AddHandler tile.Click, AddressOf premioClick
            tiles.Add(tile)
        Next
        ' All tiles are added in one call after the loop.
        cntPremi.Items.AddRange(tiles)
    End Sub

    Private Sub premioClick(sender As Object, e As TileClickEventArgs)
        ' Tag is unboxed back to the Guid stored during Load. Setting DialogResult then closes the
        ' modal form.
        Me.idPremioScelto = CType(CType(sender, DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile).Tag, Guid)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public Function GetSelectedGid() As Guid
        Return idPremioScelto
    End Function

    Public Sub SetSelectedGid(idPremio As Guid)
        idPremioScelto = idPremio
    End Sub

    Private Sub cntPremi_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles cntPremi.ButtonClick
        ' Any container button cancels, and idPremioScelto keeps its previous or preset value.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
