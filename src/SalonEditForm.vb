' Base record-edit form: UcSaveCancel1's save and cancel requests run the overridable salvaDati
' and cancelChanges, which end a modal dialog with OK or Cancel or close a modeless form.
' Accessors expose the designer's Session1 and BarManager1, and ShowDateCaptions fills the date
' labels.
Partial Public Class SalonEditForm

    ''' <summary>
    ''' Separate from Session1, which is what GetSession returns.
    ''' </summary>
    Protected Friend CurrentSession As DevExpress.Xpo.Session
    Protected Friend SaveHandler2 As RecordStateHandler

    Friend Sub New()
        CurrentSession = Nothing
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' DialogResult ends ShowDialog and gives OK to the caller; a modeless form has no result to
    ''' report, so it simply closes.
    ''' </summary>
    Protected Friend Overridable Sub salvaDati()
        If [Modal] Then
            DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            Close()
        End If
    End Sub
    Protected Friend Overridable Sub cancelChanges()
        If [Modal] Then
            DialogResult = System.Windows.Forms.DialogResult.Cancel
        Else
            Close()
        End If
    End Sub
    Protected Friend Function GetSession() As DevExpress.Xpo.Session
        Return Session1
    End Function
    Protected Friend Function GetBarManager() As DevExpress.XtraBars.BarManager
        Return BarManager1
    End Function
    ' Hooks the edit forms override; the base does nothing.
    Protected Friend Overridable Sub mostra()
    End Sub
    Protected Friend Overridable Sub __na946c59c7eabecd03684f8c1()
    End Sub
    ''' <summary>
    ''' Dates use the current culture's short date format.
    ''' </summary>
    Protected Friend Sub ShowDateCaptions(dtDataCreazione As Date, dtDataUltimaModifica As Date)
        lblDataCreazione.Caption = "Data creazione: " & dtDataCreazione.ToShortDateString
        lblDataUltimaModifica.Caption = "Ultima modifica: " & dtDataUltimaModifica.ToShortDateString
    End Sub
    Private Sub salvaDatiClicked() Handles UcSaveCancel1.SaveRequested
        salvaDati()
    End Sub
    Private Sub cancelChangesClicked() Handles UcSaveCancel1.CancelRequested
        cancelChanges()
    End Sub
    ''' <summary>
    ''' ByRef lets a handler replace the record and report success back.
    ''' </summary>
    Protected Friend Delegate Sub RecordStateHandler(ByRef riga As synoTro.dradeTor.XPO_BASE, ByRef bRitornoOk As Boolean)

End Class
