' Stand-in for DevExpress (DevExpress.XtraGrid.Columns and the summary / format-rule types of DevExpress.XtraGrid):
' grid columns with their field, caption, visibility, order, width, sorting, grouping and summaries.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowSize As Boolean = True
        Public Property FixedWidth As Boolean
        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowMove As Boolean = True
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
    End Class

    Public Class GridColumn
        Inherits Component

        Private Shared sSeq As Integer
        Friend ReadOnly Seq As Integer
        Friend View As GridView
        Private mFieldName As String = ""
        Private mCaption As String
        Private mVisible As Boolean
        Private mVisibleIndex As Integer = -1
        Private mWidth As Integer = 75
        Private mSortOrder As ColumnSortOrder = ColumnSortOrder.None
        Private mSortIndex As Integer = -1
        Private mGroupIndex As Integer = -1
        Private mColumnEdit As RepositoryItem
        Private ReadOnly mSummary As GridColumnSummaryItemCollection

        Public Sub New()
            sSeq += 1
            Seq = sSeq
            mSummary = New GridColumnSummaryItemCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property OptionsColumn As New OptionsColumn()
        Public Property OptionsFilter As New OptionsColumnFilter()
        Public Property AppearanceCell As New AppearanceObjectEx()
        Public Property AppearanceHeader As New AppearanceObjectEx()
        Public Property DisplayFormat As New FormatInfo()
        Public Property GroupInterval As ColumnGroupInterval = ColumnGroupInterval.Default

        Public Property FieldName As String
            Get
                Return mFieldName
            End Get
            Set(value As String)
                mFieldName = If(value, "")
                Changed(True)
            End Set
        End Property

        Public Property Caption As String
            Get
                If String.IsNullOrEmpty(mCaption) Then Return SplitName(mFieldName)
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                Changed(False)
            End Set
        End Property

        Friend ReadOnly Property HasCaption As Boolean
            Get
                Return Not String.IsNullOrEmpty(mCaption)
            End Get
        End Property

        Private Shared Function SplitName(s As String) As String
            If String.IsNullOrEmpty(s) Then Return ""
            Dim sb As New System.Text.StringBuilder()
            For i As Integer = 0 To s.Length - 1
                If i > 0 AndAlso Char.IsUpper(s(i)) AndAlso Char.IsLower(s(i - 1)) Then sb.Append(" "c)
                sb.Append(If(i = 0, Char.ToUpper(s(i)), s(i)))
            Next
            Return sb.ToString()
        End Function

        Public ReadOnly Property Summary As GridColumnSummaryItemCollection
            Get
                Return mSummary
            End Get
        End Property

        Public ReadOnly Property ColumnType As Type
            Get
                If View IsNot Nothing Then Return View.GetFieldType(mFieldName)
                Return GetType(Object)
            End Get
        End Property

        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                If View Is Nothing Then Return -1
                Return View.Columns.IndexOf(Me)
            End Get
        End Property

        Public Property ColumnEdit As RepositoryItem
            Get
                Return mColumnEdit
            End Get
            Set(value As RepositoryItem)
                mColumnEdit = value
                Changed(False)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                If value = mVisible Then Return
                mVisible = value
                If value Then
                    mVisibleIndex = Integer.MaxValue
                    If View IsNot Nothing Then View.Columns.RenumberVisible(Me)
                Else
                    mVisibleIndex = -1
                    If View IsNot Nothing Then View.Columns.RenumberVisible(Nothing)
                End If
                Changed(True)
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                If Not mVisible Then Return -1
                Return mVisibleIndex
            End Get
            Set(value As Integer)
                If value < 0 Then
                    Visible = False
                    Return
                End If
                mVisible = True
                mVisibleIndex = value
                If View IsNot Nothing Then View.Columns.RenumberVisible(Me)
                Changed(True)
            End Set
        End Property

        ' Raw position, used while ordering.
        Friend Property RawVisibleIndex As Integer
            Get
                Return mVisibleIndex
            End Get
            Set(value As Integer)
                mVisibleIndex = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mWidth
            End Get
            Set(value As Integer)
                If value < 1 Then value = 1
                mWidth = value
                Changed(True)
            End Set
        End Property

        Friend Sub SetWidthSilently(value As Integer)
            mWidth = Math.Max(1, value)
        End Sub

        Public Property SortOrder As ColumnSortOrder
            Get
                Return mSortOrder
            End Get
            Set(value As ColumnSortOrder)
                mSortOrder = value
                If value = ColumnSortOrder.None Then
                    mSortIndex = -1
                ElseIf mSortIndex < 0 Then
                    mSortIndex = If(View Is Nothing, 0, View.Columns.NextSortIndex(Me))
                End If
                Changed(True, True)
            End Set
        End Property

        Public Property SortIndex As Integer
            Get
                Return mSortIndex
            End Get
            Set(value As Integer)
                mSortIndex = value
                If value < 0 Then
                    mSortOrder = ColumnSortOrder.None
                ElseIf mSortOrder = ColumnSortOrder.None Then
                    mSortOrder = ColumnSortOrder.Ascending
                End If
                Changed(True, True)
            End Set
        End Property

        Public Property GroupIndex As Integer
            Get
                Return mGroupIndex
            End Get
            Set(value As Integer)
                If value < 0 Then value = -1
                If value = mGroupIndex Then Return
                ' In this stub grouping leaves SortOrder as it was. In DevExpress a grouped column
                ' is always sorted, and becomes Ascending if it had no sort order.
                mGroupIndex = value
                If View IsNot Nothing Then View.Columns.RenumberGroups(Me)
                Changed(True, True)
                If View IsNot Nothing Then View.OnGroupingChanged()
            End Set
        End Property

        Friend Sub SetGroupIndexSilently(value As Integer)
            mGroupIndex = value
        End Sub

        Friend Sub SetSortSilently(order As ColumnSortOrder, index As Integer)
            mSortOrder = order
            mSortIndex = index
        End Sub

        Private Sub Changed(layout As Boolean, Optional data As Boolean = False)
            If View Is Nothing Then Return
            If data Then
                View.OnDataSettingsChanged()
            ElseIf layout Then
                View.OnLayoutOptionChanged()
            Else
                View.InvalidateGrid()
            End If
        End Sub

        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)

        Private ReadOnly mView As GridView

        Friend Sub New(view As GridView)
            mView = view
        End Sub

        ''' <summary>The column bound to the field (or, failing that, with that Name); Nothing if none.</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            If fieldName Is Nothing Then Return Nothing
            ' In DevExpress only an exact field-name match counts. This stub also accepts a field
            ' name that differs only in case and, failing both, a column whose Name matches.
            For Each c As GridColumn In Me
                If String.Equals(c.FieldName, fieldName, StringComparison.Ordinal) Then Return c
            Next
            For Each c As GridColumn In Me
                If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return ColumnByName(fieldName)
        End Function

        Public Function ColumnByName(name As String) As GridColumn
            For Each c As GridColumn In Me
                If String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Public Sub AddRange(columns As GridColumn())
            If columns Is Nothing Then Return
            For Each c As GridColumn In columns
                If c IsNot Nothing AndAlso Not Contains(c) Then Add(c)
            Next
        End Sub

        ''' <summary>Adds a hidden column bound to the field and returns it.</summary>
        Public Function AddField(fieldName As String) As GridColumn
            Dim c As New GridColumn()
            c.FieldName = fieldName
            c.Name = "col" & fieldName
            Add(c)
            Return c
        End Function

        Public Function AddVisible(fieldName As String) As GridColumn
            Dim c As GridColumn = AddField(fieldName)
            c.Visible = True
            Return c
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = mView
            mView.OnColumnsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            mView.OnColumnsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c As GridColumn In Me
                c.View = Nothing
            Next
            MyBase.ClearItems()
            mView.OnColumnsChanged()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As GridColumn)
            Me(index).View = Nothing
            MyBase.SetItem(index, item)
            item.View = mView
            mView.OnColumnsChanged()
        End Sub

        ''' <summary>Visible columns in display order.</summary>
        Friend Function VisibleOrdered() As List(Of GridColumn)
            Dim l As New List(Of GridColumn)
            For Each c As GridColumn In Me
                If c.Visible Then l.Add(c)
            Next
            l.Sort(Function(a, b)
                       Dim r As Integer = a.RawVisibleIndex.CompareTo(b.RawVisibleIndex)
                       If r = 0 Then r = IndexOf(a).CompareTo(IndexOf(b))
                       Return r
                   End Function)
            Return l
        End Function

        ''' <summary>Gives visible columns the indexes 0..n-1, putting the changed column at the index it was given.</summary>
        Friend Sub RenumberVisible(changed As GridColumn)
            Dim others As New List(Of GridColumn)
            For Each c As GridColumn In VisibleOrdered()
                If c IsNot changed Then others.Add(c)
            Next
            If changed IsNot Nothing AndAlso changed.Visible Then
                others.Insert(Math.Min(Math.Max(changed.RawVisibleIndex, 0), others.Count), changed)
            End If
            For i As Integer = 0 To others.Count - 1
                others(i).RawVisibleIndex = i
            Next
        End Sub

        Friend Function GroupedOrdered() As List(Of GridColumn)
            Dim l As New List(Of GridColumn)
            For Each c As GridColumn In Me
                If c.GroupIndex >= 0 Then l.Add(c)
            Next
            l.Sort(Function(a, b) a.GroupIndex.CompareTo(b.GroupIndex))
            Return l
        End Function

        Friend Sub RenumberGroups(changed As GridColumn)
            Dim others As New List(Of GridColumn)
            For Each c As GridColumn In GroupedOrdered()
                If c IsNot changed Then others.Add(c)
            Next
            If changed IsNot Nothing AndAlso changed.GroupIndex >= 0 Then
                others.Insert(Math.Min(changed.GroupIndex, others.Count), changed)
            End If
            For i As Integer = 0 To others.Count - 1
                others(i).SetGroupIndexSilently(i)
            Next
        End Sub

        Friend Function SortedOrdered() As List(Of GridColumn)
            Dim l As New List(Of GridColumn)
            For Each c As GridColumn In Me
                If c.SortOrder <> ColumnSortOrder.None AndAlso c.GroupIndex < 0 Then l.Add(c)
            Next
            l.Sort(Function(a, b)
                       Dim r As Integer = a.SortIndex.CompareTo(b.SortIndex)
                       If r = 0 Then r = IndexOf(a).CompareTo(IndexOf(b))
                       Return r
                   End Function)
            Return l
        End Function

        Friend Function NextSortIndex(col As GridColumn) As Integer
            Dim m As Integer = -1
            For Each c As GridColumn In Me
                If c IsNot col AndAlso c.SortIndex > m Then m = c.SortIndex
            Next
            Return m + 1
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraGrid

    Public Enum ColumnGroupInterval
        [Default] = 0
        Value = 1
        [Date] = 2
        DateMonth = 3
        DateYear = 4
        Alphabetical = 5
        DisplayText = 6
    End Enum

    Public Class GridSummaryItem
        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        Public Property Tag As Object

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub

        ''' <summary>The summary value over the given rows of the view.</summary>
        Friend Function Compute(view As GridView, hs As IEnumerable(Of Integer)) As Object
            Dim count As Integer = 0
            Dim sum As Decimal = 0
            Dim hasNum As Boolean = False
            Dim minV As Object = Nothing
            Dim maxV As Object = Nothing
            For Each h As Integer In hs
                count += 1
                If SummaryType = SummaryItemType.Count Then Continue For
                Dim v As Object = view.GetRowCellValue(h, FieldName)
                If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                Select Case SummaryType
                    Case SummaryItemType.Sum, SummaryItemType.Average
                        Try
                            sum += Convert.ToDecimal(v)
                            hasNum = True
                        Catch ex As Exception
                        End Try
                    Case SummaryItemType.Min
                        If minV Is Nothing OrElse GridView.CompareValues(v, minV) < 0 Then minV = v
                    Case SummaryItemType.Max
                        If maxV Is Nothing OrElse GridView.CompareValues(v, maxV) > 0 Then maxV = v
                End Select
            Next
            Select Case SummaryType
                Case SummaryItemType.Count : Return count
                Case SummaryItemType.Sum : Return sum
                Case SummaryItemType.Average : Return If(count > 0 AndAlso hasNum, sum / count, CType(0D, Object))
                Case SummaryItemType.Min : Return minV
                Case SummaryItemType.Max : Return maxV
            End Select
            Return Nothing
        End Function

        Friend Function FormatValue(value As Object) As String
            Dim fmt As String = If(String.IsNullOrEmpty(DisplayFormat), "{0}", DisplayFormat)
            If Not fmt.Contains("{") Then fmt = "{0:" & fmt & "}"
            Try
                Return String.Format(fmt, value)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridColumnSummaryItemCollection
        Inherits Collection(Of GridColumnSummaryItem)

        Private ReadOnly mColumn As Columns.GridColumn

        Friend Sub New(column As Columns.GridColumn)
            mColumn = column
        End Sub

        Public Overloads Function Add(summaryType As SummaryItemType, fieldName As String, displayFormat As String) As GridColumnSummaryItem
            Dim it As New GridColumnSummaryItem(summaryType, fieldName, displayFormat)
            Add(it)
            Return it
        End Function

        Public Sub AddRange(items As GridSummaryItem())
            If items Is Nothing Then Return
            For Each it As GridSummaryItem In items
                Dim ci As GridColumnSummaryItem = TryCast(it, GridColumnSummaryItem)
                If ci Is Nothing AndAlso it IsNot Nothing Then ci = New GridColumnSummaryItem(it.SummaryType, it.FieldName, it.DisplayFormat)
                If ci IsNot Nothing Then Add(ci)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumnSummaryItem)
            MyBase.InsertItem(index, item)
            If mColumn.View IsNot Nothing Then mColumn.View.InvalidateFooter()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If mColumn.View IsNot Nothing Then mColumn.View.InvalidateFooter()
        End Sub
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem

        Public Property ShowInGroupColumnFooter As Columns.GridColumn

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInGroupColumnFooter As Columns.GridColumn, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
            Me.ShowInGroupColumnFooter = showInGroupColumnFooter
        End Sub
    End Class

    Public Class GridGroupSummaryItemCollection
        Inherits Collection(Of GridGroupSummaryItem)

        Private ReadOnly mView As GridView

        Friend Sub New(view As GridView)
            mView = view
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridGroupSummaryItem)
            MyBase.InsertItem(index, item)
            mView.InvalidateGrid()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            mView.InvalidateGrid()
        End Sub
    End Class

    ''' <summary>A conditional format: when its rule holds for a row, the rule's colours apply (to the row when ApplyToRow).</summary>
    Public Class GridFormatRule
        Public Property Name As String = ""
        Public Property ApplyToRow As Boolean
        Public Property Column As Columns.GridColumn
        Public Property Rule As DevExpress.XtraEditors.FormatConditionRuleValue
        Public Property Enabled As Boolean = True
    End Class

    Public Class GridFormatRuleCollection
        Inherits Collection(Of GridFormatRule)
    End Class

End Namespace
