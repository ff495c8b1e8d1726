' Stand-in for DevExpress: CheckEdit (a check box; check edits with the same Properties.RadioGroupIndex in
' one parent act as radio buttons) and ToggleSwitch (an on/off switch).

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' Imitates the DevExpress CheckEdit and ToggleSwitch as WinForms check boxes whose Checked
    ''' state is the EditValue. With AutoCheck off, OnClick alone decides the new state and passes
    ''' it through EditValueChanging, and checking a radio-group member unchecks its siblings in the
    ''' same parent. Unlike DevExpress, neither class derives from the DevExpress editor base.
    ''' </summary>
    Public Class CheckEdit
        Inherits CheckBox

        Private ReadOnly _properties As New RepositoryItemCheckEdit()
        Private ReadOnly _error As EditorErrorState

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler

        Public Sub New()
            MyBase.New()
            _error = New EditorErrorState(Me)
            AutoCheck = False
            Text = _properties.Caption
            AddHandler _properties.PropertiesChanged, Sub(s, e) ApplyProperties()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return _properties
            End Get
        End Property

        Public Property EnterMoveNextControl As Boolean

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(ByVal value As Object)
                If EditorSupport.IsEmptyValue(value) Then
                    Checked = False
                Else
                    Try
                        Checked = Convert.ToBoolean(value)
                    Catch
                        Checked = False
                    End Try
                End If
            End Set
        End Property

        Private ReadOnly Property InRadioGroup As Boolean
            Get
                Return _properties.RadioGroupIndex >= 0
            End Get
        End Property

        Private Sub ApplyProperties()
            If Text <> _properties.Caption Then Text = _properties.Caption
            ' Once AllowFocused has been False the control stays unselectable here even after it
            ' is set back to True, whereas in DevExpress it becomes focusable again.
            If Not _properties.AllowFocused Then SetStyle(ControlStyles.Selectable, False)
            If InRadioGroup AndAlso Checked Then UncheckSiblings()
            Dim a As DevExpress.Utils.AppearanceObject = _properties.Appearance
            If a.BackColor <> Color.Empty Then BackColor = a.BackColor
            If a.ForeColor <> Color.Empty Then ForeColor = a.ForeColor
            If a.Font IsNot Nothing Then Font = a.Font
        End Sub

        ' A click toggles the box; in a radio group it only checks it.
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            Dim newValue As Boolean = If(InRadioGroup, True, Not Checked)
            If newValue <> Checked Then
                Dim args As New ChangingEventArgs(Checked, newValue)
                RaiseEvent EditValueChanging(Me, args)
                If Not args.Cancel Then Checked = newValue
            End If
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If Checked AndAlso InRadioGroup Then UncheckSiblings()
            MyBase.OnCheckedChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub UncheckSiblings()
            If Parent Is Nothing Then Return
            For Each c As Control In Parent.Controls
                Dim other As CheckEdit = TryCast(c, CheckEdit)
                If other IsNot Nothing AndAlso other IsNot Me AndAlso other.Checked AndAlso
                   other.Properties.RadioGroupIndex = _properties.RadioGroupIndex Then
                    other.Checked = False
                End If
            Next
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso e.KeyCode = Keys.Enter AndAlso EnterMoveNextControl Then
                e.Handled = True
                MoveNext(Me)
            End If
        End Sub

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

    Public Class ToggleSwitch
        Inherits CheckBox

        Private ReadOnly _properties As New RepositoryItemToggleSwitch()

        Public Event Toggled As EventHandler
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            MyBase.New()
            AddHandler _properties.PropertiesChanged, Sub(s, e) UpdateText()
            UpdateText()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemToggleSwitch
            Get
                Return _properties
            End Get
        End Property

        Public Property IsOn As Boolean
            Get
                Return Checked
            End Get
            Set(ByVal value As Boolean)
                Checked = value
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(ByVal value As Object)
                If EditorSupport.IsEmptyValue(value) Then
                    Checked = False
                Else
                    Checked = Convert.ToBoolean(value)
                End If
            End Set
        End Property

        Private Sub UpdateText()
            Dim t As String = If(_properties.ShowText, If(Checked, _properties.OnText, _properties.OffText), "")
            If Text <> t Then Text = t
        End Sub

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            UpdateText()
            MyBase.OnCheckedChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            RaiseEvent Toggled(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
