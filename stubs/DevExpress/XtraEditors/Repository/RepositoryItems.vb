' Stand-in for DevExpress: settings of the date, time, spin, check, toggle and progress editors.

Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>
    ''' The body is empty in this stub, so the time editor's own DevExpress settings, such as
    ''' TimeEditStyle, are not available here.
    ''' </summary>
    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    ''' <summary>
    ''' This stub keeps no date range. DevExpress's date settings also have MinValue and MaxValue to
    ''' limit the dates that can be chosen.
    ''' </summary>
    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit

        Public Property CalendarTimeProperties As New RepositoryItemTimeEdit()
        Public Property CalendarTimeEditing As DefaultBoolean = DefaultBoolean.Default
        Public Property CalendarView As CalendarView = CalendarView.Default
        Public Property VistaDisplayMode As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit

        Private _min As Decimal
        Private _max As Decimal
        Private _inc As Decimal = 1D
        Private _float As Boolean = True

        Public Property MinValue As Decimal
            Get
                Return _min
            End Get
            Set(ByVal value As Decimal)
                _min = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property MaxValue As Decimal
            Get
                Return _max
            End Get
            Set(ByVal value As Decimal)
                _max = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property Increment As Decimal
            Get
                Return _inc
            End Get
            Set(ByVal value As Decimal)
                _inc = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property IsFloatValue As Boolean
            Get
                Return _float
            End Get
            Set(ByVal value As Boolean)
                _float = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private _caption As String = "Check"
        Private _style As CheckStyles = CheckStyles.Standard
        Private _group As Integer = -1

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property CheckStyle As CheckStyles
            Get
                Return _style
            End Get
            Set(ByVal value As CheckStyles)
                _style = value
                OnPropertiesChanged()
            End Set
        End Property

        ' Check editors with the same index (>= 0) inside one parent act as a radio group.
        Public Property RadioGroupIndex As Integer
            Get
                Return _group
            End Get
            Set(ByVal value As Integer)
                _group = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemToggleSwitch
        Inherits RepositoryItem

        Private _on As String = "On"
        Private _off As String = "Off"
        Private _show As Boolean = True

        Public Property AutoWidth As Boolean
        Public Property GlyphAlignment As HorzAlignment = HorzAlignment.Default

        Public Property OnText As String
            Get
                Return _on
            End Get
            Set(ByVal value As String)
                _on = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property OffText As String
            Get
                Return _off
            End Get
            Set(ByVal value As String)
                _off = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ShowText As Boolean
            Get
                Return _show
            End Get
            Set(ByVal value As Boolean)
                _show = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem

        Private _min As Integer
        Private _max As Integer = 100
        Private _start As Color = Color.Empty

        Public Property EndColor As Color = Color.Empty
        Public Property ShowTitle As Boolean
        Public Property ProgressViewStyle As ProgressViewStyle = ProgressViewStyle.Broken

        Public Property Minimum As Integer
            Get
                Return _min
            End Get
            Set(ByVal value As Integer)
                _min = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _max
            End Get
            Set(ByVal value As Integer)
                _max = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property StartColor As Color
            Get
                Return _start
            End Get
            Set(ByVal value As Color)
                _start = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

End Namespace
