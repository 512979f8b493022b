''' <summary>
''' A search dialog that lists articles from an XPO collection, narrows them live with the text
''' typed in the search box, and hands back the choice through read-only properties once
''' DialogResult is OK. Arrow and page keys pressed in the search box move the grid focus, so the
''' user can pick a row without leaving the text field. Enter, double click and the confirm button
''' all fill m_idArticolo and m_gid, or m_gids in multi-select mode, before closing. The
''' constructors set the collection criteria and restore the exact-phrase preference. hideStaff
''' keeps the staff picker hidden even after Load runs.
''' </summary>
Public Class frmRicercaArticoli

    Private xpcoDoc As DevExpress.Xpo.XPCollection = Nothing
    Private m_idArticolo As String
    Private m_gid As Guid
    ''' <summary>
    ''' When True, rows are picked with check boxes, Enter and confirm fill m_gids, and double click
    ''' does nothing.
    ''' </summary>
    Private m_multiSelect As Boolean = False
    Private m_gids As Guid()
    ''' <summary>
    ''' Set by hideStaff so that the Load handler leaves the staff layout item alone and it stays
    ''' hidden.
    ''' </summary>
    Private m_staffEsternoNonModificabile As Boolean = False
    ''' <summary>
    ''' Copied into lueStaff on Load, but only when auto backup is enabled.
    ''' </summary>
    Private m_staffGid As Guid = Guid.Empty

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        XpCollection1.Criteria = ArticleStock.BuildKnownCodeCriteria()
        ' Reload refetches the rows so that the new criteria take effect right away.
        XpCollection1.Reload()
        caricaSettings()
    End Sub


    ''' <summary>
    ''' Criteria is set through chkSoloServizi_CheckedChanged when soloServizi is True; when it is
    ''' False it is set here, since assigning False to an unchecked box raises no event.
    ''' </summary>
    Public Sub New(ByVal soloServizi As Boolean, ByVal staffGid As Guid, Optional ByVal multiSelect As Boolean = False)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        chkSoloServizi.Checked = soloServizi
        If soloServizi = False Then
            XpCollection1.Criteria = ArticleStock.BuildKnownCodeCriteria()
            XpCollection1.Reload()
        End If
        Me.m_staffGid = staffGid
        If multiSelect = True Then
            Me.m_multiSelect = True
            GridView1.OptionsSelection.MultiSelect = True
            GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        End If
        caricaSettings()

    End Sub


    Private Sub caricaSettings()
        Dim sett As caltevex.com.DNSettings
        sett = SettingsProvider.GetSettings()
        ' Setting Checked raises chkFraseEsatta_CheckedChanged when the stored value differs from
        ' the current state, so the setting is written back and a trailing space may be added to
        ' the search text.
        Me.chkFraseEsatta.Checked = sett.getValue("ricercaArticoli", True, "fraseEsatta")
    End Sub

    Public ReadOnly Property idArticolo As String
        Get
            Return Me.m_idArticolo
        End Get
    End Property

    Public ReadOnly Property gid As Guid
        Get
            Return Me.m_gid
        End Get
    End Property

    Public ReadOnly Property gids As Guid()
        Get
            Return Me.m_gids
        End Get
    End Property

    Public Property staffGid As Guid
        Get
            ' Reads the editor rather than m_staffGid, so after Load it reflects what the user
            ' picked.
            Return Me.lueStaff.EditValue
        End Get
        Set(value As Guid)
            Me.lueStaff.EditValue = value
        End Set
    End Property


    Private Sub txtRicerca_EditValueChanged(sender As Object, e As EventArgs) Handles txtRicerca.EditValueChanged
        ' The find filter is reapplied on every edit, so the grid narrows as the user types.
        GridView1.ApplyFindFilter(txtRicerca.Text)
    End Sub


    Private Sub txtRicerca_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRicerca.KeyDown
        Select Case e.KeyCode
            Case Keys.Down
                GridView1.MoveNext()
                e.Handled = True
            Case Keys.PageDown
                Dim gvi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = GridView1.GetViewInfo
                ' Moves by the visible row count less two. With 12 rows in the view info, focus
                ' moves 10 rows down. Handled keeps the key from reaching the text box.
                GridView1.MoveBy(gvi.RowsInfo.Count - 2)
                e.Handled = True
            Case Keys.Up
                GridView1.MovePrev()
                e.Handled = True
            Case Keys.PageUp
                Dim gvi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = GridView1.GetViewInfo
                GridView1.MoveBy(-1 * (gvi.RowsInfo.Count - 2))
                e.Handled = True

            Case Keys.Enter
                ' In multi-select mode Enter confirms the checked rows. Otherwise it takes the
                ' focused row, and does nothing when no row has focus.
                If m_multiSelect = True Then
                    selezionaElementi()
                    e.Handled = True
                ElseIf GridView1.GetFocusedRow IsNot Nothing Then
                    Me.m_idArticolo = CType(GridView1.GetFocusedRow, dradeTor.articolo).idArticolo
                    Me.m_gid = CType(CType(GridView1.GetFocusedRow, dradeTor.articolo), dradeTor.XPO_BASE).gid
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    e.Handled = True
                End If

            Case Keys.Escape
                ' Escape returns Abort rather than Cancel and, unlike cmdAnnulla, leaves any
                ' stored id and gid as they were.
                Me.DialogResult = Windows.Forms.DialogResult.Abort

            Case Keys.Space
                If Me.chkFraseEsatta.Checked = True Then
                    Dim txtDaValutare As String = Me.txtRicerca.Text
                    ' In exact-phrase mode a space is appended once to single-word text. "abc"
                    ' becomes "abc " with the caret at index 3, just before the added space.
                    If txtDaValutare.Contains(" ") = False Then
                        Me.txtRicerca.EditValue = String.Format("{0} ", Me.txtRicerca.Text)
                        Me.txtRicerca.SelectionStart = Me.txtRicerca.Text.Length - 1
                    End If
                End If

        End Select
    End Sub

    Private Sub frmRicercaArticoli_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' BeginInvoke defers the focus change until Shown processing has finished, so the search
        ' box ends up holding focus.
        Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl1.FocusHelper.FocusElement(Me.layTxtRicerca, True)))
    End Sub

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        If m_multiSelect = True Then Exit Sub
        ' The screen mouse position is converted to grid coordinates, so double clicks on headers
        ' or empty space are not taken as a row choice.
        Dim pt As Point = GridView1.GridControl.PointToClient(Control.MousePosition)
        Dim gvInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = GridView1.CalcHitInfo(pt)
        If (gvInfo.InRow OrElse gvInfo.InRowCell) Then
            Me.m_idArticolo = CType(GridView1.GetRow(gvInfo.RowHandle), dradeTor.articolo).idArticolo
            Me.m_gid = CType(CType(GridView1.GetRow(gvInfo.RowHandle), dradeTor.articolo), dradeTor.XPO_BASE).gid
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub selezionaElementi()
        If m_multiSelect = True Then
            ' With no checked rows the dialog still closes with OK, and m_gids keeps its previous
            ' value, which is Nothing on first use.
            If GridView1.SelectedRowsCount > 0 Then
                Dim gids As New List(Of Guid)
                Startup.GetMainMenu().ShowWaitForm()
                Startup.GetMainMenu().SetWaitCaption("seleziono gid articoli")
                For i As Integer = 0 To GridView1.SelectedRowsCount - 1
                    ' GetSelectedRows maps the i-th selection to a row handle. Each row is read as
                    ' an articolo and then as XPO_BASE to get its gid.
                    gids.Add(CType(CType(GridView1.GetRow(GridView1.GetSelectedRows(i)), dradeTor.articolo), dradeTor.XPO_BASE).gid)
                Next
                m_gids = gids.ToArray
                Startup.GetMainMenu().CloseWaitForm()

            End If
        Else
            If GridView1.GetFocusedRow IsNot Nothing Then
                m_idArticolo = CType(GridView1.GetFocusedRow, dradeTor.articolo).idArticolo
                Me.m_gid = CType(CType(GridView1.GetFocusedRow, dradeTor.articolo), dradeTor.XPO_BASE).gid
            Else
                ' In single mode the dialog stays open when no row has focus.
                Exit Sub
            End If
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub


    Private Sub cmdConferma_Click(sender As Object, e As EventArgs) Handles cmdConferma.Click
        selezionaElementi()
    End Sub

    Private Sub cmdAnnulla_Click(sender As Object, e As EventArgs) Handles cmdAnnulla.Click
        m_idArticolo = Nothing
        ' Assigning Nothing to a Guid gives Guid.Empty.
        Me.m_gid = Nothing
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub chkFraseEsatta_CheckedChanged(sender As Object, e As EventArgs) Handles chkFraseEsatta.CheckedChanged
        Dim sett As caltevex.com.DNSettings
        sett = SettingsProvider.GetSettings()
        ' The flag is stored as a string under the same section and key that caricaSettings reads.
        sett.setValue("ricercaArticoli", CStr(Me.chkFraseEsatta.Checked), "fraseEsatta")

        If Me.chkFraseEsatta.Checked = False Then
            ' Leaving exact-phrase mode strips every space, so "red wine" becomes "redwine".
            Me.txtRicerca.Text = Me.txtRicerca.Text.Replace(" ", String.Empty)
        Else
            ' Entering exact-phrase mode appends the same trailing space that the Space key adds,
            ' but only to non-blank text that has no space yet.
            If String.IsNullOrWhiteSpace(Me.txtRicerca.Text) = False AndAlso Me.txtRicerca.Text.Contains(" ") = False Then
                Me.txtRicerca.EditValue = String.Format("{0} ", Me.txtRicerca.Text)
                Me.txtRicerca.SelectionStart = Me.txtRicerca.Text.Length - 1
            End If
        End If

    End Sub

    Private Sub chkSoloServizi_CheckedChanged(sender As Object, e As EventArgs) Handles chkSoloServizi.CheckedChanged
        If Me.chkSoloServizi.Checked = True Then
            ' Checked shows the group criteria and unchecked shows the known-code criteria. Reload
            ' is needed for the change to reach the grid.
            Me.XpCollection1.Criteria = ArticleStock.BuildGroupCriteria()
        Else
            Me.XpCollection1.Criteria = ArticleStock.BuildKnownCodeCriteria()
        End If
        Me.XpCollection1.Reload()
    End Sub


    Private Sub frmRicercaArticoli_Load(sender As Object, e As EventArgs) Handles Me.Load
        If m_staffEsternoNonModificabile = True Then Exit Sub
        ' OnlyInCustomization keeps the staff item in the layout but hides it from the user
        ' whenever auto backup is off.
        If AppConfiguration.GetAutoBackup() = False Then
            Me.layStaff.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        Else
            Me.layStaff.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.lueStaff.EditValue = Me.m_staffGid
        End If

    End Sub

    Public Sub hideStaff()

        ' Setting the flag makes a later Load skip its visibility logic. Changing the visibility
        ' here hides the item even if Load has already run.
        Me.m_staffEsternoNonModificabile = True
        Me.layStaff.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization

    End Sub

End Class
