' Stand-in for DevExpress (DevExpress.XtraGrid.Views.Base / .Views.Grid): the option objects, appearances
' and enums of the grid view. Appearance-only settings are plain properties.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ScrollVisibility
        Never = 0
        Always = 1
        Auto = 2
    End Enum

    Public Class ColumnViewOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AutoPopulateColumns As Boolean = True
    End Class

    Public Class ColumnViewOptionsFind
        Public Property AllowFindPanel As Boolean = True
        Public Property AlwaysVisible As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        None = 0
        CellFocus = 1
        RowFocus = 2
        RowFullFocus = 3
    End Enum

    Public Enum GridFindPanelLocation
        [Default] = 0
        Panel = 1
        GroupPanel = 2
        Bottom = 3
    End Enum

    Public Enum GridMultiSelectMode
        RowSelect = 0
        CellSelect = 1
        CheckBoxRowSelect = 2
    End Enum

    Public Enum ScrollStyleFlags
        None = 0
        LiveVertScroll = 1
        LiveHorzScroll = 2
    End Enum

    Public Class GridOptionsBehavior
        Inherits DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior
        Public Property AutoExpandAllGroups As Boolean
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowSort As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowQuickHideColumns As Boolean = True
    End Class

    Public Class GridOptionsFilter
        Public Property AllowAutoFilterConditionChange As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
    End Class

    Public Class GridOptionsPrint
        Public Property AutoWidth As Boolean = True
        Public Property PrintFooter As Boolean = True
    End Class

    Public Class GridOptionsSelection
        Private mOwner As GridView
        Private mMulti As Boolean
        Private mMode As GridMultiSelectMode = GridMultiSelectMode.RowSelect

        Friend Sub New(owner As GridView)
            mOwner = owner
        End Sub

        Public Property MultiSelect As Boolean
            Get
                Return mMulti
            End Get
            Set(value As Boolean)
                mMulti = value
                mOwner.OnLayoutOptionChanged()
            End Set
        End Property

        Public Property MultiSelectMode As GridMultiSelectMode
            Get
                Return mMode
            End Get
            Set(value As GridMultiSelectMode)
                mMode = value
                mOwner.OnLayoutOptionChanged()
            End Set
        End Property

        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property CheckBoxSelectorColumnWidth As Integer
        Public Property ShowCheckBoxSelectorInGroupRow As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowCheckBoxSelectorInPrintExport As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsView
        Private mOwner As GridView
        Private mAutoFilter As Boolean
        Private mFooter As Boolean
        Private mGroupPanel As Boolean = True
        Private mIndicator As Boolean = True
        Private mHeaders As Boolean = True
        Private mAutoWidth As Boolean = True
        Private mGroupedColumns As Boolean

        Friend Sub New(owner As GridView)
            mOwner = owner
        End Sub

        Public Property ShowAutoFilterRow As Boolean
            Get
                Return mAutoFilter
            End Get
            Set(value As Boolean)
                mAutoFilter = value
                mOwner.OnLayoutOptionChanged()
            End Set
        End Property

        Public Property ShowFooter As Boolean
            Get
                Return mFooter
            End Get
            Set(value As Boolean)
                mFooter = value
                mOwner.OnLayoutOptionChanged()
            End Set
        End Property

        Public Property ShowGroupPanel As Boolean
            Get
                Return mGroupPanel
            End Get
            Set(value As Boolean)
                mGroupPanel = value
                mOwner.OnLayoutOptionChanged()
            End Set
        End Property

        Public Property ShowIndicator As Boolean
            Get
                Return mIndicator
            End Get
            Set(value As Boolean)
                mIndicator = value
                mOwner.OnLayoutOptionChanged()
            End Set
        End Property

        Public Property ShowColumnHeaders As Boolean
            Get
                Return mHeaders
            End Get
            Set(value As Boolean)
                mHeaders = value
                mOwner.OnLayoutOptionChanged()
            End Set
        End Property

        Public Property ColumnAutoWidth As Boolean
            Get
                Return mAutoWidth
            End Get
            Set(value As Boolean)
                mAutoWidth = value
                mOwner.OnLayoutOptionChanged()
            End Set
        End Property

        Public Property ShowGroupedColumns As Boolean
            Get
                Return mGroupedColumns
            End Get
            Set(value As Boolean)
                mGroupedColumns = value
                mOwner.OnLayoutOptionChanged()
            End Set
        End Property

        Public Property ShowHorizontalLines As DefaultBoolean = DefaultBoolean.Default
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property RowAutoHeight As Boolean
        Public Property ShowDetailButtons As Boolean = True
        Public Property HeaderFilterButtonShowMode As FilterButtonShowMode
    End Class

    Public Class GridViewOptionsFind
        Inherits DevExpress.XtraGrid.Views.Base.ColumnViewOptionsFind
        Public Property FindPanelLocation As GridFindPanelLocation = GridFindPanelLocation.Default
    End Class

    ''' <summary>
    ''' Only eleven of the view's appearance objects exist in this stub, while the DevExpress class
    ''' also has others such as OddRow, Preview and GroupFooter.
    ''' </summary>
    Public Class GridViewAppearances
        Public Property HeaderPanel As New AppearanceObject()
        Public Property GroupPanel As New AppearanceObject()
        Public Property Empty As New AppearanceObject()
        Public Property FooterPanel As New AppearanceObject()
        Public Property FocusedCell As New AppearanceObject()
        Public Property FocusedRow As New AppearanceObject()
        Public Property HideSelectionRow As New AppearanceObject()
        Public Property SelectedRow As New AppearanceObject()
        Public Property EvenRow As New AppearanceObject()
        Public Property Row As New AppearanceObject()
        Public Property GroupRow As New AppearanceObject()
    End Class

    ''' <summary>
    ''' Only HeaderPanel exists in this stub, while the DevExpress print appearances also include
    ''' Row, EvenRow, FooterPanel and GroupRow, among others.
    ''' </summary>
    Public Class GridViewPrintAppearances
        Public Property HeaderPanel As New AppearanceObject()
    End Class

End Namespace
