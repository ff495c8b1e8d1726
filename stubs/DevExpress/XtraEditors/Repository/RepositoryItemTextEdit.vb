' Stand-in for DevExpress: settings of the text editors (TextEdit, MemoEdit, ButtonEdit and the editors built on them).

Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private _maxLength As Integer
        Private _usePwd As Boolean
        Private _casing As CharacterCasing = CharacterCasing.Normal
        Private _nullText As String = ""

        Public Property Mask As New MaskProperties()
        Public Property MaskSettings As New MaskSettings()
        Public Property DisplayFormat As New FormatInfo()
        Public Property EditFormat As New FormatInfo()
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public Property NullValuePrompt As String = ""
        Public Property NullValuePromptShowForEmptyValue As Boolean

        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(ByVal value As Integer)
                _maxLength = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property UseSystemPasswordChar As Boolean
            Get
                Return _usePwd
            End Get
            Set(ByVal value As Boolean)
                _usePwd = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return _casing
            End Get
            Set(ByVal value As CharacterCasing)
                _casing = value
                OnPropertiesChanged()
            End Set
        End Property

        ' Text shown while the value is empty.
        Public Property NullText As String
            Get
                Return _nullText
            End Get
            Set(ByVal value As String)
                _nullText = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit

        Private _wordWrap As Boolean = True

        Public Property WordWrap As Boolean
            Get
                Return _wordWrap
            End Get
            Set(ByVal value As Boolean)
                _wordWrap = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Private _style As TextEditStyles = TextEditStyles.Standard
        Private WithEvents _buttons As New EditorButtonCollection()

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler
        Public Event Click As EventHandler

        Public ReadOnly Property Buttons As EditorButtonCollection
            Get
                Return _buttons
            End Get
        End Property

        Public Property TextEditStyle As TextEditStyles
            Get
                Return _style
            End Get
            Set(ByVal value As TextEditStyles)
                _style = value
                OnPropertiesChanged()
            End Set
        End Property

        Private Sub _buttons_CollectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _buttons.CollectionChanged
            OnPropertiesChanged()
        End Sub

        ' Called by an editor, or by the grid for an in-cell editor, when one of the buttons is pressed.
        Friend Sub RaiseButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
            ' Here both events fire together at the click, ButtonPressed first. In DevExpress,
            ' ButtonPressed fires when a button is pressed down and ButtonClick fires only once it
            ' is released.
            RaiseEvent ButtonPressed(sender, e)
            RaiseEvent ButtonClick(sender, e)
        End Sub

        ' Called by the grid when an in-cell editor of this item is clicked.
        Friend Sub RaiseClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub
    End Class

End Namespace
