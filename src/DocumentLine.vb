''' <summary>
''' Holds one document line, with a sequence number, two Guids, a decimal amount and a reference to
''' its owning tmpDoc, each read and changed through a plain Get/Set pair; only code in the same
''' assembly can create instances.
''' </summary>
Public NotInheritable Class DocumentLine

    Private _WprzKosztow As Guid
    Private _idPozycji As Integer
    Private _eWprzPozycja As Guid
    Private _Kwota As Decimal
    Private _parentDoc As synoTro.tmp.tmpDoc

    ''' <summary>
    ''' Both Guids start as Guid.Empty and the amount as zero; neither constructor takes the parent
    ''' Guid, so it stays empty until SetParentId is called.
    ''' </summary>
    Friend Sub New(pdoc As synoTro.tmp.tmpDoc, id As Integer)
        _parentDoc = pdoc
        _idPozycji = id
        _eWprzPozycja = Guid.Empty
        _WprzKosztow = Guid.Empty
    End Sub

    ''' <summary>
    ''' Chains to the two-argument constructor first, so ewpG then overwrites the empty item Guid
    ''' set there.
    ''' </summary>
    Friend Sub New(pdoc As synoTro.tmp.tmpDoc, id As Integer, ewpG As Guid, kwota As Decimal)
        Me.New(pdoc, id)
        _eWprzPozycja = ewpG
        _Kwota = kwota
    End Sub

    Public Function GetSequence() As Integer
        Return _idPozycji
    End Function

    ''' <summary>
    ''' No check is made, so zero, negative or repeated values are stored as given.
    ''' </summary>
    Public Sub SetSequence(value As Integer)
        _idPozycji = value
    End Sub

    Public Function GetItemId() As Guid
        Return _eWprzPozycja
    End Function
    Public Sub SetItemId(ewpg As Guid)
        _eWprzPozycja = ewpg
    End Sub

    Public Function GetParentId() As Guid
        Return _WprzKosztow
    End Function

    Public Sub SetParentId(value As Guid)
        _WprzKosztow = value
    End Sub

    Public Function GetAmount() As Decimal
        Return _Kwota
    End Function

    Public Sub SetAmount(val2 As Decimal)
        _Kwota = val2
    End Sub

    Public Function GetDocument() As synoTro.tmp.tmpDoc
        Return _parentDoc
    End Function

    ''' <summary>
    ''' Only replaces the stored reference; nothing is called on the old or new document.
    ''' </summary>
    Public Sub SetDocument(pdoc As synoTro.tmp.tmpDoc)
        _parentDoc = pdoc
    End Sub

End Class
