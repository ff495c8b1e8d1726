' Stand-in for DevExpress: DateEdit (a date editor with a calendar pop-up that has Today / Clear buttons)
' and TimeEdit (a time editor).

Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Class DateEdit
        Inherits PopupBaseEdit

        Private _calendar As MonthCalendar
        Private _timePicker As DateTimePicker
        Private _btnOk As Button
        Private _btnClear As Button

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemDateEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(PropertiesItem, RepositoryItemDateEdit)
            End Get
        End Property

        ' Accepts a Date, Nothing, DBNull, "" (empty) or a date text.
        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(ByVal value As Object)
                SetEditValue(Normalize(value))
            End Set
        End Property

        ' The date; DateTime.MinValue when empty (and setting MinValue / Nothing empties the editor).
        Public Property DateTime As DateTime
            Get
                Dim v As Object = MyBase.EditValue
                If TypeOf v Is DateTime Then Return CType(v, DateTime)
                Return DateTime.MinValue
            End Get
            Set(ByVal value As DateTime)
                If value = DateTime.MinValue Then SetEditValue(Nothing) Else SetEditValue(value)
            End Set
        End Property

        Private Function Normalize(ByVal value As Object) As Object
            If EditorSupport.IsEmptyValue(value) Then Return Nothing
            If TypeOf value Is DateTime Then
                If CType(value, DateTime) = DateTime.MinValue Then Return Nothing
                Return value
            End If
            If TypeOf value Is String Then Return ParseDate(CStr(value), MyBase.EditValue)
            Try
                Return Convert.ToDateTime(value)
            Catch
                Return MyBase.EditValue
            End Try
        End Function

        Friend ReadOnly Property DisplayFormatString As String
            Get
                Dim p As RepositoryItemDateEdit = Properties
                If p.DisplayFormat IsNot Nothing AndAlso Not String.IsNullOrEmpty(p.DisplayFormat.FormatString) Then Return p.DisplayFormat.FormatString
                If p.Mask IsNot Nothing AndAlso Not String.IsNullOrEmpty(p.Mask.EditMask) Then Return p.Mask.EditMask
                Return "d"
            End Get
        End Property

        Private ReadOnly Property EditFormatString As String
            Get
                Dim p As RepositoryItemDateEdit = Properties
                If p.Mask IsNot Nothing AndAlso Not String.IsNullOrEmpty(p.Mask.EditMask) Then Return p.Mask.EditMask
                If p.EditFormat IsNot Nothing AndAlso Not String.IsNullOrEmpty(p.EditFormat.FormatString) Then Return p.EditFormat.FormatString
                Return DisplayFormatString
            End Get
        End Property

        Protected Overrides Function GetDisplayText(ByVal value As Object) As String
            If Not TypeOf value Is DateTime Then
                If Properties IsNot Nothing AndAlso Not String.IsNullOrEmpty(Properties.NullText) Then Return Properties.NullText
                Return ""
            End If
            Return FormatValue(value, DisplayFormatString)
        End Function

        Protected Overrides Function ParseText(ByVal text As String) As Object
            Return ParseDate(text, MyBase.EditValue)
        End Function

        Private Function ParseDate(ByVal text As String, ByVal fallback As Object) As Object
            text = If(text, "").Trim()
            If text = "" OrElse (Properties IsNot Nothing AndAlso text = Properties.NullText) Then Return Nothing
            Dim d As DateTime
            Dim formats As String() = {EditFormatString, DisplayFormatString}
            For Each f As String In formats
                If Not String.IsNullOrEmpty(f) AndAlso f.Length > 1 AndAlso
                   DateTime.TryParseExact(text, f, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
            Next
            If DateTime.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
            Return fallback
        End Function

        Protected Overrides Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
            If TypeOf a Is DateTime AndAlso TypeOf b Is DateTime Then Return CType(a, DateTime) = CType(b, DateTime)
            Return MyBase.SameValue(a, b)
        End Function

        ' ---- calendar pop-up ----

        Private ReadOnly Property WithTime As Boolean
            Get
                Dim p As RepositoryItemDateEdit = Properties
                If p.CalendarTimeEditing = DefaultBoolean.True Then Return True
                If p.CalendarTimeEditing = DefaultBoolean.False Then Return False
                Dim f As String = DisplayFormatString
                Return f.Contains("H") OrElse f.Contains("h") OrElse f = "G" OrElse f = "g"
            End Get
        End Property

        Protected Overrides Function CreatePopupContent() As Control
            Dim panel As New Panel()
            panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            panel.BackColor = SystemColors.Window
            ' The calendar pop-up here is built from the WinForms MonthCalendar and
            ' DateTimePicker, so its look and keyboard handling follow WinForms, unlike
            ' DevExpress, whose DateEdit shows its own calendar control.
            _calendar = New MonthCalendar()
            _calendar.MaxSelectionCount = 1
            _calendar.Location = New Point(4, 4)
            panel.Controls.Add(_calendar)
            _timePicker = New DateTimePicker()
            _timePicker.Format = DateTimePickerFormat.Custom
            _timePicker.CustomFormat = "HH:mm:ss"
            _timePicker.ShowUpDown = True
            _timePicker.Width = 90
            panel.Controls.Add(_timePicker)
            Dim btnToday As New Button() With {.Text = Localizer.Text(StringId.DateEditToday), .AutoSize = True}
            _btnClear = New Button() With {.Text = Localizer.Text(StringId.DateEditClear), .AutoSize = True}
            _btnOk = New Button() With {.Text = Localizer.Text(StringId.OK), .AutoSize = True}
            Dim btnCancel As New Button() With {.Text = Localizer.Text(StringId.Cancel), .AutoSize = True}
            Dim flow As New FlowLayoutPanel()
            flow.AutoSize = True
            flow.WrapContents = False
            flow.Controls.AddRange(New Control() {btnToday, _btnClear, _btnOk, btnCancel})
            panel.Controls.Add(flow)
            AddHandler btnToday.Click, Sub(s, e)
                                           Dim t As DateTime = Date.Today
                                           If WithTime Then t = Date.Now
                                           PickDate(t)
                                       End Sub
            AddHandler _btnClear.Click, Sub(s, e) PickDate(DateTime.MinValue)
            AddHandler _btnOk.Click, Sub(s, e) PickDate(_calendar.SelectionStart.Date + _timePicker.Value.TimeOfDay)
            AddHandler btnCancel.Click, Sub(s, e) ClosePopup()
            AddHandler _calendar.DateSelected, Sub(s, e)
                                                   If Not WithTime Then PickDate(e.Start.Date)
                                               End Sub
            Return panel
        End Function

        Protected Overrides Sub OnPopupShowing()
            Dim d As DateTime = If(TypeOf MyBase.EditValue Is DateTime, DateTime, Date.Now)
            Try
                _calendar.SetDate(d.Date)
                _timePicker.Value = New DateTime(2000, 1, 1) + d.TimeOfDay
            Catch
            End Try
            Dim wt As Boolean = WithTime
            _timePicker.Visible = wt
            _btnOk.Visible = wt
            _btnClear.Visible = Properties.AllowNullInput <> DefaultBoolean.False
            Dim panel As Control = _calendar.Parent
            Dim y As Integer = _calendar.Bottom + 4
            If wt Then
                _timePicker.Location = New Point(4, y)
                y = _timePicker.Bottom + 4
            End If
            Dim flow As Control = panel.Controls.OfType(Of FlowLayoutPanel)().First()
            flow.Location = New Point(2, y)
            flow.PerformLayout()
            panel.Size = New Size(Math.Max(_calendar.Width, flow.PreferredSize.Width) + 8, y + flow.PreferredSize.Height + 4)
        End Sub

        Private Sub PickDate(ByVal d As DateTime)
            ClosePopup()
            DateTime = d
            Focus()
        End Sub
    End Class

    ''' <summary>
    ''' This stub derives from the WinForms DateTimePicker, unlike DevExpress, whose TimeEdit
    ''' derives from its own spin-editor base class, so the members inherited here are those of
    ''' DateTimePicker.
    ''' </summary>
    Public Class TimeEdit
        Inherits DateTimePicker

        Private ReadOnly _properties As New RepositoryItemTimeEdit()
        Private _datePart As DateTime = New DateTime(2000, 1, 1)
        Private _settingTime As Integer

        Public Event EditValueChanged As EventHandler
        ''' <summary>
        ''' This stub declares EditValueChanging but never raises it, unlike DevExpress, which
        ''' raises it before the value changes and lets a handler cancel the change.
        ''' </summary>
        Public Event EditValueChanging As ChangingEventHandler

        Public Sub New()
            MyBase.New()
            Format = DateTimePickerFormat.Custom
            CustomFormat = "HH:mm:ss"
            ShowUpDown = True
            AddHandler _properties.PropertiesChanged, Sub(s, e) ApplyProperties()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return _properties
            End Get
        End Property

        Public Property EnterMoveNextControl As Boolean

        ' The time (its date part is kept as given).
        Public Property Time As DateTime
            Get
                Return _datePart.Date + MyBase.Value.TimeOfDay
            End Get
            Set(ByVal value As DateTime)
                Dim old As DateTime = Time
                _datePart = value.Date
                _settingTime += 1
                Try
                    MyBase.Value = New DateTime(2000, 1, 1) + value.TimeOfDay
                Finally
                    _settingTime -= 1
                End Try
                If old <> Time Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Time
            End Get
            Set(ByVal value As Object)
                ' An empty value resets the time to midnight on 2000-01-01 rather than leaving the
                ' editor empty, so EditValue reads back as a DateTime and never as Nothing, unlike
                ' DevExpress, whose TimeEdit keeps a null EditValue.
                If EditorSupport.IsEmptyValue(value) Then
                    Time = New DateTime(2000, 1, 1)
                ElseIf TypeOf value Is TimeSpan Then
                    Time = _datePart + CType(value, TimeSpan)
                Else
                    Try
                        Time = Convert.ToDateTime(value)
                    Catch
                    End Try
                End If
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
            MyBase.OnValueChanged(eventargs)
            If _settingTime = 0 Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub ApplyProperties()
            Dim m As String = If(_properties.Mask IsNot Nothing, _properties.Mask.EditMask, "")
            If m = "t" Then m = CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern
            If m = "T" Then m = CultureInfo.CurrentCulture.DateTimeFormat.LongTimePattern
            If String.IsNullOrEmpty(m) OrElse m.Length < 2 Then m = "HH:mm:ss"
            If CustomFormat <> m Then CustomFormat = m
        End Sub

        Protected Overrides Sub OnCreateControl()
            ApplyProperties()
            MyBase.OnCreateControl()
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso e.KeyCode = Keys.Enter AndAlso EnterMoveNextControl Then
                e.Handled = True
                MoveNext(Me)
            End If
        End Sub
    End Class

End Namespace
