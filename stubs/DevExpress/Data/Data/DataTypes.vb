' Stand-in for the DevExpress.Data enums and event arguments shared by the grid and other data controls.
Namespace DevExpress.Data

    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        DateTime
        [String]
        [Boolean]
        [Object]
    End Enum

    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum

    Public Enum CustomSummaryProcess
        Start
        Calculate
        Finalize
    End Enum

    Public Class CustomSummaryEventArgs
        Inherits EventArgs
        Private ReadOnly _getValue As Func(Of String, Object)
        Public Property TotalValue As Object
        Public Property TotalValueReady As Boolean
        Public ReadOnly Property FieldValue As Object
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property SummaryProcess As CustomSummaryProcess
        Public ReadOnly Property Item As Object
        Public Property Handled As Boolean

        Public Sub New(ByVal rowHandle As Integer, ByVal totalValue As Object, ByVal fieldValue As Object, ByVal summaryProcess As CustomSummaryProcess, ByVal item As Object, ByVal getValue As Func(Of String, Object))
            Me.RowHandle = rowHandle : Me.TotalValue = totalValue : Me.FieldValue = fieldValue
            Me.SummaryProcess = summaryProcess : Me.Item = item : _getValue = getValue
        End Sub

        ''' <summary>
        ''' This stub's GetValue answers only through the getter passed to its constructor, and
        ''' gives Nothing when no getter was passed. In DevExpress, GetValue reads the named field
        ''' of the row being summarised.
        ''' </summary>
        Public Function GetValue(ByVal fieldName As String) As Object
            Return If(_getValue Is Nothing, Nothing, _getValue(fieldName))
        End Function
    End Class

    Public Delegate Sub CustomSummaryEventHandler(ByVal sender As Object, ByVal e As CustomSummaryEventArgs)

    Public Class SelectionChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Action As CollectionChangeAction
        Public ReadOnly Property ControllerRow As Integer
        Public Sub New()
            Me.New(CollectionChangeAction.Refresh, Integer.MinValue)
        End Sub
        Public Sub New(ByVal action As CollectionChangeAction, ByVal controllerRow As Integer)
            Me.Action = action : Me.ControllerRow = controllerRow
        End Sub
    End Class

    Public Delegate Sub SelectionChangedEventHandler(ByVal sender As Object, ByVal e As SelectionChangedEventArgs)

End Namespace
