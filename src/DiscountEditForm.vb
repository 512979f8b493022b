' Provides a form that creates or edits one discount record, bound to the record's session through
' XpCollection1. The constructor uses an empty gid to pick create or detail mode, which sets the
' caption and which lookups can be edited. salvaDati runs convalida first, then either passes the
' record to the supplied handler or saves the new record itself. convalida checks the required
' references and discount fields txtSconto1 to txtSconto10.
Imports synoTro.dradeTor

''' <summary>
''' Dettaglio dello sconto
''' </summary>
Partial Public NotInheritable Class DiscountEditForm
    Inherits SalonEditForm
    ReadOnly _sconto As sconto
    Private Const DEFAULT_CONTROL_NAME_PREFIX_VALORE As String = "txtSconto"
    Friend Sub New(item As sconto, handler As SalonEditForm.RecordStateHandler)
        InitializeComponent()
        XpCollection1.Session = item.Session
        XpCollection1.Session = item.Session
        _sconto = item
        CurrentSession = item.Session
        SaveHandler2 = handler
        XpCollection1.Add(_sconto)


        ' An empty gid marks a record that has never been saved, so the form opens in create mode.
        If item.gid = Guid.Empty Then
            Me.Text = "Create nuovo Sconto"
            Me.ShowDateCaptions(Date.Now, Date.Now)
            lueMerceologica.Enabled = True
            lueMerceologica.Properties.NullText = "Seleziona Merceologica"
        Else
            ShowDateCaptions(item.dataCreazione, item.dataUltimaModifica)
            Me.Text = "Dettaglio Sconto"
            ' On existing records the merceologica and produttore lookups are locked, so these
            ' references cannot change after creation.
            lueMerceologica.Enabled = False
            lueproduttore.Enabled = False
        End If
    End Sub


    Protected Friend Overrides Sub salvaDati()
        Dim cr As Boolean
        If Not convalida() Then Exit Sub
        If SaveHandler2 IsNot Nothing Then
            cr = False
            SaveHandler2(_sconto, cr)
            ' The base save runs only if cr is True after the handler returns, so the handler
            ' decides whether the save goes ahead.
            If cr Then MyBase.salvaDati()
        Else
            ' Without a handler, this path only creates records, so an existing gid is refused.
            If _sconto.gid <> Guid.Empty Then Throw New Exception("Impossibile salvare un'oggetto già salvato")
            Try
                With _sconto
                    .gid = Guid.NewGuid
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .Save()
                End With
                DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' Resetting gid keeps the record marked as new, so a later retry passes the check
                ' above.
                _sconto.gid = Guid.Empty
                DevExpress.XtraEditors.XtraMessageBox.Show("Errore durante la creazione dello sconto.")
            End Try
        End If
    End Sub

#Region "Convalida controlli pannello"

    Private Function convalida() As Boolean
        ' Merceologica is required only when creating, matching its lookup being enabled only
        ' then.
        If _sconto.gid = Guid.Empty AndAlso _sconto.merceologica Is Nothing Then
            'se stiamo creando un nuovo record
            DevExpress.XtraEditors.XtraMessageBox.Show("Specificare la merceologica.", "Salvataggio Impedito", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        If _sconto.produttore Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Specificare il produttore.", "Salvataggio Impedito", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Dim j As Integer
        For j = 1 To 10
            Try
                Dim kcp As DevExpress.XtraEditors.SpinEdit
                ' Find returns an empty array when no control exists; indexing it throws, and the
                ' Catch skips that position.
                kcp = TryCast(DataLayoutControl1.Controls.Find(DEFAULT_CONTROL_NAME_PREFIX_VALORE & j, True)(0), DevExpress.XtraEditors.SpinEdit)

                If kcp IsNot Nothing Then
                    ' Only a sign and a decimal point are allowed, so "-5" parses to -5 and fails
                    ' the negative check. Unparsable text throws and is skipped rather than
                    ' rejected.
                    Dim val As Decimal = Decimal.Parse(kcp.Text, Globalization.NumberStyles.AllowDecimalPoint Or Globalization.NumberStyles.AllowLeadingSign)
                    If val > 100 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Lo sconto in posizione {0:d} non può essere superiore al 100%", j), "Errore Dati", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        kcp.Focus()
                        Return False
                    End If
                    If val < 0 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Lo sconto in posizione {0:d} non può essere negativo", j), "Errore Dati", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        kcp.Focus()
                        Return False
                    End If

                End If
            Catch ex As Exception
                ' In test mode this breaks into the debugger; otherwise the failing position is
                ' ignored.
                If AppConfiguration.IsTestMode Then Stop
            End Try
        Next

        Return True
    End Function

#End Region ' "Convalida controlli pannello"
End Class
