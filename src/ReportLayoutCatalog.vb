''' <summary>
''' Editable print layouts, read by ArticleLabelPrintForm (rowType/idRowType/idLayout) and
''' frmModificaStampe (rptname/file/xReport). idLayout is the saved layout file of the row.
''' </summary>
Friend NotInheritable Class ReportLayoutCatalog

    ''' <summary>
    ''' Builds a single Layout table with four fixed rows. idLayout is resolved once, while the
    ''' table is built, by SettingsStore.ResolvePath from each row's rptname and kind.
    ''' </summary>
    Friend Shared Function CreateTable() As DataSet
        Dim ds As New DataSet
        Dim t As DataTable = ds.Tables.Add("Layout")
        For Each c As String In {"descrizione", "rptname", "file", "xReport", "rowType", "idLayout"}
            t.Columns.Add(c, GetType(String))
        Next
        ' idRowType is the only integer column and is added last, so AddRow passes it as the final
        ' value.
        t.Columns.Add("idRowType", GetType(Integer))
        AddRow(t, "Etichette articoli", "Articoli", "ARTICOLI", "ARTICOLARE", "Articoli", 1, SettingsStore.DocumentKind.ARTICOLI)
        AddRow(t, "Frontalini", "Frontalini", "ARTICOLI", "FRONTALINO", "Frontalini", 2, SettingsStore.DocumentKind.ARTICOLI)
        ' The client card and privacy rows have an empty xReport.
        AddRow(t, "Tessera clienti", "TesseraClienti", "TESSERA CLIENTI", String.Empty, "Clienti", 3, SettingsStore.DocumentKind.CLIENTI)
        AddRow(t, "Informativa privacy", "InformativaPrivacy", "INFORMATIVA PRIVACY", String.Empty, "Informativa", 4, SettingsStore.DocumentKind.INFORMATIVA)
        Return ds
    End Function

    Private Shared Sub AddRow(ByVal t As DataTable, ByVal descrizione As String, ByVal rptname As String, ByVal file As String, ByVal xReport As String, ByVal rowType As String, ByVal idRowType As Integer, ByVal kind As SettingsStore.DocumentKind)
        ' Values go in column order: descrizione, rptname, file, xReport, rowType, the resolved
        ' idLayout, then idRowType.
        t.Rows.Add(descrizione, rptname, file, xReport, rowType, SettingsStore.ResolvePath(rptname, kind), idRowType)
    End Sub

End Class
