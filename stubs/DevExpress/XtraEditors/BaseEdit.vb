' Stand-in for DevExpress: BaseEdit, the common part of the text-box editors (TextEdit, MemoEdit, ButtonEdit,
' DateEdit, GridLookUpEdit): a control hosting a TextBox and the editor's buttons, with EditValue,
' EditValueChanging / EditValueChanged, the error icon and EnterMoveNextControl.

Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' Imitates the DevExpress base editor as a UserControl that docks a WinForms TextBox beside a
    ''' panel of generated buttons and forwards the box's events as its own. Depending on
    ''' TextIsValue, typing either sets EditValue at once or waits for CommitText on Enter or leave.
    ''' Unlike this stub, the DevExpress BaseEdit is not a UserControl holding a TextBox, so code
    ''' that walks its child controls finds something different there.
    ''' </summary>
    Public Class BaseEdit
        Inherits UserControl

        Friend ReadOnly Box As TextBox
        Private ReadOnly _buttonHost As Panel
        Private ReadOnly _error As EditorErrorState
        Private ReadOnly _properties As RepositoryItem
        Private _editValue As Object
        Private _settingText As Integer

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            _properties = CreateProperties()
            _error = New EditorErrorState(Me)
            Box = New TextBox()
            Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Box.Dock = DockStyle.Fill
            _buttonHost = New Panel()
            _buttonHost.Dock = DockStyle.Right
            _buttonHost.Width = 0
            Controls.Add(Box)
            Controls.Add(_buttonHost)
            Box.BringToFront()
            Me.Size = New Size(100, 20)
            AddHandler Box.TextChanged, AddressOf Box_TextChanged
            AddHandler Box.KeyPress, Sub(s, e) Me.OnKeyPress(e)
            AddHandler Box.KeyDown, AddressOf Box_KeyDown
            AddHandler Box.KeyUp, Sub(s, e) Me.OnKeyUp(e)
            AddHandler Box.LostFocus, Sub(s, e) Me.OnLostFocus(e)
            AddHandler Box.GotFocus, Sub(s, e) Me.OnGotFocus(e)
            AddHandler Box.Click, Sub(s, e) OnBoxClick()
            AddHandler Box.MouseUp, Sub(s, e) Me.OnMouseUp(e)
            AddHandler Box.DoubleClick, Sub(s, e) Me.OnDoubleClick(e)
            AddHandler _properties.PropertiesChanged, Sub(s, e) OnPropertiesChanged()
            OnPropertiesChanged()
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit()
        End Function

        Friend ReadOnly Property PropertiesItem As RepositoryItem
            Get
                Return _properties
            End Get
        End Property

        Public Property EnterMoveNextControl As Boolean

        ' ---- value ----

        Public Overridable Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(ByVal value As Object)
                SetEditValue(value)
            End Set
        End Property

        ' Changes the value: EditValueChanging may cancel it; EditValueChanged follows a real change.
        Protected Function SetEditValue(ByVal value As Object) As Boolean
            Dim old As Object = _editValue
            If SameValue(old, value) Then
                _editValue = value
                UpdateDisplayText()
                Return True
            End If
            Dim args As New ChangingEventArgs(old, value)
            OnEditValueChanging(args)
            If args.Cancel Then
                UpdateDisplayText()
                Return False
            End If
            _editValue = args.NewValue
            UpdateDisplayText()
            OnEditValueChanged(EventArgs.Empty)
            Return True
        End Function

        Protected Overridable Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return a Is b
            Return a.Equals(b)
        End Function

        Protected Overridable Sub OnEditValueChanging(ByVal e As ChangingEventArgs)
            RaiseEvent EditValueChanging(Me, e)
        End Sub

        Protected Overridable Sub OnEditValueChanged(ByVal e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
        End Sub

        ' The text the box shows for the current value.
        Protected Overridable Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Return value.ToString()
        End Function

        ' The value typed text stands for (text editors: the text itself).
        Protected Overridable Function ParseText(ByVal text As String) As Object
            Return text
        End Function

        ' Whether typing changes the value at once (text editors) or only when the box is left (dates, look-ups).
        Protected Overridable ReadOnly Property TextIsValue As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Sub UpdateDisplayText()
            Dim t As String = GetDisplayText(_editValue)
            If Box.Text <> t Then
                _settingText += 1
                Try
                    Box.Text = t
                Finally
                    _settingText -= 1
                End Try
            End If
        End Sub

        Private Sub Box_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If _settingText > 0 OrElse Not TextIsValue Then Return
            If Not SetEditValue(ParseText(Box.Text)) Then UpdateDisplayText()
        End Sub

        ' Accepts what was typed (non-text editors), e.g. when the box is left or Enter is pressed.
        Protected Sub CommitText()
            If TextIsValue OrElse Box.ReadOnly Then Return
            If Box.Text = GetDisplayText(_editValue) Then Return
            SetEditValue(ParseText(Box.Text))
            UpdateDisplayText()
        End Sub

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(ByVal value As String)
                If TextIsValue Then
                    Box.Text = If(value, "")
                Else
                    SetEditValue(ParseText(If(value, "")))
                End If
            End Set
        End Property

        ''' <summary>
        ''' With no selection this stub returns the whole text, whereas the DevExpress SelectedText
        ''' is then empty.
        ''' </summary>
        Public Overridable ReadOnly Property SelectedText As String
            Get
                If Box.SelectionLength > 0 Then Return Box.SelectedText
                Return Box.Text
            End Get
        End Property

        Public Shadows Function Focus() As Boolean
            Return Box.Focus()
        End Function

        Public Sub SelectAll()
            Box.SelectAll()
        End Sub

        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(ByVal value As Color)
                MyBase.BackColor = value
                If Box IsNot Nothing Then Box.BackColor = If(value = Color.Transparent, SystemColors.Window, value)
            End Set
        End Property

        ' ---- keys and mouse ----

        Private Sub Box_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            Me.OnKeyDown(e)
            If e.Handled Then Return
            If e.KeyCode = Keys.Enter AndAlso Not e.Alt AndAlso Not e.Control Then
                CommitText()
                If EnterMoveNextControl AndAlso Not (Box.Multiline AndAlso Box.AcceptsReturn) Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    MoveNext(Me)
                    Return
                End If
            End If
            OnBoxKeyDown(e)
        End Sub

        Protected Overridable Sub OnBoxKeyDown(ByVal e As KeyEventArgs)
        End Sub

        Protected Overridable Sub OnBoxClick()
            Me.OnClick(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            CommitText()
            MyBase.OnLeave(e)
        End Sub

        ' ---- settings ----

        Protected Overridable Sub OnPropertiesChanged()
            Dim te As RepositoryItemTextEdit = TryCast(_properties, RepositoryItemTextEdit)
            If te IsNot Nothing Then
                ' In DevExpress a MaxLength of 0 means no limit, but here it falls back to 32767,
                ' the TextBox default.
                Box.MaxLength = If(te.MaxLength > 0, te.MaxLength, 32767)
                Box.UseSystemPasswordChar = te.UseSystemPasswordChar
                Box.CharacterCasing = te.CharacterCasing
            End If
            Dim be As RepositoryItemButtonEdit = TryCast(_properties, RepositoryItemButtonEdit)
            ' Any TextEditStyle other than Standard only makes the box read-only here, while the
            ' DevExpress HideTextEditor style removes the text area altogether.
            Box.ReadOnly = _properties.ReadOnly OrElse
                (be IsNot Nothing AndAlso be.TextEditStyle <> TextEditStyles.Standard)
            If Box.ReadOnly Then Box.BackColor = If(BackColor = Color.Transparent, SystemColors.Window, BackColor)
            Dim a As DevExpress.Utils.AppearanceObject = _properties.Appearance
            If a.BackColor <> Color.Empty AndAlso a.BackColor <> Color.Transparent Then Box.BackColor = a.BackColor
            If a.ForeColor <> Color.Empty Then Box.ForeColor = a.ForeColor
            If a.Font IsNot Nothing Then Box.Font = a.Font
            Box.TextAlign = a.TextOptions.GetHorizontalAlignment()
            RebuildButtons()
        End Sub

        ' The buttons shown at the right: Properties.Buttons, or a drop-down button for drop-down editors.
        Protected Overridable Function GetShownButtons() As List(Of EditorButton)
            Dim list As New List(Of EditorButton)
            Dim be As RepositoryItemButtonEdit = TryCast(_properties, RepositoryItemButtonEdit)
            If be Is Nothing Then Return list
            For Each b As EditorButton In be.Buttons
                If b IsNot Nothing AndAlso b.Visible Then list.Add(b)
            Next
            Return list
        End Function

        Private Sub RebuildButtons()
            For Each c As Control In _buttonHost.Controls.Cast(Of Control)().ToList()
                c.Dispose()
            Next
            _buttonHost.Controls.Clear()
            Dim x As Integer = 0
            Dim shown As List(Of EditorButton) = GetShownButtons()
            ' Here each button's Shortcut and Appearance objects are never read, whereas
            ' DevExpress clicks a button when its shortcut key is pressed.
            For i As Integer = shown.Count - 1 To 0 Step -1
                Dim eb As EditorButton = shown(i)
                Dim b As New Button()
                b.FlatStyle = FlatStyle.Flat
                b.FlatAppearance.BorderSize = 1
                b.TabStop = False
                b.Dock = DockStyle.Right
                b.Enabled = eb.Enabled
                b.Image = eb.Image
                b.Text = eb.DisplayText()
                b.Font = New Font(Me.Font.FontFamily, 7)
                b.Width = If(eb.Width > 0, eb.Width, If(b.Text.Length > 2, 8 + TextRenderer.MeasureText(b.Text, b.Font).Width, 20))
                b.Tag = eb
                AddHandler b.Click, Sub(s, e) OnEditorButtonClick(DirectCast(DirectCast(s, Button).Tag, EditorButton))
                If Not String.IsNullOrEmpty(eb.ToolTip) Then SetToolTip(b, "", eb.ToolTip)
                _buttonHost.Controls.Add(b)
                x += b.Width
            Next
            _buttonHost.Width = x
        End Sub

        Protected Overridable Sub OnEditorButtonClick(ByVal button As EditorButton)
            Dim be As RepositoryItemButtonEdit = TryCast(_properties, RepositoryItemButtonEdit)
            If be IsNot Nothing Then be.RaiseButtonClick(Me, New ButtonPressedEventArgs(button))
        End Sub

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Box.Enabled = Enabled
        End Sub

        ' ---- error icon ----

        Public Property ErrorText As String
            Get
                Return _error.Text
            End Get
            Set(ByVal value As String)
                _error.Text = value
            End Set
        End Property

        Public Property ErrorIcon As Image
            Get
                Return _error.Icon
            End Get
            Set(ByVal value As Image)
                _error.Icon = value
            End Set
        End Property

        Public Property ErrorIconAlignment As ErrorIconAlignment
            Get
                Return _error.Alignment
            End Get
            Set(ByVal value As ErrorIconAlignment)
                _error.Alignment = value
            End Set
        End Property

    End Class

End Namespace
