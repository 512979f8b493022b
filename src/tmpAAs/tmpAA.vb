' Defines a small persistent XPO record holding an article code, an article Guid, a description, a
' quantity and a count in minutes. With no Persistent attribute it maps to a table named after the
' class, and each property writes through SetPropertyValue so the owning Session tracks and saves
' changes.
Namespace tmpAAs
    Public Class tmpAA
        Inherits DevExpress.Xpo.XPObject

#Region "Constructor"
        Public Sub New(ByVal session As DevExpress.Xpo.Session)
            MyBase.New(session)
        End Sub
#End Region

        Private fidArticolo As String
        Public Property idArticolo As String
            Get
                Return fidArticolo
            End Get
            Set(ByVal value As String)
                SetPropertyValue("idArticolo", fidArticolo, value)
            End Set
        End Property
        ''' <summary>
        ''' idArticolo and gidArticolo are stored side by side; nothing here keeps them in
        ''' agreement.
        ''' </summary>
        Private fgidArticolo As System.Guid
        Public Property gidArticolo As System.Guid
            Get
                Return fgidArticolo
            End Get
            Set(ByVal value As System.Guid)
                SetPropertyValue("gidArticolo", fgidArticolo, value)
            End Set
        End Property

        Private fdescrizione As String
        Public Property descrizione As String
            Get
                Return fdescrizione
            End Get
            Set(ByVal value As String)
                SetPropertyValue("descrizione", fdescrizione, value)
            End Set
        End Property

        Private fqta As Decimal
        Public Property qta As Decimal
            Get
                Return fqta
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("qta", fqta, value)
            End Set
        End Property

        Private fminuti As Integer
        Public Property minuti As Integer
            Get
                Return fminuti
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("minuti", fminuti, value)
            End Set
        End Property

        ''' <summary>
        ''' Runs only for newly created objects and sets no defaults, so each field starts at its
        ''' type's default.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()

        End Sub
    End Class
End Namespace
