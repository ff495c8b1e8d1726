' Stand-in for DevExpress: editor buttons (EditorButton, EditorButtonCollection, EditorButtonImageOptions)
' and the editors' event arguments (ButtonPressedEventArgs, ChangingEventArgs).

Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>
    ''' Imitates the DevExpress editor buttons, their change-notifying collection and the editors'
    ''' event arguments. BaseEdit turns each visible EditorButton into a WinForms button captioned
    ''' by DisplayText and rebuilds them when properties change.
    ''' </summary>
    Public Class EditorButtonImageOptions
        Public Property Image As Image
    End Class

    Public Class EditorButton
        Private _image As Image

        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
            Me.Enabled = True
            Me.Visible = True
            Me.Caption = ""
            Me.Width = -1
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines, ByVal caption As String, ByVal width As Integer, ByVal enabled As Boolean,
                       ByVal visible As Boolean, ByVal isLeft As Boolean, ByVal imageOptions As EditorButtonImageOptions,
                       ByVal shortcut As KeyShortcut, ByVal appearance As SerializableAppearanceObject,
                       ByVal appearanceHovered As SerializableAppearanceObject, ByVal appearancePressed As SerializableAppearanceObject,
                       ByVal appearanceDisabled As SerializableAppearanceObject, ByVal toolTip As String, ByVal tag As Object,
                       ByVal superTip As Object, ByVal toolTipAnchor As ToolTipAnchor)
            Me.Kind = kind
            Me.Caption = caption
            Me.Width = width
            Me.Enabled = enabled
            Me.Visible = visible
            Me.IsLeft = isLeft
            If imageOptions IsNot Nothing Then Me.ImageOptions = imageOptions
            Me.Shortcut = shortcut
            If appearance IsNot Nothing Then Me.Appearance = appearance
            If appearanceHovered IsNot Nothing Then Me.AppearanceHovered = appearanceHovered
            If appearancePressed IsNot Nothing Then Me.AppearancePressed = appearancePressed
            If appearanceDisabled IsNot Nothing Then Me.AppearanceDisabled = appearanceDisabled
            Me.ToolTip = toolTip
            Me.Tag = tag
            Me.ToolTipAnchor = toolTipAnchor
        End Sub

        Public Property Kind As ButtonPredefines
        Public Property Caption As String
        Public Property Width As Integer
        Public Property Enabled As Boolean
        Public Property Visible As Boolean
        ''' <summary>
        ''' IsLeft is only stored, and BaseEdit docks every button at the right, whereas DevExpress
        ''' shows IsLeft buttons at the left edge.
        ''' </summary>
        Public Property IsLeft As Boolean
        Public Property ToolTip As String
        Public Property Tag As Object
        Public Property Shortcut As KeyShortcut
        Public Property ToolTipAnchor As ToolTipAnchor
        Public Property ImageOptions As New EditorButtonImageOptions()
        Public Property Appearance As New SerializableAppearanceObject()
        Public Property AppearanceHovered As New SerializableAppearanceObject()
        Public Property AppearancePressed As New SerializableAppearanceObject()
        Public Property AppearanceDisabled As New SerializableAppearanceObject()

        ' The glyph: set directly, or through ImageOptions (designer).
        Public Property Image As Image
            Get
                If _image IsNot Nothing Then Return _image
                If ImageOptions IsNot Nothing Then Return ImageOptions.Image
                Return Nothing
            End Get
            Set(ByVal value As Image)
                _image = value
            End Set
        End Property

        ' The text a plain button shows for its kind.
        Friend Function DisplayText() As String
            If Not String.IsNullOrEmpty(Caption) Then Return Caption
            If Image IsNot Nothing Then Return ""
            ' DevExpress paints skinned glyphs for the predefined kinds; this stub shows a
            ' character or short text in their place, and "..." for any kind not listed.
            Select Case Kind
                Case ButtonPredefines.Combo, ButtonPredefines.Down, ButtonPredefines.DropDown : Return ChrW(&H25BC)
                Case ButtonPredefines.Up, ButtonPredefines.SpinUp : Return ChrW(&H25B2)
                Case ButtonPredefines.SpinDown : Return ChrW(&H25BC)
                Case ButtonPredefines.Left, ButtonPredefines.SpinLeft : Return "<"
                Case ButtonPredefines.Right, ButtonPredefines.SpinRight : Return ">"
                Case ButtonPredefines.Close, ButtonPredefines.Delete, ButtonPredefines.Clear : Return "X"
                Case ButtonPredefines.OK : Return "OK"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.Undo : Return ChrW(&H21B6)
                Case ButtonPredefines.Redo : Return ChrW(&H21B7)
                Case ButtonPredefines.Search : Return "?"
                Case Else : Return "..."
            End Select
        End Function
    End Class

    Public Class EditorButtonCollection
        Inherits Collection(Of EditorButton)

        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(ByVal buttons As EditorButton())
            If buttons Is Nothing Then Return
            For Each b As EditorButton In buttons
                MyBase.InsertItem(Count, b)
            Next
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As EditorButton)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As EditorButton)
            MyBase.SetItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal button As EditorButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)

    Public Class ChangingEventArgs
        Inherits CancelEventArgs

        Public Sub New(ByVal oldValue As Object, ByVal newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub

        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class

    Public Delegate Sub ChangingEventHandler(ByVal sender As Object, ByVal e As ChangingEventArgs)

End Namespace
