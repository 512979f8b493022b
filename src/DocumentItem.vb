' Pairs a tmpDoc with two integers fixed at construction. GetQuantity and SetQuantity use nrImg,
' while GetUnitPrice and SetUnitPrice use nrImgColonne. GetTotal multiplies the two.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Public NotInheritable Class DocumentItem
    Private _tmpDoc As synoTro.tmp.tmpDoc
    Private _nrImg As Integer
    Private _nrImgCol As Integer

    Friend Sub New(ByVal aImg As synoTro.tmp.tmpDoc, ByVal nrImg As Integer, ByVal nrImgColonne As Integer)
        _tmpDoc = aImg
        _nrImg = nrImg
        _nrImgCol = nrImgColonne
    End Sub

    Public Function GetQuantity() As Integer
        Return _nrImg
    End Function

    Public Sub SetQuantity(ByVal nrImg As Integer)
        _nrImg = nrImg
    End Sub

    Public Function GetUnitPrice() As Integer
        Return _nrImgCol
    End Function

    Public Sub SetUnitPrice(ByVal nrImgColonne As Integer)
        _nrImgCol = nrImgColonne
    End Sub

    Public Function GetDocument() As synoTro.tmp.tmpDoc
        Return _tmpDoc
    End Function

    Public Sub SetDocument(ByVal aImg As synoTro.tmp.tmpDoc)
        _tmpDoc = aImg
    End Sub

    ''' <summary>
    ''' For example, 12 and 4 give 48. A product beyond Integer range throws OverflowException,
    ''' because VB checks integer overflow by default.
    ''' </summary>
    Public Function GetTotal() As Integer
        Return _nrImgCol * _nrImg
    End Function
End Class
