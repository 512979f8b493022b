''' <summary>
''' The report-layout view over SettingsStore's table: the list view's row filter (every row) and
''' the columns holding the layout file names.
''' </summary>
Friend NotInheritable Class Reports
    Friend NotInheritable Class VisualizzazioneReports
        Friend Const Lista As String = ""
    End Class
    Friend NotInheritable Class ReportsFilesColumns
        Friend Const NomeFileScheda As String = "VALUE"
        Friend Const NomeFileLista As String = "KEY"
    End Class
End Class
