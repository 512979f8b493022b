' Maps document kinds to layout file paths and builds a four-column preferences table. Paths take
' the form Config\Look\<kind>\<name>.xml under the documents folder, and the folder is created on
' demand. Settings go through the settings store with its path extended by \Local, the area that
' both SaveSetting writes and FillSettingsTable reads. FillSettingsTable needs a DataSet shaped by
' CreateSettingsTable, because it works on the first table by column name.
Imports System.IO

Public NotInheritable Class SettingsStore
    Friend Sub New(ByVal tipo As DocumentKind)
        documentType = tipo
    End Sub


    ''' <summary>
    ''' Stores \folder\file under chiave, in the section named after this instance's document kind,
    ''' e.g. FATTURA.
    ''' </summary>
    Friend Sub SaveSetting(ByVal chiave As String, ByVal cartella As String, ByVal file As String)
        Dim valore As String = String.Format("\{0}\{1}", cartella, file)
        Dim t As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        t.percorso = t.percorso & "\Local"
        t.setValue(chiave, valore, documentType.ToString())
        t = Nothing
    End Sub

    ''' <summary>
    ''' Returns a DataSet with one table of four string columns, TASK, SECTION, KEY and VALUE. The
    ''' other methods address it as Tables(0).
    ''' </summary>
    Friend Shared Function CreateSettingsTable() As DataSet

        Dim ds As New DataSet
        Dim tabella As New DataTable("PreferenzeGrid")
        Dim colonna As DataColumn

        colonna = New DataColumn("TASK")
        colonna.DataType = GetType(String)
        tabella.Columns.Add(colonna)

        Dim colonnaSezione As New DataColumn("SECTION", GetType(String))
        tabella.Columns.Add(colonnaSezione)
        tabella.Columns.Add(New DataColumn("KEY", GetType(String)))
        tabella.Columns.Add(New DataColumn("VALUE", GetType(String)))
        ds.Tables.Add(tabella)

        Return ds

    End Function

    ''' <summary>
    ''' Adds four fixed rows, each with a null KEY. Their SECTION values also keep stored keys with
    ''' the same names out of the table.
    ''' </summary>
    Private Shared Sub AddDefaultRows(ByVal ds As DataSet)
        Dim tabella As DataTable = ds.Tables(0)

        Dim rigaStampa As DataRow = tabella.NewRow
        rigaStampa("TASK") = "Print"
        rigaStampa("SECTION") = "Secter"
        rigaStampa("VALUE") = String.Empty
        rigaStampa("KEY") = DBNull.Value

        tabella.Rows.Add(rigaStampa)

        Dim rigaFiltroStampa As DataRow = tabella.NewRow
        rigaFiltroStampa("TASK") = "Print"
        rigaFiltroStampa("SECTION") = "AdvancedFilter"
        rigaFiltroStampa("KEY") = DBNull.Value
        rigaFiltroStampa("VALUE") = String.Empty
        tabella.Rows.Add(rigaFiltroStampa)

        Dim rigaFiltro As DataRow = tabella.NewRow
        With rigaFiltro
            .Item("TASK") = "AdvancedFilter"
            .Item("SECTION") = "AdvancedFilter"
            .Item("KEY") = DBNull.Value
            .Item("VALUE") = String.Empty
        End With

        tabella.Rows.Add(rigaFiltro)

        Dim rigaPrincipale As DataRow = tabella.NewRow
        With rigaPrincipale
            .Item("TASK") = "Main"
            .Item("SECTION") = "Informazioni"
            .Item("KEY") = DBNull.Value
            .Item("VALUE") = "Informazioni"
        End With

        tabella.Rows.Add(rigaPrincipale)


    End Sub

    ''' <summary>
    ''' Stored rows are added only when the license check gives an accepted result and the date has
    ''' not expired. An exception during the check counts as NotGenuine, which leaves only the
    ''' default rows.
    ''' </summary>
    Friend Shared Sub FillSettingsTable(ByRef ds As DataSet)
        AddDefaultRows(ds)

        Dim risultato As IsGenuineResult
        Try
            risultato = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            risultato = IsGenuineResult.NotGenuine
        End Try
        If GenuineChecker.IsAcceptedResult(risultato) AndAlso Not GenuineChecker.IsDateExpired() Then
            Dim impostazioni As caltevex.com.DNSettings = SettingsProvider.GetSettings()
            impostazioni.percorso = impostazioni.percorso & "\Local"
            Dim sezioni() As String = impostazioni.getSections()
            ' With no sections, the table holds just the four default rows.
            If sezioni Is Nothing Then
                Return
            End If
            For Each sezione As String In sezioni
                Dim chiavi() As String = impostazioni.getKeys(sezione)
                For Each chiave As String In chiavi
                    ' Keys are matched against the SECTION column, where key names are stored. A
                    ' key repeated in a later section is skipped, so the first one wins.
                    If KeyExists(ds.Tables(0), chiave) Then
                        Continue For
                    End If

                    Dim riga As DataRow = ds.Tables(0).NewRow
                    riga("TASK") = sezione
                    riga("SECTION") = chiave
                    Try
                        ' TextPair splits the stored string: its left part goes to VALUE and its
                        ' right part to KEY. An ArticleCodeException skips that key without adding
                        ' a row.
                        Dim coppia As New TextPair(impostazioni.getValue(chiave, String.Empty, sezione))
                        riga("VALUE") = coppia.GetLeft()
                        riga("KEY") = coppia.GetRight()
                        ds.Tables(0).Rows.Add(riga)
                    Catch ex As ArticleCodeException
                        Continue For
                    End Try
                Next
            Next
        End If

    End Sub

    Friend Shared Function GetBaseFolder() As String
        Return Path.Combine(AppConfiguration.GetDocumentsPath(), "Config", "Look")
    End Function

    ''' <summary>
    ''' Adds .xml unless the name already ends with it (case-sensitive) and creates the kind folder.
    ''' Example: Informazioni with INFORMATIVA gives
    ''' &lt;documents&gt;\Config\Look\INFORMATIVA\Informazioni.xml.
    ''' </summary>
    Friend Shared Function GetFilePath(ByVal nomeFile As String, ByVal tipo As DocumentKind) As String
        If Not nomeFile.EndsWith(".xml") Then
            nomeFile = nomeFile & ".xml"
        End If

        Dim cartella As String = Path.Combine(GetBaseFolder(), tipo.ToString())
        Dim percorso As String = Path.Combine(cartella, nomeFile)

        If Not Directory.Exists(cartella) Then
            Directory.CreateDirectory(cartella)
        End If

        Return percorso
    End Function

    Friend Shared Function ResolvePath(ByVal nomeFile As String, ByVal tipo As DocumentKind) As String
        Return GetFilePath(nomeFile, tipo)
    End Function


    Private Shared Function KeyExists(ByVal tabella As DataTable, ByVal chiave As String) As Boolean
        Return tabella.Rows.Cast(Of DataRow)().Any(Function(n As DataRow) chiave = TryCast(n("SECTION"), String))
    End Function

    Private ReadOnly documentType As DocumentKind
    ''' <summary>
    ''' Member names become folder names in GetFilePath and section names in SaveSetting.
    ''' </summary>
    Friend Enum DocumentKind
        ARTICOLI
        FATTURA
        CLIENTI
        INFORMATIVA
    End Enum
End Class
