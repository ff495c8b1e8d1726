' Stand-in for DevExpress (DevExpress.Utils): shared enums, format info, mouse arguments and small option classes.
Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum FormatType
        None = 0
        Numeric = 1
        DateTime = 2
        Custom = 3
    End Enum

    Public Enum ToolTipAnchor
        [Default] = 0
        [Object] = 1
        Cursor = 2
    End Enum

    Public Enum ToolTipIconType
        None = 0
        Application = 1
        Asterisk = 2
        [Error] = 3
        Exclamation = 4
        Hand = 5
        Information = 6
        Question = 7
        Warning = 8
        WindLogo = 9
    End Enum

    ''' <summary>How a value is turned into display text (FormatType plus a .NET format string).</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""

        Public Sub New()
        End Sub

        ''' <summary>The text shown for a value: "{0:FormatString}" for numbers and dates, a composite
        ''' format when FormatString holds "{0}", plain ToString otherwise; "" for Nothing/DBNull.</summary>
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is System.DBNull Then Return ""
            Dim fs As String = If(FormatString, "")
            If fs = "" Then Return Convert.ToString(value)
            Try
                If fs.Contains("{") Then Return String.Format(fs, value)
                If FormatType <> FormatType.None AndAlso TypeOf value Is System.IFormattable Then
                    Return String.Format("{0:" & fs & "}", value)
                End If
            Catch ex As System.FormatException
            End Try
            Return Convert.ToString(value)
        End Function

        Public Sub Assign(source As FormatInfo)
            If source Is Nothing Then Return
            FormatType = source.FormatType
            FormatString = source.FormatString
        End Sub
    End Class

    ''' <summary>Mouse arguments whose Handled flag stops the control's own processing.</summary>
    Public Class DXMouseEventArgs
        Inherits System.Windows.Forms.MouseEventArgs

        Public Sub New(buttons As System.Windows.Forms.MouseButtons, clicks As Integer, x As Integer, y As Integer, delta As Integer)
            MyBase.New(buttons, clicks, x, y, delta)
        End Sub

        Public Sub New(e As System.Windows.Forms.MouseEventArgs)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
        End Sub

        Public Property Handled As Boolean
    End Class

    Public Class ImageCollectionImageOptions
        Public Property Image As Image
        Public Property ImageIndex As Integer = -1
    End Class

    Public Class KeyShortcut
        Private ReadOnly mKey As System.Windows.Forms.Keys

        Public Sub New(key As System.Windows.Forms.Keys)
            mKey = key
        End Sub

        Public ReadOnly Property Key As System.Windows.Forms.Keys
            Get
                Return mKey
            End Get
        End Property

        Public Shared ReadOnly Property Empty As KeyShortcut
            Get
                Return New KeyShortcut(System.Windows.Forms.Keys.None)
            End Get
        End Property
    End Class

    ''' <summary>Which parts of a grid layout SaveLayoutToStream writes.</summary>
    Public Class OptionsLayoutGrid
        Public Property StoreAllOptions As Boolean
        Public Property StoreAppearance As Boolean
        Public Property StoreFormatRules As Boolean
        Public Property StoreDataSettings As Boolean = True
        Public Property StoreVisualOptions As Boolean = True
    End Class

End Namespace

Namespace DevExpress.Utils.Drawing

    ''' <summary>Base of the painting information objects handed to custom-draw events.</summary>
    Public Class ObjectInfoArgs
        Public Property Bounds As Rectangle
        Public Property Graphics As Graphics
    End Class

End Namespace
