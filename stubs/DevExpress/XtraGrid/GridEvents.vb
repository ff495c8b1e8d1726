' Stand-in for DevExpress (DevExpress.XtraGrid.Views.*, .Menu, .Localization): the grid's event arguments,
' hit information, group row information, pop-up menu and localizer.
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Localization
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Base

    Public Class RowObjectCustomDrawEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, info As ObjectInfoArgs)
            Me.RowHandle = rowHandle
            Me.Info = info
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Info As ObjectInfoArgs
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub RowObjectCustomDrawEventHandler(sender As Object, e As RowObjectCustomDrawEventArgs)

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class CustomRowCellEditEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, column As GridColumn, repositoryItem As RepositoryItem)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.RepositoryItem = repositoryItem
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public Property RepositoryItem As RepositoryItem
    End Class

    Public Delegate Sub CustomRowCellEditEventHandler(sender As Object, e As CustomRowCellEditEventArgs)

    Public Class RowStyleEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Appearance = appearance
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject
        Public Property HighPriority As Boolean
    End Class

    Public Delegate Sub RowStyleEventHandler(sender As Object, e As RowStyleEventArgs)

    Public Enum GridMenuType
        User = 0
        Column = 1
        Group = 2
        Row = 3
        Footer = 4
    End Enum

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs

        Public Sub New(menu As DevExpress.XtraGrid.Menu.GridViewMenu, hitInfo As GridHitInfo, menuType As GridMenuType)
            Me.Menu = menu
            Me.HitInfo = hitInfo
            Me.MenuType = menuType
        End Sub

        Public Property Menu As DevExpress.XtraGrid.Menu.GridViewMenu
        Public ReadOnly Property HitInfo As GridHitInfo
        Public ReadOnly Property MenuType As GridMenuType
        Public Property Allow As Boolean = True
        Public ReadOnly Property Point As Point
            Get
                Return HitInfo.HitPoint
            End Get
        End Property
    End Class

    Public Delegate Sub PopupMenuShowingEventHandler(sender As Object, e As PopupMenuShowingEventArgs)

    Public Class RowClickEventArgs
        Inherits DXMouseEventArgs

        Public Sub New(e As MouseEventArgs, rowHandle As Integer, hitInfo As GridHitInfo)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
            Me.HitInfo = hitInfo
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property HitInfo As GridHitInfo
    End Class

    Public Delegate Sub RowClickEventHandler(sender As Object, e As RowClickEventArgs)

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    Public Enum GridHitTest
        None = 0
        Row = 1
        RowCell = 2
        GroupRow = 3
        Column = 4
        RowIndicator = 5
        Footer = 6
        EmptyRow = 7
    End Enum

    ''' <summary>What lies under a point of the grid.</summary>
    Public Class GridHitInfo
        Public Property HitPoint As Point
        Public Property HitTest As GridHitTest = GridHitTest.None
        Public Property RowHandle As Integer = DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Public Property Column As GridColumn

        Public ReadOnly Property InRow As Boolean
            Get
                Return HitTest = GridHitTest.Row OrElse HitTest = GridHitTest.RowCell OrElse HitTest = GridHitTest.GroupRow OrElse HitTest = GridHitTest.RowIndicator
            End Get
        End Property

        Public ReadOnly Property InRowCell As Boolean
            Get
                Return HitTest = GridHitTest.RowCell
            End Get
        End Property

        Public ReadOnly Property InGroupRow As Boolean
            Get
                Return HitTest = GridHitTest.GroupRow
            End Get
        End Property

        Public ReadOnly Property InColumn As Boolean
            Get
                Return HitTest = GridHitTest.Column
            End Get
        End Property

        Public ReadOnly Property IsValid As Boolean
            Get
                Return HitTest <> GridHitTest.None
            End Get
        End Property
    End Class

    ''' <summary>The group row being drawn: the program may replace GroupText.</summary>
    Public Class GridGroupRowInfo
        Inherits ObjectInfoArgs

        Public Property RowHandle As Integer
        Public Property Column As GridColumn
        Public Property GroupValueText As String = ""
        Public Property GroupText As String = ""
        Public Property EditValue As Object
        Public Property Level As Integer
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Menu

    ''' <summary>The grid's pop-up menu: the program fills Items; shown as a ContextMenuStrip.</summary>
    Public Class GridViewMenu
        Inherits DXSubMenuItem

        Public Sub New()
        End Sub

        Public Sub New(view As DevExpress.XtraGrid.Views.Grid.GridView)
            Me.View = view
        End Sub

        Public Property View As DevExpress.XtraGrid.Views.Grid.GridView

        Friend Sub ShowAt(control As Control, pt As Point)
            Dim cms As ContextMenuStrip = ToContextMenuStrip()
            If cms.Items.Count = 0 Then
                cms.Dispose()
                Return
            End If
            AddHandler cms.Closed, Sub(s, e) control.BeginInvoke(New MethodInvoker(AddressOf cms.Dispose))
            cms.Show(control, pt)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Localization

    ''' <summary>
    ''' Holds only the fourteen ids this stub's menus and panels use, far fewer than the
    ''' GridStringId enum of DevExpress; any other id is not defined here.
    ''' </summary>
    Public Enum GridStringId
        MenuColumnSortAscending
        MenuColumnSortDescending
        MenuColumnClearSorting
        MenuColumnGroup
        MenuColumnUnGroup
        MenuColumnBestFit
        MenuColumnFindFilterShow
        MenuColumnAutoFilterRowShow
        MenuGroupPanelFullExpand
        MenuGroupPanelFullCollapse
        MenuGroupPanelClearGrouping
        GridGroupPanelText
        FindControlFindButton
        FindControlClearButton
    End Enum

    ''' <summary>Texts of the grid (menus, panels); the program installs a translated one through Active.</summary>
    Public Class GridLocalizer
        Inherits XtraLocalizer(Of GridStringId)

        Public Sub New()
        End Sub

        Public Overrides Function GetLocalizedString(id As GridStringId) As String
            Select Case id
                Case GridStringId.MenuColumnSortAscending : Return "Sort Ascending"
                Case GridStringId.MenuColumnSortDescending : Return "Sort Descending"
                Case GridStringId.MenuColumnClearSorting : Return "Clear Sorting"
                Case GridStringId.MenuColumnGroup : Return "Group By This Column"
                Case GridStringId.MenuColumnUnGroup : Return "UnGroup"
                Case GridStringId.MenuColumnBestFit : Return "Best Fit"
                Case GridStringId.MenuColumnFindFilterShow : Return "Show Find Panel"
                Case GridStringId.MenuColumnAutoFilterRowShow : Return "Show Auto Filter Row"
                Case GridStringId.MenuGroupPanelFullExpand : Return "Full Expand"
                Case GridStringId.MenuGroupPanelFullCollapse : Return "Full Collapse"
                Case GridStringId.MenuGroupPanelClearGrouping : Return "Clear Grouping"
                Case GridStringId.GridGroupPanelText : Return "Drag a column header here to group by that column"
                Case GridStringId.FindControlFindButton : Return "Find"
                Case GridStringId.FindControlClearButton : Return "Clear"
            End Select
            Return MyBase.GetLocalizedString(id)
        End Function

        ''' <summary>The text for id from the active localizer.</summary>
        Friend Shared Function Text(id As GridStringId) As String
            Dim loc As XtraLocalizer(Of GridStringId) = Active
            If loc Is Nothing OrElse loc.GetType() Is GetType(XtraLocalizer(Of GridStringId)) Then loc = New GridLocalizer()
            Return loc.GetLocalizedString(id)
        End Function
    End Class

End Namespace
