' Holds one print job's title, notes, amount, quantity and issue date behind getter and setter
' pairs, plus shared helpers that persist settings. The copy count and a name are read and written
' through the DNSettings store, each under its own key in one shared section. A record count is
' kept in an XPO ConstantCounter. Each helper opens a fresh settings object or session per call,
' so no state is shared between calls.
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.Xpo
Imports synoTro.dradeTor

Public NotInheritable Class PrintJobSettings

    Private amount As Double
    ''' <summary>
    ''' Shared, so one value applies to every print job in the process, not per instance.
    ''' </summary>
    Private Shared copies As Integer
    Private title As String
    Private notes As String
    Private quantity As Integer
    Private issuedOn As Date

    ''' <summary>
    ''' Handler shaped for a PrintDocument event, copying the shared count into the printer
    ''' settings; CShort throws OverflowException for counts above 32767.
    ''' </summary>
    Private Shared Sub ApplyCopies(ByVal sender As Object, ByVal e As PrintDocumentEventArgs)
        e.PrintDocument.PrinterSettings.Copies = CShort(copies)
    End Sub

    Public Function GetTitle() As String
        Return title
    End Function

    Public Sub SetTitle(ByVal value As String)
        title = value
    End Sub

    Public Function GetIssuedOn() As Date
        Return issuedOn
    End Function

    Public Sub SetIssuedOn(ByVal value As Date)
        issuedOn = value
    End Sub

    Public Function GetAmount() As Double
        Return amount
    End Function

    Public Sub SetAmount(ByVal value As Double)
        amount = value
    End Sub

    Public Function GetQuantity() As Integer
        Return quantity
    End Function

    Public Sub SetQuantity(ByVal value As Integer)
        quantity = value
    End Sub

    Public Function GetNotes() As String
        Return notes
    End Function

    Public Sub SetNotes(ByVal value As String)
        notes = value
    End Sub

    Public Shared Function GetDefaultName() As String
        Return String.Empty
    End Function

    Public Shared Sub IgnoreName(ByVal value As String)
    End Sub

    Friend Shared Function ReadCopiesSetting() As Integer
        
        Dim settings As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        ' Passed to getValue as the fallback, so an absent setting yields one copy.
        Dim value As Integer = 1
        value = settings.getValue(StringDecoder.GetString(1379125943), value, StringDecoder.GetString(1379127438))
        settings = Nothing
        Return value
    End Function

    Friend Shared Sub WriteCopiesSetting(ByVal value As Integer)
        Dim settings As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        ' Stored as text, so 3 is saved as "3" and ReadCopiesSetting parses it back against an
        ' Integer default.
        settings.setValue(StringDecoder.GetString(1379125943), CStr(value), StringDecoder.GetString(1379127438))

    End Sub

    ''' <summary>
    ''' Opens its own Session and disposes it and the counter on exit; the counter is identified by
    ''' two decoded strings and Guid.Empty, the same triple SaveRecord uses.
    ''' </summary>
    Friend Shared Function CountRecords() As Integer
        Dim count As Integer
        Using session As New Session

            Using counter As New ConstantCounter(session.DataLayer, StringDecoder.GetString(1379130902), StringDecoder.GetString(1379130976), Guid.Empty)
                count = counter.ReadValue(False)
            End Using
        End Using
        Return count
    End Function

    Friend Shared Sub SaveRecord(ByVal count As Integer)
        Using session As New Session
            Using counter As New ConstantCounter(session.DataLayer, StringDecoder.GetString(1379130902), StringDecoder.GetString(1379130976), Guid.Empty)
                ' Commit is needed before the Using block disposes the counter, or the written
                ' value may not persist.
                counter.WriteValue(count)
                counter.Commit()
            End Using
        End Using
    End Sub

    Friend Shared Function ReadNameSetting() As String
        Dim settings As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        ' Empty string is the fallback when no name has been stored.
        Dim value As String = String.Empty
        value = settings.getValue(StringDecoder.GetString(1379125905), value, StringDecoder.GetString(1379127438))
        settings = Nothing
        Return value
    End Function

    Friend Shared Sub WriteNameSetting(ByVal value As String)
        Dim settings As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        ' Same section as the copy count but a different key, so the two settings never overwrite
        ' each other.
        settings.setValue(StringDecoder.GetString(1379125905), value, StringDecoder.GetString(1379127438))
    End Sub

End Class
