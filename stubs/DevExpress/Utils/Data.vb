' Stand-in for DevExpress (DevExpress.Data): the sort, summary and selection types the program uses.
Namespace DevExpress.Data

    Public Enum ColumnSortOrder
        None = 0
        Ascending = 1
        Descending = 2
    End Enum

    Public Enum SummaryItemType
        Sum = 0
        Min = 1
        Max = 2
        Count = 3
        Average = 4
        Custom = 5
        None = 6
    End Enum

    Public Class SelectionChangedEventArgs
        Inherits System.EventArgs

        Private ReadOnly mAction As System.ComponentModel.CollectionChangeAction
        Private ReadOnly mControllerRow As Integer

        Public Sub New()
            Me.New(System.ComponentModel.CollectionChangeAction.Refresh, Integer.MinValue)
        End Sub

        Public Sub New(action As System.ComponentModel.CollectionChangeAction, controllerRow As Integer)
            mAction = action
            mControllerRow = controllerRow
        End Sub

        Public ReadOnly Property Action As System.ComponentModel.CollectionChangeAction
            Get
                Return mAction
            End Get
        End Property

        Public ReadOnly Property ControllerRow As Integer
            Get
                Return mControllerRow
            End Get
        End Property
    End Class

    Public Delegate Sub SelectionChangedEventHandler(sender As Object, e As SelectionChangedEventArgs)

End Namespace
