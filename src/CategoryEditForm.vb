' Edits one SalesCategory record in a dialog built on SalonEditForm. The constructor ties the
' record to the form's session and collection, loads its stored color into the picker, and picks
' caption, date captions and icon by whether the gid is empty, meaning the record is unsaved.
' Picker changes go straight into the record. Saving goes through the supplied handler if there is
' one; otherwise the form gives a new record a fresh gid and timestamps and saves it itself.
Imports synoTro.dradeTor

Public NotInheritable Class CategoryEditForm
    Inherits SalonEditForm

    Private vsCatttt As SalesCategory = Nothing

    Friend Sub New(ByVal vsMacroArea As SalesCategory, ByVal ddd As SalonEditForm.RecordStateHandler)
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()
        Me.CurrentSession = vsMacroArea.Session
        Me.vsCatttt = vsMacroArea
        Me.SaveHandler2 = ddd
        Me.XpCollection1.Session = CurrentSession
        Me.XpCollection1.Add(vsMacroArea)
        ' The record keeps its color as a Win32 integer, so FromWin32 here and ToWin32 in the
        ' picker handler convert both ways.
        Me.colorPicker.Color = System.Drawing.ColorTranslator.FromWin32(Me.vsCatttt.colore)

        ' For an unsaved record, both date captions show the current time.
        If vsCatttt.gid = Guid.Empty Then
            Me.Text = StringDecoder.GetString(1379026928)
            Me.ShowDateCaptions(DateTime.Now, DateTime.Now)
            Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx(StringDecoder.GetString(1379026900), GetType(SalonEditForm).Assembly)
        Else
            Me.Text = StringDecoder.GetString(1379026747)
            Me.ShowDateCaptions(vsMacroArea.dataCreazione, vsMacroArea.dataUltimaModifica)
            Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx(StringDecoder.GetString(1379026784), GetType(SalonEditForm).Assembly)
        End If
    End Sub

    Private Sub CategoryEditForm_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        Me.txtIdCategoriaVS.Focus()
    End Sub

    Protected Friend Overrides Sub salvaDati()
        ' When a handler is set, it gets the record and a flag that starts False, and the code
        ' below is skipped. The record is read back afterwards, and the base save runs only if the
        ' flag comes back True.
        If SaveHandler2 IsNot Nothing Then
            Dim okSalvaModificheConnesse As Boolean = False
            Dim record As XPO_BASE = Me.vsCatttt
            SaveHandler2(record, okSalvaModificheConnesse)
            Me.vsCatttt = CType(record, SalesCategory)
            If okSalvaModificheConnesse Then
                MyBase.salvaDati()
            End If
            Exit Sub
        End If


        ' Without a handler, only an unsaved record with an empty gid can be saved here.
        If Not Me.vsCatttt.gid = Guid.Empty Then Throw New Exception(StringDecoder.GetString(1379092109))
        Try
            With Me.vsCatttt
                .gid = Guid.NewGuid
                .dataCreazione = DateTime.Now
                .dataUltimaModifica = DateTime.Now
                .Save()
            End With
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' Putting the empty gid back lets a later save attempt pass the check above.
            Me.vsCatttt.gid = Guid.Empty
            Dim errorInfo As New ErrorReporter(StringDecoder.GetString(1379129332), ex, StringDecoder.GetString(1379128200))
            errorInfo.ShowErrorDialog(True)
        End Try

    End Sub
    Protected Friend Overrides Sub mostra()
        MyBase.mostra()
    End Sub

    Private Sub colorPicker_EditValueChanged(sender As Object, e As System.EventArgs) Handles colorPicker.EditValueChanged
        ' Each color change is written to the record at once, before any save.
        Me.vsCatttt.colore = System.Drawing.ColorTranslator.ToWin32(Me.colorPicker.Color)
    End Sub

End Class
