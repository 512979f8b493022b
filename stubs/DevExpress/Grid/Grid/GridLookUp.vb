' Stand-in for DevExpress.XtraEditors.GridLookUpEdit and SearchLookUpEdit with their repository items: the lookup's
' drop-down list shows the visible columns of Properties.View (the list's text is typed into to search).
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Namespace Global.DevExpress.XtraEditors.Repository
    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        Private fView As GridView
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Property View As GridView
            Get
                If fView Is Nothing Then fView = New GridView
                Return fView
            End Get
            Set(value As GridView)
                fView = value : OnPropertiesChanged()
            End Set
        End Property
        Friend Function ListColumns() As List(Of LookUpColumnInfo)
            Return If(fView Is Nothing, New List(Of LookUpColumnInfo), fView.VisibleColumns.Select(Function(c) New LookUpColumnInfo(c.FieldName, c.HeaderText, c.Width)).ToList())
        End Function
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            If TypeOf item Is RepositoryItemGridLookUpEdit Then fView = CType(item, RepositoryItemGridLookUpEdit).fView
        End Sub
    End Class

    ''' <summary>
    ''' In this stub it adds nothing to the grid lookup item, so both editors behave alike, whereas
    ''' the DevExpress search lookup's popup has its own find panel above the grid.
    ''' </summary>
    Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemGridLookUpEdit
    End Class
End Namespace

Namespace Global.DevExpress.XtraEditors
    Public Class GridLookUpEdit
        Inherits LookUpEditBase
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemGridLookUpEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemGridLookUpEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemGridLookUpEdit)
            End Get
        End Property
        Protected Overrides Function ListColumns() As List(Of LookUpColumnInfo)
            Return Properties.ListColumns()
        End Function
    End Class

    Public Class SearchLookUpEdit
        Inherits GridLookUpEdit
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSearchLookUpEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemSearchLookUpEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemSearchLookUpEdit)
            End Get
        End Property
    End Class
End Namespace
