' Edits one azienda record taken from XpCollection1. The constructor loads the first record, or
' creates one when none exists, and shows its creation and last-modified dates. The save handler
' stamps the record's identity and dates, saves it, and navigates back.
Imports DevExpress.Xpo
Imports synoTro.dradeTor

Public NotInheritable Class CompanyEditControl
    Private company As azienda
    ' Ctor
    Public Sub New()
        Call InitializeComponent()
        ' An empty collection gets a new record in Session1, so company is never Nothing.
        ' Otherwise only the first record is edited and any others are ignored.
        If XpCollection1.Count = 0 Then
            company = New azienda(Session1)
            XpCollection1.Add(company)
        Else
            company = XpCollection1(0)
        End If
        ' Gestione date creazione ed ultima modifica
        Call SetDateCaptions(company.dataCreazione, company.dataUltimaModifica)
        ' **************************************************
    End Sub
    ' **************************************************
#Region "Gestione date create modify"
    ''' <summary>
    ''' ToShortDateString uses the current culture and drops the time of day.
    ''' </summary>
    Protected Friend Sub SetDateCaptions(dc_ As Date, dm_ As Date)
        lblDataCreazione.Caption = "Creazione : " & dc_.ToShortDateString
        lblDataUltimaModifica.Caption = "Ultima modifica : " & dm_.ToShortDateString
    End Sub
#End Region
    ' **************************************************
    Private Sub UcSaveCancel1_SaveRequested() Handles UcSaveCancel1.SaveRequested
        ' An empty gid marks a record never saved, so the identity and creation date are set only
        ' once. The last-modified date is updated on every save.
        If company.gid = Guid.Empty Then
            company.gid = Guid.NewGuid()
            company.dataCreazione = Date.Now
        End If
        ' **********************************************************
        company.dataUltimaModifica = Date.Now
        ' If Save throws, the message is shown and navigation back is skipped.
        Try
            Call company.Save()
            Call Startup.GetMainMenu().GetWindowsUIView().Controller.Back()
        Catch ex As Exception
            Call DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message)
        End Try

    End Sub
End Class
