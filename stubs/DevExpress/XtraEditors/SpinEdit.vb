' Stand-in for DevExpress: SpinEdit, a numeric editor with spin buttons (Value, Properties.MinValue /
' MaxValue / Increment / IsFloatValue), raising EditValueChanging (cancellable) and EditValueChanged.

Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Class SpinEdit
        Inherits NumericUpDown

        Private Const NoLimit As Decimal = 999999999999D
        Private ReadOnly _properties As New RepositoryItemSpinEdit()
        Private ReadOnly _error As EditorErrorState
        Private _last As Decimal
        Private _reverting As Boolean

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler

        Public Sub New()
            MyBase.New()
            _error = New EditorErrorState(Me)
            Minimum = -NoLimit
            Maximum = NoLimit
            MyBase.Value = 0D
            _last = 0D
            AddHandler _properties.PropertiesChanged, Sub(s, e) ApplyProperties()
            ApplyProperties()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return _properties
            End Get
        End Property

        Public Property EnterMoveNextControl As Boolean

        Private Function Clamp(ByVal v As Decimal) As Decimal
            If v < Minimum Then Return Minimum
            If v > Maximum Then Return Maximum
            Return v
        End Function

        Public Shadows Property Value As Decimal
            Get
                Return MyBase.Value
            End Get
            Set(ByVal v As Decimal)
                MyBase.Value = Clamp(v)
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return MyBase.Value
            End Get
            Set(ByVal v As Object)
                ' In this stub an empty value becomes 0 and EditValue never reads back as Nothing.
                ' In DevExpress the editor can hold a null EditValue and show it as empty.
                If EditorSupport.IsEmptyValue(v) Then
                    Value = 0D
                Else
                    Try
                        Value = Convert.ToDecimal(v)
                    Catch
                    End Try
                End If
            End Set
        End Property

        Private Sub ApplyProperties()
            Dim p As RepositoryItemSpinEdit = _properties
            ' With MinValue and MaxValue both 0, this stub still limits values to plus or minus
            ' 999999999999, where DevExpress applies no limit at all.
            If p.MinValue = 0D AndAlso p.MaxValue = 0D Then
                Minimum = -NoLimit
                Maximum = NoLimit
            Else
                Minimum = Math.Min(p.MinValue, p.MaxValue)
                Maximum = Math.Max(p.MinValue, p.MaxValue)
            End If
            If p.Increment > 0D Then Increment = p.Increment
            Dim places As Integer = 0
            If p.IsFloatValue Then
                places = 2
                Dim m As Match = Regex.Match(If(p.Mask IsNot Nothing, If(p.Mask.EditMask, ""), ""), "^[nNfF](\d+)$")
                If m.Success Then places = Math.Min(10, CInt(m.Groups(1).Value))
            End If
            DecimalPlaces = places
            Dim clamped As Decimal = Clamp(MyBase.Value)
            If clamped <> MyBase.Value Then MyBase.Value = clamped
            Me.ReadOnly = p.ReadOnly
        End Sub

        ' Every change, typed, spun or set by code, can be cancelled by EditValueChanging.
        Protected Overrides Sub OnValueChanged(ByVal e As EventArgs)
            If _reverting Then Return
            Dim args As New ChangingEventArgs(_last, MyBase.Value)
            ' The new value is already applied when this fires and is put back if cancelled.
            ' DevExpress raises EditValueChanging before the value changes.
            RaiseEvent EditValueChanging(Me, args)
            If args.Cancel Then
                _reverting = True
                Try
                    MyBase.Value = Clamp(_last)
                Finally
                    _reverting = False
                End Try
                Return
            End If
            _last = MyBase.Value
            MyBase.OnValueChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso e.KeyCode = Keys.Enter AndAlso EnterMoveNextControl Then
                e.Handled = True
                e.SuppressKeyPress = True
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

End Namespace
