' Dialog that shows an error and lets the user choose to send or save a report. The caller sets
' title and errorMessage before showing it, then after it closes reads DialogResult, errAction,
' email and messaggio.
Imports synoTro.ErrorReporter
''' <summary>
''' Gestione avanzata degli errori
''' </summary>
''' <remarks></remarks>
Public Class frmErrore

    Private Sub frmErrore_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Title and message are read only here, so they must be set before the form loads.
        lblDettagli.Text = String.Format(dmod_PROGRAMStrings.msg9_1, title, errorMessage)
    End Sub

#Region "Properties"
    Property title As String
    Property errorMessage As String


    Property appVersion As String
    ReadOnly Property email As String
        Get
            Return txtEmail.Text
        End Get
    End Property
    ReadOnly Property messaggio As String
        Get
            Dim xCaller As String = String.Format(dmod_PROGRAMStrings.msgridotta2, txtNome.Text, txtCognome.Text)

            ' The formatted name line and a blank line are prepended only when the format result
            ' is not blank.
            If Not String.IsNullOrWhiteSpace(xCaller) Then
                Return xCaller & vbCrLf & vbCrLf & txtMessaggio.Text
            Else
                Return txtMessaggio.Text
            End If


        End Get

    End Property
    Property errAction As eERRACTION
#End Region

#Region "Buttons"
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub cmdApply_Click(sender As Object, e As EventArgs) Handles cmdApply.Click
        'Prepara una mail da inviare allo sviluppatore
        errAction = eERRACTION.SEND
        DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub cmdSalvaInUnFile_Click(sender As Object, e As EventArgs) Handles cmdSalvaInUnFile.Click
        ' Save and send both close with OK, so only errAction tells them apart.
        errAction = eERRACTION.SAVE
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
#End Region

End Class
