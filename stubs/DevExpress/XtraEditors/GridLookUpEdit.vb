' Stand-in for DevExpress: GridLookUpEdit, a combo bound to Properties.DataSource. EditValue is the
' ValueMember value of the chosen row and the box shows its DisplayMember; the drop-down is a grid
' (this stand-in's GridControl) showing Properties.View over the same data, which also carries the
' multi-selection (check boxes) the program reads back through Properties.View.

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraEditors

    Public Class GridLookUpEdit
        Inherits PopupBaseEdit

        Private _grid As GridControl
        Private _wiredView As GridView
        Private _boundSource As Object
        Private _picking As Boolean

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemGridLookUpEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemGridLookUpEdit
            Get
                Return DirectCast(PropertiesItem, RepositoryItemGridLookUpEdit)
            End Get
        End Property

        ' ---- data binding of the drop-down grid ----

        Private Function EnsureGrid() As GridControl
            If _grid Is Nothing Then
                _grid = New GridControl()
                _grid.Size = New Size(Math.Max(Width, 260), 220)
                _boundSource = Nothing
            End If
            Dim p As RepositoryItemGridLookUpEdit = Properties
            Dim v As GridView = p.View
            If _grid.MainView IsNot v Then _grid.MainView = v
            If _boundSource IsNot p.DataSource OrElse _grid.DataSource IsNot p.DataSource Then
                _boundSource = p.DataSource
                _grid.DataSource = p.DataSource
            End If
            WireView(v)
            Return _grid
        End Function

        Private Sub WireView(ByVal v As GridView)
            If v Is _wiredView Then Return
            If _wiredView IsNot Nothing Then
                RemoveHandler _wiredView.RowClick, AddressOf View_RowClick
                RemoveHandler _wiredView.DoubleClick, AddressOf View_DoubleClick
            End If
            _wiredView = v
            If v IsNot Nothing Then
                AddHandler v.RowClick, AddressOf View_RowClick
                AddHandler v.DoubleClick, AddressOf View_DoubleClick
            End If
        End Sub

        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Dim p As RepositoryItemGridLookUpEdit = TryCast(PropertiesItem, RepositoryItemGridLookUpEdit)
            If p Is Nothing Then Return
            ' Bind the view as soon as there is data, so that its rows can be read before the drop-down opens.
            If _grid IsNot Nothing OrElse p.DataSource IsNot Nothing Then EnsureGrid()
            UpdateDisplayText()
        End Sub

        ' ---- value and text ----

        Private ReadOnly Property IsMultiSelect As Boolean
            Get
                Dim v As GridView = Properties.View
                Return v IsNot Nothing AndAlso v.OptionsSelection.MultiSelect
            End Get
        End Property

        Protected Overrides Function GetDisplayText(ByVal value As Object) As String
            Dim p As RepositoryItemGridLookUpEdit = TryCast(PropertiesItem, RepositoryItemGridLookUpEdit)
            If p Is Nothing Then Return ""
            ' With multi-selection on, this stub shows the display texts of all selected grid rows
            ' joined by ", ", unlike DevExpress, whose GridLookUpEdit shows only the display text
            ' of the row that matches EditValue.
            If _grid IsNot Nothing AndAlso IsMultiSelect Then
                Dim sel As Integer() = p.View.GetSelectedRows()
                If sel IsNot Nothing AndAlso sel.Length > 0 Then
                    Dim parts As New List(Of String)
                    For Each h As Integer In sel
                        If h >= 0 Then parts.Add(Convert.ToString(p.View.GetRowCellValue(h, p.DisplayTextMember)))
                    Next
                    Return String.Join(", ", parts)
                End If
            End If
            If RepositoryItemGridLookUpEdit.IsNullValue(value) Then
                If p.NullValuePromptShowForEmptyValue AndAlso Not String.IsNullOrEmpty(p.NullValuePrompt) AndAlso Not Box.Focused Then Return p.NullValuePrompt
                Return p.NullText
            End If
            Dim item As Object = p.FindItemByKey(value)
            If item Is Nothing Then Return ""
            Return Convert.ToString(RepositoryItemGridLookUpEdit.GetItemValue(item, p.DisplayTextMember))
        End Function

        ' Typed text: the row whose display text equals it (or starts with it, as PopupFilterMode asks).
        Protected Overrides Function ParseText(ByVal text As String) As Object
            Dim p As RepositoryItemGridLookUpEdit = Properties
            text = If(text, "").Trim()
            If text = "" OrElse text = p.NullText OrElse text = p.NullValuePrompt Then Return Nothing
            Dim rows As IList = p.GetList()
            If rows Is Nothing Then Return EditValue
            For Each item As Object In rows
                If String.Equals(Convert.ToString(RepositoryItemGridLookUpEdit.GetItemValue(item, p.DisplayTextMember)), text, StringComparison.CurrentCultureIgnoreCase) Then
                    Return RepositoryItemGridLookUpEdit.GetItemValue(item, p.ValueMember)
                End If
            Next
            If p.AutoComplete OrElse p.PopupFilterMode <> PopupFilterMode.Contains Then
                For Each item As Object In rows
                    If Convert.ToString(RepositoryItemGridLookUpEdit.GetItemValue(item, p.DisplayTextMember)).StartsWith(text, StringComparison.CurrentCultureIgnoreCase) Then
                        Return RepositoryItemGridLookUpEdit.GetItemValue(item, p.ValueMember)
                    End If
                Next
            Else
                For Each item As Object In rows
                    If Convert.ToString(RepositoryItemGridLookUpEdit.GetItemValue(item, p.DisplayTextMember)).IndexOf(text, StringComparison.CurrentCultureIgnoreCase) >= 0 Then
                        Return RepositoryItemGridLookUpEdit.GetItemValue(item, p.ValueMember)
                    End If
                Next
            End If
            Return EditValue
        End Function

        Public Overrides ReadOnly Property SelectedText As String
            Get
                If RepositoryItemGridLookUpEdit.IsNullValue(EditValue) Then Return Properties.NullText
                Return MyBase.SelectedText
            End Get
        End Property

        ' The data row of the current value (Nothing when none).
        Public Function GetSelectedDataRow() As Object
            Dim item As Object = Properties.FindItemByKey(EditValue)
            Dim drv As DataRowView = TryCast(item, DataRowView)
            If drv IsNot Nothing Then Return drv.Row
            Return item
        End Function

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            UpdateDisplayText()
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.OnLostFocus(e)
            UpdateDisplayText()
        End Sub

        ' ---- drop-down ----

        Protected Overrides Function CreatePopupContent() As Control
            Return EnsureGrid()
        End Function

        Protected Overrides Sub OnPopupShowing()
            Dim g As GridControl = EnsureGrid()
            g.Size = New Size(Math.Max(Width, 260), 220)
            Dim v As GridView = Properties.View
            If Not RepositoryItemGridLookUpEdit.IsNullValue(EditValue) Then
                Dim h As Integer = FindHandle(EditValue)
                If h >= 0 Then v.FocusedRowHandle = h
            End If
        End Sub

        Protected Overrides Sub OnPopupClosed()
            UpdateDisplayText()
        End Sub

        Private Function FindHandle(ByVal value As Object) As Integer
            Dim v As GridView = Properties.View
            Dim n As Integer = v.RowCount
            For h As Integer = 0 To n - 1
                If RepositoryItemGridLookUpEdit.ValuesEqual(v.GetRowCellValue(h, Properties.ValueMember), value) Then Return h
            Next
            Return -1
        End Function

        Private Sub View_RowClick(ByVal sender As Object, ByVal e As EventArgs)
            If Not IsPopupOpen Then Return
            If IsMultiSelect Then
                UpdateDisplayText()
                Return
            End If
            PickFocusedRow()
        End Sub

        Private Sub View_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
            If IsPopupOpen AndAlso IsMultiSelect Then ClosePopup()
        End Sub

        Private Sub PickFocusedRow()
            If _picking Then Return
            _picking = True
            Try
                Dim v As GridView = Properties.View
                Dim h As Integer = v.FocusedRowHandle
                If h >= 0 Then
                    Dim value As Object = v.GetRowCellValue(h, Properties.ValueMember)
                    ClosePopup()
                    EditValue = value
                    Focus()
                End If
            Finally
                _picking = False
            End Try
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If IsPopupOpen Then
                If keyData = Keys.Enter Then
                    If IsMultiSelect Then ClosePopup() Else PickFocusedRow()
                    Return True
                ElseIf keyData = Keys.Escape Then
                    ClosePopup()
                    Return True
                End If
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                WireView(Nothing)
                If _grid IsNot Nothing AndAlso Not _grid.IsDisposed Then _grid.Dispose()
                _grid = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
