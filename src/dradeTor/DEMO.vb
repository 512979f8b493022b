Imports System.Data.SqlClient
Imports DevExpress.Xpo
Namespace dradeTor
''' <summary>
''' Persistent document header stored through XPO, with its rows in docRigs and links to a cliente,
''' a staff member and a postazioni record.
''' </summary>
Public Class docTes
    Inherits XPO_BASE
    ''' <summary>
    ''' XPO objects belong to a Session, which tracks their changes and saves them, so every
    ''' instance must be created with one.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fnumDoc As Integer
    Public Property numDoc As Integer
        Get
            Return fnumDoc
        End Get
        Set(ByVal value As Integer)
            ' SetPropertyValue stores the new value in the backing field and raises XPO's change
            ' notification; the name string must match the property name, and each setter below
            ' follows the same pattern.
            SetPropertyValue("numDoc", fnumDoc, value)
        End Set
    End Property
    ''' <summary>
    ''' An unset Date holds Date.MinValue, which the data property treats as having no document
    ''' date.
    ''' </summary>
    Private fdataDoc As Date
    Public Property dataDoc As Date
        Get
            Return fdataDoc
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("dataDoc", fdataDoc, value)
        End Set
    End Property
    Private ftipoDoc As String
    Public Property tipoDoc As String
        Get
            Return ftipoDoc
        End Get
        Set(ByVal value As String)
            SetPropertyValue("tipoDoc", ftipoDoc, value)
        End Set
    End Property
    Private ftotDoc As Decimal
    Public Property totDoc As Decimal
        Get
            Return ftotDoc
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("totDoc", ftotDoc, value)
        End Set
    End Property
    ''' <summary>
    ''' Both prezzoIvato and prezzoIvatoMeno read this value.
    ''' </summary>
    Private ftotDocIvato As Decimal
    Public Property totDocIvato As Decimal
        Get
            Return ftotDocIvato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("totDocIvato", ftotDocIvato, value)
        End Set
    End Property
    Private fmodalitaPagamento As String
    Public Property modalitaPagamento As String
        Get
            Return fmodalitaPagamento
        End Get
        Set(ByVal value As String)
            SetPropertyValue("modalitaPagamento", fmodalitaPagamento, value)
        End Set
    End Property
    Private fcliente As Global.synoTro.dradeTor.cliente
    ''' <summary>
    ''' The association name must match the one on the cliente side so XPO can pair this reference
    ''' with that collection.
    ''' </summary>
    <Association("cliente-docTess")>
    Public Property cliente As Global.synoTro.dradeTor.cliente
        Get
            Return fcliente
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.cliente)
            SetPropertyValue("cliente", fcliente, value)
        End Set
    End Property
    Private fstaff As Global.synoTro.dradeTor.staff
    <Association("staff-docTesCollection")>
    Public Property staff As Global.synoTro.dradeTor.staff
        Get
            Return fstaff
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.staff)
            SetPropertyValue("staff", fstaff, value)
        End Set
    End Property
    ''' <summary>
    ''' Without an Association attribute this is a one-way reference with no back collection on
    ''' postazioni.
    ''' </summary>
    Private fpostazione As Global.synoTro.dradeTor.postazioni
    Public Property postazione As Global.synoTro.dradeTor.postazioni
        Get
            Return fpostazione
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.postazioni)
            SetPropertyValue("postazione", fpostazione, value)
        End Set
    End Property
    <NonPersistent>
    Public ReadOnly Property data As Date
        Get
            ' If dataDoc was never set, dataCreazione is returned instead.
            Return If(dataDoc = Date.MinValue, dataCreazione, dataDoc)
        End Get
    End Property
    <NonPersistent>
    Public ReadOnly Property idCliente As Integer?
        Get
            ' CType(Nothing, Integer?) keeps If typed as Integer?; a bare Nothing would become 0
            ' and hide a missing cliente.
            Return If(cliente Is Nothing, CType(Nothing, Integer?), cliente.idCliente)
        End Get
    End Property
    <NonPersistent>
    Public ReadOnly Property prezzoIvato As Decimal
        Get
            Return totDocIvato
        End Get
    End Property
    <NonPersistent>
    Public ReadOnly Property prezzoIvatoMeno As Decimal
        Get
            ' A total of -12.50 gives 12.50.
            Return Math.Abs(totDocIvato)
        End Get
    End Property
    ''' <summary>
    ''' Aggregated makes the rows part of the header, so they are deleted along with it.
    ''' </summary>
    <Association("docTes-docRigs"), Aggregated>
    Public ReadOnly Property docRigs As XPCollection(Of docRig)
        Get
            Return GetCollection(Of docRig)("docRigs")
        End Get
    End Property
End Class
End Namespace

''' <summary>
''' Friend, so only this assembly can implement it; sits outside synoTro.
''' </summary>
Friend Interface IDocumentHandler
    ''' <summary>
    ''' Each open or close notification passes the docTes header it concerns.
    ''' </summary>
    Sub HandleDocumentOpened(parent As synoTro.dradeTor.docTes)
    Sub HandleDocumentClosed(parent As synoTro.dradeTor.docTes)
    Sub Refresh()
    Sub Save()
    Sub Reset()
End Interface
