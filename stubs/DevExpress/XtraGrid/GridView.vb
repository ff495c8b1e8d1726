' Stand-in for DevExpress (DevExpress.XtraGrid.Views.Base.BaseView and DevExpress.XtraGrid.Views.Grid.GridView):
' the view holds the columns, works out the rows (filter, sort, groups) behind the row handles, keeps the
' selection and focus, and draws itself into its GridControl's DataGridView.
Imports System.ComponentModel
Imports System.Data
Imports System.IO
Imports System.Xml
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Base

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Protected mOwnerControl As GridControl
        Protected mInit As Integer

        Public Property Name As String = ""
        Public Property Tag As Object

        Public Overridable Property GridControl As GridControl
            Get
                Return mOwnerControl
            End Get
            Set(value As GridControl)
                mOwnerControl = value
            End Set
        End Property

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit += 1
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            If mInit > 0 Then mInit -= 1
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class GridView
        Inherits BaseView

        Private Const SelectorName As String = "__selector"

        ' --- settings ---
        Private ReadOnly mColumns As GridColumnCollection
        Private ReadOnly mGroupSummary As GridGroupSummaryItemCollection
        Private ReadOnly mFormatRules As New GridFormatRuleCollection()
        Private ReadOnly mOptionsView As GridOptionsView
        Private ReadOnly mOptionsSelection As GridOptionsSelection
        Private mGroupPanelText As String = ""

        Public Property OptionsBehavior As New GridOptionsBehavior()
        Public Property OptionsCustomization As New GridOptionsCustomization()
        Public Property OptionsFilter As New GridOptionsFilter()
        Public Property OptionsMenu As New GridOptionsMenu()
        Public Property OptionsPrint As New GridOptionsPrint()
        Public Property OptionsFind As New GridViewOptionsFind()
        ''' <summary>
        ''' OptionsLayout is stored but never consulted by SaveLayoutToStream or ApplyLayout. In
        ''' DevExpress it selects which settings a layout holds and how columns missing from a
        ''' restored layout are treated.
        ''' </summary>
        Public Property OptionsLayout As New OptionsLayoutGrid()
        Public Property Appearance As New GridViewAppearances()
        Public Property AppearancePrint As New GridViewPrintAppearances()
        Public Property FocusRectStyle As DrawFocusRectStyle = DrawFocusRectStyle.CellFocus
        Public Property BorderStyle As BorderStyles = BorderStyles.Default
        Public Property HorzScrollVisibility As ScrollVisibility = ScrollVisibility.Auto
        Public Property VertScrollVisibility As ScrollVisibility = ScrollVisibility.Auto
        Public Property ScrollStyle As ScrollStyleFlags = ScrollStyleFlags.None
        ''' <summary>
        ''' Nothing in this view ever reads BestFitMaxRowCount. DoBestFit always sizes columns from
        ''' every row's cells. In DevExpress, a positive value limits how many rows best fit
        ''' measures.
        ''' </summary>
        Public Property BestFitMaxRowCount As Integer = -1

        ' --- events ---
        Public Event DoubleClick As EventHandler
        Public Event Click As EventHandler
        Public Event RowClick As RowClickEventHandler
        Public Event CustomRowCellEdit As CustomRowCellEditEventHandler
        Public Event EndGrouping As EventHandler
        Public Event PopupMenuShowing As PopupMenuShowingEventHandler
        Public Event RowStyle As RowStyleEventHandler
        Public Event ColumnFilterChanged As EventHandler
        Public Event SelectionChanged As SelectionChangedEventHandler
        Public Event CustomDrawGroupRow As RowObjectCustomDrawEventHandler

        ' --- data ---
        Private mControl As GridControl
        Private mList As IList
        Private mBindingList As IBindingList
        Private mProps As PropertyDescriptorCollection
        Private mData As New List(Of Object)
        Private mGroups As New List(Of GroupNode)
        Private mRoots As New List(Of GroupNode)
        Private mVisible As New List(Of Integer)
        Private mDirty As Boolean = True
        Private mUpdate As Integer
        Private mRefreshPending As Boolean
        Private mBestFitPending As Boolean
        Private ReadOnly mAutoFilter As New Dictionary(Of GridColumn, String)
        Private mFindText As String = ""
        Private ReadOnly mSelected As New HashSet(Of Object)
        Private mFocusedHandle As Integer = GridControl.InvalidRowHandle
        Private mFocusedItem As Object
        Private mFocusedColumn As GridColumn
        Private ReadOnly mEditorCache As New Dictionary(Of String, RepositoryItem)
        Private ReadOnly mStyleCache As New Dictionary(Of Integer, AppearanceObject)
        Private ReadOnly mGroupTextCache As New Dictionary(Of Integer, String)
        Private mBuilding As Boolean
        Private mEditingValue As Object
        Private mEditingModified As Boolean

        Private Class GroupNode
            Public Handle As Integer
            Public Column As GridColumn
            Public Value As Object
            Public Level As Integer
            Public Expanded As Boolean
            Public Children As New List(Of GroupNode)
            Public DataHandles As New List(Of Integer)
        End Class

        Public Sub New()
            mColumns = New GridColumnCollection(Me)
            mGroupSummary = New GridGroupSummaryItemCollection(Me)
            mOptionsView = New GridOptionsView(Me)
            mOptionsSelection = New GridOptionsSelection(Me)
        End Sub

        Public Sub New(grid As GridControl)
            Me.New()
            If grid IsNot Nothing Then grid.MainView = Me
        End Sub

#Region "Settings"

        Public ReadOnly Property Columns As GridColumnCollection
            Get
                Return mColumns
            End Get
        End Property

        Public ReadOnly Property GroupSummary As GridGroupSummaryItemCollection
            Get
                Return mGroupSummary
            End Get
        End Property

        Public ReadOnly Property FormatRules As GridFormatRuleCollection
            Get
                Return mFormatRules
            End Get
        End Property

        Public ReadOnly Property OptionsView As GridOptionsView
            Get
                Return mOptionsView
            End Get
        End Property

        Public ReadOnly Property OptionsSelection As GridOptionsSelection
            Get
                Return mOptionsSelection
            End Get
        End Property

        Public Property GroupPanelText As String
            Get
                Return mGroupPanelText
            End Get
            Set(value As String)
                mGroupPanelText = If(value, "")
                OnLayoutOptionChanged()
            End Set
        End Property

        Public Overrides Property GridControl As GridControl
            Get
                If mControl IsNot Nothing Then Return mControl
                Return mOwnerControl
            End Get
            Set(value As GridControl)
                mOwnerControl = value
            End Set
        End Property

        Public Overrides Sub EndInit()
            MyBase.EndInit()
            If mInit = 0 Then OnLayoutOptionChanged()
        End Sub

        Private ReadOnly Property CheckBoxSelection As Boolean
            Get
                Return mOptionsSelection.MultiSelect AndAlso mOptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            End Get
        End Property

#End Region

#Region "Attach / data source"

        Friend Sub AttachControl(c As GridControl)
            mControl = c
            Dim g As DataGridView = c.Grid
            AddHandler g.CellPainting, AddressOf Grid_CellPainting
            AddHandler g.CellFormatting, AddressOf Grid_CellFormatting
            AddHandler g.CellMouseClick, AddressOf Grid_CellMouseClick
            AddHandler g.MouseDoubleClick, AddressOf Grid_MouseDoubleClick
            AddHandler g.MouseUp, AddressOf Grid_MouseUp
            AddHandler g.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
            AddHandler g.CellBeginEdit, AddressOf Grid_CellBeginEdit
            AddHandler g.CellValueChanged, AddressOf Grid_CellValueChanged
            AddHandler g.CurrentCellDirtyStateChanged, AddressOf Grid_DirtyStateChanged
            AddHandler g.ColumnWidthChanged, AddressOf Grid_ColumnWidthChanged
            AddHandler g.ColumnDisplayIndexChanged, AddressOf Grid_ColumnDisplayIndexChanged
            AddHandler g.KeyDown, AddressOf Grid_KeyDown
            AddHandler g.Scroll, AddressOf Grid_Scroll
            AddHandler g.DataError, AddressOf Grid_DataError
            AddHandler c.FindBox.TextChanged, AddressOf FindBox_TextChanged
            AddHandler c.FindBox.KeyDown, AddressOf FindBox_KeyDown
            OnDataSourceChanged()
        End Sub

        Friend Sub DetachControl(c As GridControl)
            If mControl IsNot c Then Return
            Dim g As DataGridView = c.Grid
            RemoveHandler g.CellPainting, AddressOf Grid_CellPainting
            RemoveHandler g.CellFormatting, AddressOf Grid_CellFormatting
            RemoveHandler g.CellMouseClick, AddressOf Grid_CellMouseClick
            RemoveHandler g.MouseDoubleClick, AddressOf Grid_MouseDoubleClick
            RemoveHandler g.MouseUp, AddressOf Grid_MouseUp
            RemoveHandler g.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
            RemoveHandler g.CellBeginEdit, AddressOf Grid_CellBeginEdit
            RemoveHandler g.CellValueChanged, AddressOf Grid_CellValueChanged
            RemoveHandler g.CurrentCellDirtyStateChanged, AddressOf Grid_DirtyStateChanged
            RemoveHandler g.ColumnWidthChanged, AddressOf Grid_ColumnWidthChanged
            RemoveHandler g.ColumnDisplayIndexChanged, AddressOf Grid_ColumnDisplayIndexChanged
            RemoveHandler g.KeyDown, AddressOf Grid_KeyDown
            RemoveHandler g.Scroll, AddressOf Grid_Scroll
            RemoveHandler g.DataError, AddressOf Grid_DataError
            RemoveHandler c.FindBox.TextChanged, AddressOf FindBox_TextChanged
            RemoveHandler c.FindBox.KeyDown, AddressOf FindBox_KeyDown
            SetList(Nothing)
            mControl = Nothing
        End Sub

        Friend Sub OnDataSourceChanged()
            If mControl Is Nothing Then Return
            SetList(ResolveList(mControl.DataSource, mControl.DataMember))
            mSelected.Clear()
            mFocusedItem = Nothing
            mFocusedHandle = 0
            If OptionsBehavior.AutoPopulateColumns AndAlso mColumns.Count = 0 AndAlso mProps IsNot Nothing AndAlso mProps.Count > 0 Then
                PopulateColumns()
            End If
            MarkDirty()
        End Sub

        Private Shared Function ResolveList(ds As Object, member As String) As IList
            If ds Is Nothing Then Return Nothing
            Try
                If TypeOf ds Is DataSet AndAlso String.IsNullOrEmpty(member) Then
                    Dim dset As DataSet = CType(ds, DataSet)
                    If dset.Tables.Count = 0 Then Return Nothing
                    Return dset.Tables(0).DefaultView
                End If
                Return TryCast(ListBindingHelper.GetList(ds, If(member, "")), IList)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Private Sub SetList(l As IList)
            If mBindingList IsNot Nothing Then RemoveHandler mBindingList.ListChanged, AddressOf List_ListChanged
            mList = l
            mBindingList = TryCast(l, IBindingList)
            If mBindingList IsNot Nothing Then AddHandler mBindingList.ListChanged, AddressOf List_ListChanged
            mProps = Nothing
            If l IsNot Nothing Then
                Try
                    mProps = ListBindingHelper.GetListItemProperties(l)
                Catch ex As Exception
                    mProps = Nothing
                End Try
            End If
        End Sub

        Private Sub List_ListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.Reset OrElse e.ListChangedType = ListChangedType.PropertyDescriptorAdded OrElse
               e.ListChangedType = ListChangedType.PropertyDescriptorDeleted OrElse e.ListChangedType = ListChangedType.PropertyDescriptorChanged Then
                Try
                    mProps = ListBindingHelper.GetListItemProperties(mList)
                Catch ex As Exception
                End Try
                If OptionsBehavior.AutoPopulateColumns AndAlso mColumns.Count = 0 AndAlso mProps IsNot Nothing AndAlso mProps.Count > 0 Then
                    If mControl IsNot Nothing AndAlso mControl.InvokeRequired Then
                        Try
                            mControl.BeginInvoke(New MethodInvoker(AddressOf PopulateIfEmpty))
                        Catch ex As Exception
                        End Try
                    Else
                        PopulateIfEmpty()
                    End If
                End If
            End If
            MarkDirty()
        End Sub

        Private Sub PopulateIfEmpty()
            If mColumns.Count = 0 Then PopulateColumns()
        End Sub

        ''' <summary>Replaces the columns with one visible column per field of the data source.</summary>
        Public Sub PopulateColumns()
            If mControl IsNot Nothing AndAlso (mList Is Nothing OrElse mProps Is Nothing) Then
                SetList(ResolveList(mControl.DataSource, mControl.DataMember))
            End If
            mUpdate += 1
            Try
                mColumns.Clear()
                mAutoFilter.Clear()
                If mProps IsNot Nothing Then
                    Dim i As Integer = 0
                    For Each pd As PropertyDescriptor In mProps
                        If GetType(IList).IsAssignableFrom(pd.PropertyType) Then Continue For
                        Dim c As New GridColumn()
                        c.FieldName = pd.Name
                        c.Name = "col" & pd.Name
                        c.Visible = True
                        c.RawVisibleIndex = i
                        mColumns.Add(c)
                        i += 1
                    Next
                End If
            Finally
                mUpdate -= 1
            End Try
            MarkDirty()
        End Sub

        Friend Function GetFieldType(field As String) As Type
            If mProps Is Nothing AndAlso mControl IsNot Nothing Then SetList(ResolveList(mControl.DataSource, mControl.DataMember))
            If mProps IsNot Nothing AndAlso Not String.IsNullOrEmpty(field) Then
                Dim pd As PropertyDescriptor = mProps.Find(field, True)
                If pd IsNot Nothing Then
                    Dim t As Type = pd.PropertyType
                    Dim u As Type = Nullable.GetUnderlyingType(t)
                    Return If(u, t)
                End If
            End If
            Return GetType(Object)
        End Function

#End Region

#Region "Building the rows"

        Private Sub MarkDirty()
            mDirty = True
            RequestDisplay()
        End Sub

        Friend Sub OnColumnsChanged()
            MarkDirty()
        End Sub

        Friend Sub OnDataSettingsChanged()
            MarkDirty()
        End Sub

        Friend Sub OnLayoutOptionChanged()
            RequestDisplay()
        End Sub

        Friend Sub OnGroupingChanged()
            If mInit > 0 Then Return
            RaiseEvent EndGrouping(Me, EventArgs.Empty)
        End Sub

        Friend Sub InvalidateGrid()
            mStyleCache.Clear()
            mGroupTextCache.Clear()
            If mControl IsNot Nothing Then mControl.Grid.Invalidate()
            InvalidateFooter()
        End Sub

        Friend Sub InvalidateFooter()
            If mControl IsNot Nothing Then mControl.FooterPanel.Invalidate()
        End Sub

        Private Sub EnsureData()
            If Not mDirty Then Return
            mDirty = False
            BuildData()
        End Sub

        Private Sub BuildData()
            mEditorCache.Clear()
            mStyleCache.Clear()
            mGroupTextCache.Clear()
            Dim items As New List(Of Object)
            If mList IsNot Nothing Then
                Try
                    For Each o As Object In mList
                        items.Add(o)
                    Next
                Catch ex As Exception
                End Try
            End If
            ' filter
            Dim filters As New List(Of KeyValuePair(Of GridColumn, String))
            For Each kv As KeyValuePair(Of GridColumn, String) In mAutoFilter
                If Not String.IsNullOrEmpty(kv.Value) AndAlso mColumns.Contains(kv.Key) Then filters.Add(kv)
            Next
            Dim findCols As List(Of GridColumn) = DisplayColumns()
            If filters.Count > 0 OrElse mFindText <> "" Then
                Dim kept As New List(Of Object)
                For Each it As Object In items
                    Dim ok As Boolean = True
                    For Each kv As KeyValuePair(Of GridColumn, String) In filters
                        ' Every filtered column, numeric and date columns included, matches when
                        ' its display text contains the auto-filter text, ignoring case. In
                        ' DevExpress, non-text columns by default filter by equality of values.
                        If Not TextMatches(ItemDisplayText(it, kv.Key), kv.Value) Then ok = False : Exit For
                    Next
                    If ok AndAlso mFindText <> "" Then
                        ok = False
                        For Each c As GridColumn In findCols
                            ' The trimmed find text is searched for as one substring in each shown
                            ' column's display text. DevExpress splits find-panel text into
                            ' separate words, which this does not do.
                            If TextMatches(ItemDisplayText(it, c), mFindText) Then ok = True : Exit For
                        Next
                    End If
                    If ok Then kept.Add(it)
                Next
                items = kept
            End If
            ' sort: group columns first, then sorted columns
            Dim groupCols As List(Of GridColumn) = mColumns.GroupedOrdered()
            Dim keys As New List(Of KeyValuePair(Of GridColumn, Boolean))
            For Each c As GridColumn In groupCols
                keys.Add(New KeyValuePair(Of GridColumn, Boolean)(c, c.SortOrder = ColumnSortOrder.Descending))
            Next
            For Each c As GridColumn In mColumns.SortedOrdered()
                keys.Add(New KeyValuePair(Of GridColumn, Boolean)(c, c.SortOrder = ColumnSortOrder.Descending))
            Next
            If keys.Count > 0 Then
                Dim idx As New Dictionary(Of Object, Integer)(New RefComparer())
                For i As Integer = 0 To items.Count - 1
                    idx(items(i)) = i
                Next
                items.Sort(Function(a, b)
                               For Each k As KeyValuePair(Of GridColumn, Boolean) In keys
                                   Dim r As Integer = CompareValues(ItemValue(a, k.Key.FieldName), ItemValue(b, k.Key.FieldName))
                                   If r <> 0 Then Return If(k.Value, -r, r)
                               Next
                               Return idx(a).CompareTo(idx(b))
                           End Function)
            End If
            mData = items
            ' groups
            mGroups = New List(Of GroupNode)
            mRoots = New List(Of GroupNode)
            If groupCols.Count > 0 AndAlso items.Count > 0 Then
                Dim all As New List(Of Integer)
                For i As Integer = 0 To items.Count - 1
                    all.Add(i)
                Next
                mRoots = BuildGroups(all, groupCols, 0)
            End If
            RebuildVisible()
            ' focus follows its row
            If mFocusedItem IsNot Nothing Then
                Dim p As Integer = IndexOfItem(mFocusedItem)
                If p >= 0 Then
                    mFocusedHandle = p
                Else
                    mFocusedItem = Nothing
                End If
            End If
            If mFocusedItem Is Nothing Then
                If mFocusedHandle >= mData.Count OrElse (mFocusedHandle >= 0 AndAlso mFocusedHandle < mData.Count AndAlso Not mVisible.Contains(mFocusedHandle)) OrElse
                   (mFocusedHandle < 0 AndAlso Not IsGroupRow(mFocusedHandle)) Then
                    mFocusedHandle = If(mVisible.Count > 0, mVisible(0), GridControl.InvalidRowHandle)
                End If
                If mFocusedHandle >= 0 AndAlso mFocusedHandle < mData.Count Then mFocusedItem = mData(mFocusedHandle)
            End If
        End Sub

        Private Function IndexOfItem(item As Object) As Integer
            For i As Integer = 0 To mData.Count - 1
                If mData(i) Is item Then Return i
            Next
            Return -1
        End Function

        Private Class RefComparer
            Implements IEqualityComparer(Of Object)
            Public Overloads Function Equals(x As Object, y As Object) As Boolean Implements IEqualityComparer(Of Object).Equals
                Return x Is y
            End Function
            Public Overloads Function GetHashCode(obj As Object) As Integer Implements IEqualityComparer(Of Object).GetHashCode
                Return Runtime.CompilerServices.RuntimeHelpers.GetHashCode(obj)
            End Function
        End Class

        Private Function BuildGroups(hs As List(Of Integer), cols As List(Of GridColumn), level As Integer) As List(Of GroupNode)
            Dim result As New List(Of GroupNode)
            Dim col As GridColumn = cols(level)
            Dim cur As GroupNode = Nothing
            For Each h As Integer In hs
                Dim v As Object = ItemValue(mData(h), col.FieldName)
                If cur Is Nothing OrElse CompareValues(cur.Value, v) <> 0 Then
                    cur = New GroupNode()
                    cur.Column = col
                    cur.Value = v
                    cur.Level = level
                    cur.Expanded = OptionsBehavior.AutoExpandAllGroups
                    mGroups.Add(cur)
                    cur.Handle = -mGroups.Count
                    result.Add(cur)
                End If
                cur.DataHandles.Add(h)
            Next
            If level + 1 < cols.Count Then
                For Each g As GroupNode In result
                    g.Children = BuildGroups(g.DataHandles, cols, level + 1)
                Next
            End If
            Return result
        End Function

        Private Sub RebuildVisible()
            mVisible = New List(Of Integer)
            If mRoots.Count = 0 Then
                For i As Integer = 0 To mData.Count - 1
                    mVisible.Add(i)
                Next
            Else
                AddVisible(mRoots)
            End If
        End Sub

        Private Sub AddVisible(nodes As List(Of GroupNode))
            For Each g As GroupNode In nodes
                mVisible.Add(g.Handle)
                If g.Expanded Then
                    If g.Children.Count > 0 Then
                        AddVisible(g.Children)
                    Else
                        mVisible.AddRange(g.DataHandles)
                    End If
                End If
            Next
        End Sub

        Private Function GetGroup(handle As Integer) As GroupNode
            If handle >= 0 OrElse handle < -mGroups.Count Then Return Nothing
            Return mGroups(-handle - 1)
        End Function

        Friend Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim an As Boolean = a Is Nothing OrElse TypeOf a Is DBNull
            Dim bn As Boolean = b Is Nothing OrElse TypeOf b Is DBNull
            If an AndAlso bn Then Return 0
            If an Then Return -1
            If bn Then Return 1
            Try
                If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return CType(a, IComparable).CompareTo(b)
                If IsNumber(a) AndAlso IsNumber(b) Then Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
            Catch ex As Exception
            End Try
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCultureIgnoreCase)
        End Function

        Private Shared Function IsNumber(v As Object) As Boolean
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.UInt16, TypeCode.UInt32, TypeCode.UInt64, TypeCode.Decimal, TypeCode.Double, TypeCode.Single
                    Return True
            End Select
            Return False
        End Function

        Private Shared Function TextMatches(text As String, filter As String) As Boolean
            If String.IsNullOrEmpty(filter) Then Return True
            Return If(text, "").IndexOf(filter, StringComparison.CurrentCultureIgnoreCase) >= 0
        End Function

        Friend Shared Function ItemValue(item As Object, field As String) As Object
            If item Is Nothing OrElse String.IsNullOrEmpty(field) Then Return Nothing
            Dim drv As DataRowView = TryCast(item, DataRowView)
            If drv IsNot Nothing Then
                If drv.Row.Table.Columns.Contains(field) Then
                    Try
                        Return drv(field)
                    Catch ex As Exception
                        Return Nothing
                    End Try
                End If
                Return Nothing
            End If
            Dim dr As DataRow = TryCast(item, DataRow)
            If dr IsNot Nothing Then
                If dr.Table.Columns.Contains(field) Then Return dr(field)
                Return Nothing
            End If
            Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(item).Find(field, True)
            If pd IsNot Nothing Then Return pd.GetValue(item)
            Return Nothing
        End Function

        Private Shared Sub SetItemValue(item As Object, field As String, value As Object)
            If item Is Nothing OrElse String.IsNullOrEmpty(field) Then Return
            Dim drv As DataRowView = TryCast(item, DataRowView)
            Dim dr As DataRow = If(drv IsNot Nothing, drv.Row, TryCast(item, DataRow))
            If dr IsNot Nothing Then
                If Not dr.Table.Columns.Contains(field) Then Return
                Dim dc As DataColumn = dr.Table.Columns(field)
                dr(field) = ConvertTo(value, dc.DataType)
                Return
            End If
            Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(item).Find(field, True)
            If pd IsNot Nothing AndAlso Not pd.IsReadOnly Then pd.SetValue(item, ConvertTo(value, pd.PropertyType))
        End Sub

        Private Shared Function ConvertTo(value As Object, t As Type) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return DBNull.Value
            If TypeOf value Is String AndAlso CStr(value) = "" AndAlso t IsNot GetType(String) Then Return DBNull.Value
            Dim u As Type = If(Nullable.GetUnderlyingType(t), t)
            If u Is GetType(Object) OrElse u.IsInstanceOfType(value) Then Return value
            Return Convert.ChangeType(value, u)
        End Function

        Private Function ItemDisplayText(item As Object, col As GridColumn) As String
            Return CellText(ItemValue(item, col.FieldName), col)
        End Function

        Private Shared Function CellText(v As Object, col As GridColumn) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            Try
                Return col.DisplayFormat.GetDisplayText(v)
            Catch ex As Exception
                Return Convert.ToString(v)
            End Try
        End Function

#End Region

#Region "Row handles"

        Public ReadOnly Property RowCount As Integer
            Get
                EnsureData()
                Return mVisible.Count
            End Get
        End Property

        Public ReadOnly Property DataRowCount As Integer
            Get
                EnsureData()
                Return mData.Count
            End Get
        End Property

        Public Function IsDataRow(rowHandle As Integer) As Boolean
            EnsureData()
            Return rowHandle >= 0 AndAlso rowHandle < mData.Count
        End Function

        Public Function IsGroupRow(rowHandle As Integer) As Boolean
            EnsureData()
            Return rowHandle < 0 AndAlso rowHandle >= -mGroups.Count
        End Function

        Public Function IsValidRowHandle(rowHandle As Integer) As Boolean
            Return IsDataRow(rowHandle) OrElse IsGroupRow(rowHandle)
        End Function

        ''' <summary>The row's item in the data source (a DataRowView for tables); Nothing for other handles.</summary>
        Public Function GetRow(rowHandle As Integer) As Object
            EnsureData()
            If rowHandle >= 0 AndAlso rowHandle < mData.Count Then Return mData(rowHandle)
            Return Nothing
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim it As Object = GetRow(rowHandle)
            Dim drv As DataRowView = TryCast(it, DataRowView)
            If drv IsNot Nothing Then Return drv.Row
            Return TryCast(it, DataRow)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRow(FocusedRowHandle)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            EnsureData()
            If rowHandle = GridControl.AutoFilterRowHandle Then
                Dim c As GridColumn = mColumns(fieldName)
                If c IsNot Nothing AndAlso mAutoFilter.ContainsKey(c) Then Return mAutoFilter(c)
                Return Nothing
            End If
            If rowHandle >= 0 AndAlso rowHandle < mData.Count Then Return ItemValue(mData(rowHandle), fieldName)
            Dim g As GroupNode = GetGroup(rowHandle)
            If g IsNot Nothing AndAlso g.Column IsNot Nothing AndAlso String.Equals(g.Column.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return g.Value
            Return Nothing
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            If rowHandle = GridControl.AutoFilterRowHandle Then
                If mAutoFilter.ContainsKey(column) Then Return mAutoFilter(column)
                Return Nothing
            End If
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            If rowHandle = GridControl.AutoFilterRowHandle Then Return Convert.ToString(GetRowCellValue(rowHandle, column))
            Return CellText(GetRowCellValue(rowHandle, column.FieldName), column)
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, fieldName As String) As String
            Dim c As GridColumn = mColumns(fieldName)
            If c Is Nothing Then Return Convert.ToString(GetRowCellValue(rowHandle, fieldName))
            Return GetRowCellDisplayText(rowHandle, c)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        ''' <summary>Writes a cell; on the auto-filter row it sets that column's filter text.</summary>
        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            If column Is Nothing Then Return
            If rowHandle = GridControl.AutoFilterRowHandle Then
                SetAutoFilter(column, If(value Is Nothing OrElse TypeOf value Is DBNull, "", Convert.ToString(value)), False)
                Return
            End If
            EnsureData()
            If rowHandle >= 0 AndAlso rowHandle < mData.Count Then
                ' SetRowCellValue here raises no cell-value event: the view declares no
                ' CellValueChanging or CellValueChanged. DevExpress raises CellValueChanged after
                ' a value is set this way.
                SetItemValue(mData(rowHandle), column.FieldName, value)
                MarkDirty()
            End If
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim c As GridColumn = mColumns(fieldName)
            If c IsNot Nothing Then
                SetRowCellValue(rowHandle, c, value)
            ElseIf rowHandle >= 0 Then
                EnsureData()
                If rowHandle < mData.Count Then
                    SetItemValue(mData(rowHandle), fieldName, value)
                    MarkDirty()
                End If
            End If
        End Sub

        Public Property FocusedRowHandle As Integer
            Get
                EnsureData()
                Return mFocusedHandle
            End Get
            Set(value As Integer)
                EnsureData()
                If value = mFocusedHandle Then Return
                ' Focus changes raise no event here, because the view declares no
                ' FocusedRowChanged. DevExpress raises FocusedRowChanged whenever FocusedRowHandle
                ' changes.
                mFocusedHandle = value
                mFocusedItem = If(value >= 0 AndAlso value < mData.Count, mData(value), Nothing)
                ' a focused row inside collapsed groups is shown
                If value >= 0 AndAlso value < mData.Count AndAlso Not mVisible.Contains(value) Then ExpandParents(value)
                SyncFocusToGrid()
            End Set
        End Property

        Public Property FocusedColumn As GridColumn
            Get
                Return mFocusedColumn
            End Get
            Set(value As GridColumn)
                ' The column is only stored. The DataGridView's current cell does not move and no
                ' FocusedColumnChanged event is raised, whereas DevExpress moves cell focus to the
                ' new column.
                mFocusedColumn = value
            End Set
        End Property

        Public ReadOnly Property EditingValue As Object
            Get
                ' This is set only while SetAutoFilter raises ColumnFilterChanged for text typed
                ' into the auto-filter row. At all other times it is Nothing, even while a cell
                ' editor is open. In DevExpress it holds the active in-place editor's current
                ' value.
                Return mEditingValue
            End Get
        End Property

        Public ReadOnly Property EditingValueModified As Boolean
            Get
                ' This is True only during a ColumnFilterChanged raised from the user's
                ' auto-filter edit and False otherwise. It does not track an open cell editor as
                ' the DevExpress property does.
                Return mEditingModified
            End Get
        End Property

        Private Sub ExpandParents(dataHandle As Integer)
            For Each g As GroupNode In mGroups
                If g.DataHandles.Contains(dataHandle) Then g.Expanded = True
            Next
            RebuildVisible()
            RequestDisplay()
        End Sub

#End Region

#Region "Groups"

        Public Function GetRowExpanded(rowHandle As Integer) As Boolean
            EnsureData()
            Dim g As GroupNode = GetGroup(rowHandle)
            Return g IsNot Nothing AndAlso g.Expanded
        End Function

        Public Sub SetRowExpanded(rowHandle As Integer, expanded As Boolean)
            EnsureData()
            Dim g As GroupNode = GetGroup(rowHandle)
            If g Is Nothing OrElse g.Expanded = expanded Then Return
            g.Expanded = expanded
            RebuildVisible()
            RequestDisplay()
        End Sub

        Public Sub ExpandGroupRow(rowHandle As Integer)
            SetRowExpanded(rowHandle, True)
        End Sub

        Public Sub CollapseGroupRow(rowHandle As Integer)
            SetRowExpanded(rowHandle, False)
        End Sub

        Public Sub ExpandGroupLevel(level As Integer)
            SetLevelExpanded(level, True)
        End Sub

        Public Sub CollapseGroupLevel(level As Integer)
            SetLevelExpanded(level, False)
        End Sub

        Private Sub SetLevelExpanded(level As Integer, expanded As Boolean)
            EnsureData()
            For Each g As GroupNode In mGroups
                If level < 0 OrElse g.Level = level Then g.Expanded = expanded
            Next
            RebuildVisible()
            RequestDisplay()
        End Sub

        Public Sub ExpandAllGroups()
            SetLevelExpanded(-1, True)
        End Sub

        Public Sub CollapseAllGroups()
            SetLevelExpanded(-1, False)
        End Sub

        Public Function GetRowLevel(rowHandle As Integer) As Integer
            EnsureData()
            Dim g As GroupNode = GetGroup(rowHandle)
            If g IsNot Nothing Then Return g.Level
            Return mColumns.GroupedOrdered().Count
        End Function

        Public ReadOnly Property GroupCount As Integer
            Get
                Return mColumns.GroupedOrdered().Count
            End Get
        End Property

        Public Sub ClearGrouping()
            Dim had As Boolean = False
            For Each c As GridColumn In mColumns
                If c.GroupIndex >= 0 Then
                    c.SetGroupIndexSilently(-1)
                    had = True
                End If
            Next
            If had Then
                MarkDirty()
                OnGroupingChanged()
            End If
        End Sub

        Public Sub ClearSorting()
            For Each c As GridColumn In mColumns
                If c.GroupIndex < 0 Then c.SetSortSilently(ColumnSortOrder.None, -1)
            Next
            MarkDirty()
        End Sub

        Private Function GroupText(g As GroupNode) As String
            Dim cached As String = Nothing
            If mGroupTextCache.TryGetValue(g.Handle, cached) Then Return cached
            Dim valueText As String = CellText(g.Value, g.Column)
            Dim text As String = g.Column.Caption & ": " & valueText
            For Each s As GridGroupSummaryItem In mGroupSummary
                text &= s.FormatValue(s.Compute(Me, g.DataHandles))
            Next
            Dim info As New GridGroupRowInfo()
            info.RowHandle = g.Handle
            info.Column = g.Column
            info.EditValue = g.Value
            info.Level = g.Level
            info.GroupValueText = valueText
            info.GroupText = text
            Try
                RaiseEvent CustomDrawGroupRow(Me, New RowObjectCustomDrawEventArgs(g.Handle, info))
            Catch ex As Exception
            End Try
            text = If(info.GroupText, "")
            mGroupTextCache(g.Handle) = text
            Return text
        End Function

#End Region

#Region "Selection"

        Public Function GetSelectedRows() As Integer()
            EnsureData()
            Dim l As New List(Of Integer)
            If mOptionsSelection.MultiSelect Then
                For i As Integer = 0 To mData.Count - 1
                    If mSelected.Contains(mData(i)) Then l.Add(i)
                Next
            ElseIf IsValidRowHandle(mFocusedHandle) Then
                l.Add(mFocusedHandle)
            End If
            Return l.ToArray()
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Function IsRowSelected(rowHandle As Integer) As Boolean
            EnsureData()
            If Not mOptionsSelection.MultiSelect Then Return rowHandle = mFocusedHandle
            If rowHandle >= 0 AndAlso rowHandle < mData.Count Then Return mSelected.Contains(mData(rowHandle))
            Dim g As GroupNode = GetGroup(rowHandle)
            If g Is Nothing OrElse g.DataHandles.Count = 0 Then Return False
            For Each h As Integer In g.DataHandles
                If Not mSelected.Contains(mData(h)) Then Return False
            Next
            Return True
        End Function

        Public Sub SelectRow(rowHandle As Integer)
            SetSelected(rowHandle, True)
        End Sub

        Public Sub UnselectRow(rowHandle As Integer)
            SetSelected(rowHandle, False)
        End Sub

        Private Sub SetSelected(rowHandle As Integer, selected As Boolean)
            EnsureData()
            If Not mOptionsSelection.MultiSelect Then
                If selected AndAlso IsValidRowHandle(rowHandle) Then FocusedRowHandle = rowHandle
                Return
            End If
            Dim hs As New List(Of Integer)
            If rowHandle >= 0 AndAlso rowHandle < mData.Count Then
                hs.Add(rowHandle)
            Else
                Dim g As GroupNode = GetGroup(rowHandle)
                If g IsNot Nothing Then hs.AddRange(g.DataHandles)
            End If
            Dim changed As Boolean = False
            For Each h As Integer In hs
                If selected Then
                    If mSelected.Add(mData(h)) Then changed = True
                Else
                    If mSelected.Remove(mData(h)) Then changed = True
                End If
            Next
            If changed Then
                RefreshSelectorCells()
                RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(If(selected, CollectionChangeAction.Add, CollectionChangeAction.Remove), rowHandle))
            End If
        End Sub

        Public Sub ClearSelection()
            If mSelected.Count = 0 Then Return
            mSelected.Clear()
            RefreshSelectorCells()
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle))
        End Sub

        Public Sub SelectAll()
            EnsureData()
            If Not mOptionsSelection.MultiSelect Then Return
            For Each it As Object In mData
                mSelected.Add(it)
            Next
            RefreshSelectorCells()
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle))
        End Sub

#End Region

#Region "Filter"

        Private Sub SetAutoFilter(column As GridColumn, text As String, byUser As Boolean)
            Dim old As String = Nothing
            mAutoFilter.TryGetValue(column, old)
            If If(old, "") = text Then Return
            If text = "" Then mAutoFilter.Remove(column) Else mAutoFilter(column) = text
            MarkDirty()
            If byUser Then
                mEditingValue = text
                mEditingModified = True
                mFocusedColumn = column
            End If
            Try
                RaiseEvent ColumnFilterChanged(Me, EventArgs.Empty)
            Finally
                mEditingValue = Nothing
                mEditingModified = False
            End Try
        End Sub

        ''' <summary>The active filter as text; "" when nothing is filtered.</summary>
        Public ReadOnly Property FilterPanelText As String
            Get
                Dim parts As New List(Of String)
                For Each kv As KeyValuePair(Of GridColumn, String) In mAutoFilter
                    If Not String.IsNullOrEmpty(kv.Value) AndAlso mColumns.Contains(kv.Key) Then
                        parts.Add("Contains([" & kv.Key.Caption & "], '" & kv.Value.Replace("'", "''") & "')")
                    End If
                Next
                Return String.Join(" And ", parts)
            End Get
        End Property

        ''' <summary>The auto-filter row already shows the filter values, so nothing is left to guess.</summary>
        Public Sub GuessAutoFilterRowValuesFromFilter()
            ' DevExpress fills the auto-filter row's cells by reading the active filter criteria.
            ' Here the filter exists only as auto-filter texts, so this method just asks for a
            ' redraw.
            RequestDisplay()
        End Sub

        Public Sub ClearColumnsFilter()
            If mAutoFilter.Count = 0 Then Return
            mAutoFilter.Clear()
            MarkDirty()
            RaiseEvent ColumnFilterChanged(Me, EventArgs.Empty)
        End Sub

#End Region

#Region "Update / refresh"

        Public Sub BeginUpdate()
            mUpdate += 1
        End Sub

        Public Sub EndUpdate()
            If mUpdate > 0 Then mUpdate -= 1
            If mUpdate = 0 Then RequestDisplay()
        End Sub

        Public Sub BeginDataUpdate()
            BeginUpdate()
        End Sub

        Public Sub EndDataUpdate()
            mDirty = True
            EndUpdate()
        End Sub

        Public Sub RefreshData()
            MarkDirty()
        End Sub

        Public Sub RefreshRow(rowHandle As Integer)
            ' The rowHandle argument is ignored. The style and group-text caches are cleared and
            ' the whole grid is repainted from the cell values set during the last RefreshDisplay.
            ' DevExpress instead updates only that row from its data.
            InvalidateGrid()
        End Sub

        Public Sub LayoutChanged()
            RequestDisplay()
        End Sub

        ''' <summary>Sizes the visible columns to their contents.</summary>
        Public Sub BestFitColumns()
            ' In DevExpress, best fit runs at once. Here it is deferred until the next refresh
            ' while no control is attached, a refresh is pending, an update is open or no handle
            ' exists yet. It is skipped entirely when ColumnAutoWidth is on, and widths are
            ' clamped to between 40 and 600 pixels.
            If mControl Is Nothing OrElse mRefreshPending OrElse mUpdate > 0 OrElse Not mControl.IsHandleCreated Then
                mBestFitPending = True
                Return
            End If
            DoBestFit()
        End Sub

        Private Sub DoBestFit()
            mBestFitPending = False
            If mControl Is Nothing Then Return
            Dim g As DataGridView = mControl.Grid
            If mOptionsView.ColumnAutoWidth Then Return
            mBuilding = True
            Try
                For Each dc As DataGridViewColumn In g.Columns
                    Dim c As GridColumn = TryCast(dc.Tag, GridColumn)
                    If c Is Nothing Then Continue For
                    g.AutoResizeColumn(dc.Index, DataGridViewAutoSizeColumnMode.AllCells)
                    dc.Width = Math.Min(Math.Max(dc.Width, 40), 600)
                    c.SetWidthSilently(dc.Width)
                Next
            Catch ex As Exception
            Finally
                mBuilding = False
            End Try
            InvalidateFooter()
        End Sub

        Private Sub RequestDisplay()
            If mControl Is Nothing OrElse mUpdate > 0 OrElse mRefreshPending Then Return
            If Not mControl.IsHandleCreated Then Return
            mRefreshPending = True
            Try
                mControl.BeginInvoke(New MethodInvoker(AddressOf DoDeferredRefresh))
            Catch ex As Exception
                mRefreshPending = False
            End Try
        End Sub

        Private Sub DoDeferredRefresh()
            mRefreshPending = False
            RefreshDisplay()
        End Sub

#End Region

#Region "Drawing into the DataGridView"

        ''' <summary>Columns shown in the rows: visible columns in order, grouped ones only with ShowGroupedColumns.</summary>
        Friend Function DisplayColumns() As List(Of GridColumn)
            Dim l As New List(Of GridColumn)
            For Each c As GridColumn In mColumns.VisibleOrdered()
                If c.GroupIndex >= 0 AndAlso Not mOptionsView.ShowGroupedColumns Then Continue For
                l.Add(c)
            Next
            Return l
        End Function

        Private ReadOnly Property FilterRowOffset As Integer
            Get
                Return If(mOptionsView.ShowAutoFilterRow, 1, 0)
            End Get
        End Property

        Private Function HandleAtGridRow(rowIndex As Integer) As Integer
            If rowIndex < 0 Then Return GridControl.InvalidRowHandle
            If mOptionsView.ShowAutoFilterRow AndAlso rowIndex = 0 Then Return GridControl.AutoFilterRowHandle
            Dim i As Integer = rowIndex - FilterRowOffset
            If i >= 0 AndAlso i < mVisible.Count Then Return mVisible(i)
            Return GridControl.InvalidRowHandle
        End Function

        Private Function GridRowOfHandle(handle As Integer) As Integer
            If handle = GridControl.AutoFilterRowHandle Then Return If(mOptionsView.ShowAutoFilterRow, 0, -1)
            Dim i As Integer = mVisible.IndexOf(handle)
            If i < 0 Then Return -1
            Return i + FilterRowOffset
        End Function

        Friend Sub RefreshDisplay()
            If mControl Is Nothing OrElse mUpdate > 0 Then Return
            EnsureData()
            mStyleCache.Clear()
            mGroupTextCache.Clear()
            Dim g As DataGridView = mControl.Grid
            If g.IsCurrentCellInEditMode Then
                Try
                    g.EndEdit()
                Catch ex As Exception
                End Try
                If mDirty Then EnsureData()
            End If
            mBuilding = True
            Try
                Dim cols As List(Of GridColumn) = DisplayColumns()
                Dim firstRow As Integer = If(g.FirstDisplayedScrollingRowIndex >= 0, g.FirstDisplayedScrollingRowIndex, 0)
                g.SuspendLayout()
                g.Rows.Clear()
                g.Columns.Clear()
                g.AutoSizeColumnsMode = If(mOptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                g.RowHeadersVisible = mOptionsView.ShowIndicator
                g.ColumnHeadersVisible = mOptionsView.ShowColumnHeaders
                g.ReadOnly = False
                If CheckBoxSelection Then
                    Dim sc As New DataGridViewCheckBoxColumn()
                    sc.Name = SelectorName
                    sc.HeaderText = ""
                    sc.Width = If(mOptionsSelection.CheckBoxSelectorColumnWidth > 0, mOptionsSelection.CheckBoxSelectorColumnWidth, 30)
                    sc.MinimumWidth = 20
                    sc.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                    sc.Resizable = DataGridViewTriState.False
                    sc.SortMode = DataGridViewColumnSortMode.NotSortable
                    sc.Frozen = False
                    g.Columns.Add(sc)
                End If
                For Each c As GridColumn In cols
                    Dim dc As DataGridViewColumn
                    If c.ColumnType Is GetType(Boolean) AndAlso c.ColumnEdit Is Nothing Then
                        dc = New DataGridViewCheckBoxColumn()
                    Else
                        dc = New DataGridViewTextBoxColumn()
                    End If
                    dc.Name = "col_" & mColumns.IndexOf(c)
                    dc.HeaderText = c.Caption
                    dc.Tag = c
                    dc.MinimumWidth = 10
                    dc.Width = c.Width
                    dc.FillWeight = Math.Max(1, c.Width)
                    dc.SortMode = DataGridViewColumnSortMode.Programmatic
                    If c.SortOrder = ColumnSortOrder.Ascending Then
                        dc.HeaderCell.SortGlyphDirection = SortOrder.Ascending
                    ElseIf c.SortOrder = ColumnSortOrder.Descending Then
                        dc.HeaderCell.SortGlyphDirection = SortOrder.Descending
                    End If
                    If c.OptionsColumn.FixedWidth OrElse Not c.OptionsColumn.AllowSize Then dc.Resizable = DataGridViewTriState.False
                    If mOptionsView.RowAutoHeight Then dc.DefaultCellStyle.WrapMode = DataGridViewTriState.True
                    g.Columns.Add(dc)
                Next
                Dim rows As New List(Of DataGridViewRow)
                If mOptionsView.ShowAutoFilterRow Then
                    Dim fr As New DataGridViewRow()
                    fr.CreateCells(g)
                    For Each dc As DataGridViewColumn In g.Columns
                        Dim c As GridColumn = TryCast(dc.Tag, GridColumn)
                        If c IsNot Nothing AndAlso TypeOf dc Is DataGridViewTextBoxColumn AndAlso mAutoFilter.ContainsKey(c) Then fr.Cells(dc.Index).Value = mAutoFilter(c)
                    Next
                    ' The auto-filter row always has this fixed pale background and stays frozen
                    ' at the top.
                    fr.DefaultCellStyle.BackColor = Color.FromArgb(250, 250, 235)
                    fr.Frozen = True
                    rows.Add(fr)
                End If
                For Each h As Integer In mVisible
                    Dim r As New DataGridViewRow()
                    r.CreateCells(g)
                    If h >= 0 Then
                        Dim item As Object = mData(h)
                        For Each dc As DataGridViewColumn In g.Columns
                            Dim c As GridColumn = TryCast(dc.Tag, GridColumn)
                            If c Is Nothing Then
                                r.Cells(dc.Index).Value = mSelected.Contains(item)
                            ElseIf TypeOf dc Is DataGridViewCheckBoxColumn Then
                                Dim v As Object = ItemValue(item, c.FieldName)
                                r.Cells(dc.Index).Value = (TypeOf v Is Boolean AndAlso CBool(v))
                            Else
                                r.Cells(dc.Index).Value = ItemDisplayText(item, c)
                            End If
                        Next
                    Else
                        r.DefaultCellStyle.BackColor = Color.Gainsboro
                        r.DefaultCellStyle.Font = New Font(g.Font, FontStyle.Bold)
                    End If
                    rows.Add(r)
                Next
                g.Rows.AddRange(rows.ToArray())
                ' focus
                Dim fi As Integer = GridRowOfHandle(mFocusedHandle)
                If fi >= 0 AndAlso fi < g.Rows.Count AndAlso g.Columns.Count > 0 Then
                    Dim colIdx As Integer = FirstFocusableColumn(g)
                    g.CurrentCell = g.Rows(fi).Cells(colIdx)
                Else
                    g.CurrentCell = Nothing
                End If
                If firstRow > 0 AndAlso firstRow < g.Rows.Count Then
                    Try
                        g.FirstDisplayedScrollingRowIndex = firstRow
                    Catch ex As Exception
                    End Try
                End If
                g.ResumeLayout()
                UpdatePanels()
            Catch ex As Exception
                Debug.WriteLine("GridView.RefreshDisplay: " & ex.Message)
            Finally
                mBuilding = False
            End Try
            If mBestFitPending Then DoBestFit()
            InvalidateFooter()
        End Sub

        ''' <summary>The shown column with the lowest display index.</summary>
        Private Shared Function FirstShownColumn(g As DataGridView) As DataGridViewColumn
            Dim first As DataGridViewColumn = Nothing
            For Each dc As DataGridViewColumn In g.Columns
                If dc.Visible AndAlso (first Is Nothing OrElse dc.DisplayIndex < first.DisplayIndex) Then first = dc
            Next
            Return first
        End Function

        Private Function FirstFocusableColumn(g As DataGridView) As Integer
            For Each dc As DataGridViewColumn In g.Columns
                If dc.Name <> SelectorName AndAlso dc.Visible Then Return dc.Index
            Next
            Return 0
        End Function

        Private Sub UpdatePanels()
            Dim grouped As List(Of GridColumn) = mColumns.GroupedOrdered()
            Dim findVisible As Boolean = OptionsFind.AllowFindPanel AndAlso (OptionsFind.AlwaysVisible OrElse mControl.FindBox.Visible)
            mControl.FindBox.Visible = findVisible
            mControl.TopPanel.Visible = mOptionsView.ShowGroupPanel OrElse findVisible
            If grouped.Count > 0 Then
                Dim names As New List(Of String)
                For Each c As GridColumn In grouped
                    names.Add(c.Caption)
                Next
                mControl.GroupLabel.Text = "  " & String.Join("  >  ", names)
            Else
                mControl.GroupLabel.Text = "  " & If(mGroupPanelText <> "", mGroupPanelText, GridLocalizer.Text(GridStringId.GridGroupPanelText))
            End If
            mControl.FooterPanel.Visible = mOptionsView.ShowFooter
        End Sub

        Private Sub RefreshSelectorCells()
            If mControl Is Nothing OrElse mRefreshPending Then Return
            Dim g As DataGridView = mControl.Grid
            If Not g.Columns.Contains(SelectorName) Then Return
            Dim ci As Integer = g.Columns(SelectorName).Index
            mBuilding = True
            Try
                For ri As Integer = 0 To g.Rows.Count - 1
                    Dim h As Integer = HandleAtGridRow(ri)
                    If h >= 0 AndAlso h < mData.Count Then g.Rows(ri).Cells(ci).Value = mSelected.Contains(mData(h))
                Next
            Finally
                mBuilding = False
            End Try
            g.Invalidate()
        End Sub

        Private Sub SyncFocusToGrid()
            If mControl Is Nothing OrElse mRefreshPending Then Return
            Dim g As DataGridView = mControl.Grid
            Dim ri As Integer = GridRowOfHandle(mFocusedHandle)
            If ri < 0 OrElse ri >= g.Rows.Count OrElse g.Columns.Count = 0 Then
                RequestDisplay()
                Return
            End If
            mBuilding = True
            Try
                Dim ci As Integer = If(g.CurrentCell IsNot Nothing, g.CurrentCell.ColumnIndex, FirstFocusableColumn(g))
                g.CurrentCell = g.Rows(ri).Cells(ci)
            Catch ex As Exception
            Finally
                mBuilding = False
            End Try
        End Sub

        ''' <summary>The editor of a cell: the column's ColumnEdit, or what CustomRowCellEdit chooses.</summary>
        Private Function CellEditor(handle As Integer, col As GridColumn) As RepositoryItem
            If handle < 0 Then Return Nothing
            Dim key As String = handle & "|" & mColumns.IndexOf(col)
            Dim ri As RepositoryItem = Nothing
            If mEditorCache.TryGetValue(key, ri) Then Return ri
            ri = col.ColumnEdit
            Dim e As New CustomRowCellEditEventArgs(handle, col, ri)
            Try
                RaiseEvent CustomRowCellEdit(Me, e)
                ri = e.RepositoryItem
            Catch ex As Exception
            End Try
            mEditorCache(key) = ri
            Return ri
        End Function

        Private Shared Function VisibleButtons(be As RepositoryItemButtonEdit) As List(Of EditorButton)
            Dim l As New List(Of EditorButton)
            For Each b As EditorButton In be.Buttons
                If b IsNot Nothing AndAlso b.Visible Then l.Add(b)
            Next
            Return l
        End Function

        Private Shared Function ButtonWidth(b As EditorButton) As Integer
            Dim img As Image = ButtonImage(b)
            If img IsNot Nothing Then Return img.Width + 6
            If b.Width > 0 Then Return b.Width
            If Not String.IsNullOrEmpty(b.Caption) Then Return TextRenderer.MeasureText(b.Caption, SystemFonts.DefaultFont).Width + 10
            Return 20
        End Function

        Private Shared Function ButtonImage(b As EditorButton) As Image
            If b.Image IsNot Nothing Then Return b.Image
            If b.ImageOptions IsNot Nothing Then Return b.ImageOptions.Image
            Return Nothing
        End Function

        ''' <summary>Rectangles of the buttons of an in-cell button editor, right-aligned in the cell.</summary>
        Private Shared Function ButtonRects(be As RepositoryItemButtonEdit, cell As Rectangle) As List(Of KeyValuePair(Of EditorButton, Rectangle))
            Dim l As New List(Of KeyValuePair(Of EditorButton, Rectangle))
            Dim right As Integer = cell.Right - 1
            Dim btns As List(Of EditorButton) = VisibleButtons(be)
            Dim onlyGlyphs As Boolean = be.TextEditStyle = TextEditStyles.DisableTextEditor OrElse be.TextEditStyle = TextEditStyles.HideTextEditor
            If onlyGlyphs AndAlso btns.Count = 1 Then
                Dim w As Integer = Math.Min(ButtonWidth(btns(0)), cell.Width - 2)
                l.Add(New KeyValuePair(Of EditorButton, Rectangle)(btns(0), New Rectangle(cell.X + (cell.Width - w) \ 2, cell.Y + 1, w, cell.Height - 3)))
                Return l
            End If
            For i As Integer = btns.Count - 1 To 0 Step -1
                Dim w As Integer = ButtonWidth(btns(i))
                Dim r As New Rectangle(right - w, cell.Y + 1, w, cell.Height - 3)
                l.Insert(0, New KeyValuePair(Of EditorButton, Rectangle)(btns(i), r))
                right -= w + 1
            Next
            Return l
        End Function

        Private Sub Grid_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If mBuilding OrElse e.RowIndex < 0 Then Return
            Dim g As DataGridView = CType(sender, DataGridView)
            Dim h As Integer = HandleAtGridRow(e.RowIndex)
            If h = GridControl.AutoFilterRowHandle AndAlso e.ColumnIndex >= 0 AndAlso g.Columns(e.ColumnIndex).Name = SelectorName Then
                e.PaintBackground(e.ClipBounds, False)
                e.Paint(e.ClipBounds, DataGridViewPaintParts.Border)
                e.Handled = True
                Return
            End If
            If h = GridControl.AutoFilterRowHandle OrElse h = GridControl.InvalidRowHandle Then Return
            If h < 0 Then
                ' group row: every cell paints its slice of the row-wide band (box and text drawn from the row's left)
                If e.ColumnIndex < 0 Then Return
                e.Handled = True
                Dim grp As GroupNode = GetGroup(h)
                If grp Is Nothing Then Return
                Dim first As DataGridViewColumn = FirstShownColumn(g)
                Dim rowLeft As Integer = If(g.RowHeadersVisible, g.RowHeadersWidth, 0)
                If first IsNot Nothing Then
                    Dim fr As Rectangle = g.GetColumnDisplayRectangle(first.Index, False)
                    If fr.Width > 0 Then rowLeft = fr.X
                End If
                Dim rowRect As New Rectangle(rowLeft, e.CellBounds.Y, Math.Max(g.ClientSize.Width - rowLeft, 1), e.CellBounds.Height)
                Dim saved As Region = e.Graphics.Clip
                e.Graphics.SetClip(e.CellBounds)
                ' Group rows are always painted Gainsboro, with black bold text and a plus/minus
                ' box. No appearance setting of the view is consulted, unlike DevExpress, whose
                ' group-row appearance is configurable.
                Using b As New SolidBrush(Color.Gainsboro)
                    e.Graphics.FillRectangle(b, e.CellBounds)
                End Using
                e.Graphics.DrawLine(Pens.Silver, e.CellBounds.Left, rowRect.Bottom - 1, e.CellBounds.Right, rowRect.Bottom - 1)
                Dim indent As Integer = rowRect.X + 4 + grp.Level * 14
                Dim box As New Rectangle(indent, rowRect.Y + (rowRect.Height - 9) \ 2, 9, 9)
                e.Graphics.FillRectangle(Brushes.White, box)
                e.Graphics.DrawRectangle(Pens.Gray, box)
                e.Graphics.DrawLine(Pens.Black, box.X + 2, box.Y + 4, box.X + 7, box.Y + 4)
                If Not grp.Expanded Then e.Graphics.DrawLine(Pens.Black, box.X + 4, box.Y + 2, box.X + 4, box.Y + 7)
                Dim textRect As New Rectangle(box.Right + 6, rowRect.Y, rowRect.Right - box.Right - 6, rowRect.Height)
                Using f As New Font(g.Font, FontStyle.Bold)
                    TextRenderer.DrawText(e.Graphics, GroupText(grp), f, textRect, Color.Black, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
                End Using
                e.Graphics.Clip = saved
                Return
            End If
            If e.ColumnIndex < 0 Then Return
            Dim col As GridColumn = TryCast(g.Columns(e.ColumnIndex).Tag, GridColumn)
            If col Is Nothing Then Return
            Dim be As RepositoryItemButtonEdit = TryCast(CellEditor(h, col), RepositoryItemButtonEdit)
            If be Is Nothing Then Return
            e.PaintBackground(e.ClipBounds, g.Rows(e.RowIndex).Selected)
            Dim rects As List(Of KeyValuePair(Of EditorButton, Rectangle)) = ButtonRects(be, e.CellBounds)
            If be.TextEditStyle <> TextEditStyles.HideTextEditor AndAlso rects.Count > 0 Then
                Dim textRect As New Rectangle(e.CellBounds.X + 2, e.CellBounds.Y, rects(0).Value.X - e.CellBounds.X - 3, e.CellBounds.Height)
                Dim fore As Color = If(g.Rows(e.RowIndex).Selected, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor)
                TextRenderer.DrawText(e.Graphics, Convert.ToString(e.FormattedValue), e.CellStyle.Font, textRect, fore, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            End If
            For Each kv As KeyValuePair(Of EditorButton, Rectangle) In rects
                Dim img As Image = ButtonImage(kv.Key)
                If img IsNot Nothing Then
                    Dim ir As New Rectangle(kv.Value.X + (kv.Value.Width - img.Width) \ 2, kv.Value.Y + (kv.Value.Height - img.Height) \ 2, img.Width, img.Height)
                    If ir.Height > kv.Value.Height Then ir = New Rectangle(kv.Value.X, kv.Value.Y, kv.Value.Width, kv.Value.Height)
                    If kv.Key.Enabled Then
                        e.Graphics.DrawImage(img, ir)
                    Else
                        ControlPaint.DrawImageDisabled(e.Graphics, img, ir.X, ir.Y, Color.Transparent)
                    End If
                Else
                    ControlPaint.DrawButton(e.Graphics, kv.Value, If(kv.Key.Enabled, ButtonState.Normal, ButtonState.Inactive))
                    TextRenderer.DrawText(e.Graphics, If(String.IsNullOrEmpty(kv.Key.Caption), "...", kv.Key.Caption), e.CellStyle.Font, kv.Value, If(kv.Key.Enabled, Color.Black, Color.Gray), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                End If
            Next
            e.Paint(e.ClipBounds, DataGridViewPaintParts.Border)
            e.Handled = True
        End Sub

        Private Sub Grid_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If mBuilding OrElse e.RowIndex < 0 Then Return
            Dim h As Integer = HandleAtGridRow(e.RowIndex)
            If h < 0 Then Return
            Dim ap As AppearanceObject = RowAppearance(h)
            If ap Is Nothing Then Return
            If ap.BackColor <> Color.Empty AndAlso ap.BackColor <> Color.Transparent Then e.CellStyle.BackColor = ap.BackColor
            If ap.ForeColor <> Color.Empty Then e.CellStyle.ForeColor = ap.ForeColor
        End Sub

        ''' <summary>The row's colours from the format rules and the RowStyle event (cached until the rows change).</summary>
        Private Function RowAppearance(h As Integer) As AppearanceObject
            Dim ap As AppearanceObject = Nothing
            If mStyleCache.TryGetValue(h, ap) Then Return ap
            ap = New AppearanceObject()
            Dim item As Object = If(h >= 0 AndAlso h < mData.Count, mData(h), Nothing)
            For Each rule As GridFormatRule In mFormatRules
                If rule Is Nothing OrElse Not rule.Enabled OrElse rule.Rule Is Nothing OrElse Not rule.ApplyToRow Then Continue For
                If RuleHolds(rule.Rule, item, rule.Column) Then ApplyPredefined(rule.Rule.PredefinedName, ap)
            Next
            Try
                RaiseEvent RowStyle(Me, New RowStyleEventArgs(h, ap))
            Catch ex As Exception
            End Try
            mStyleCache(h) = ap
            Return ap
        End Function

        Private Shared ReadOnly sCondition As New System.Text.RegularExpressions.Regex("^\s*\[([^\]]+)\]\s*(=|==|<>|!=|>=|<=|>|<)\s*(.+?)\s*$")

        ''' <summary>
        ''' Only an Expression of the form "[Field] op literal" is understood here. Any other
        ''' criteria text makes the rule fail. A rule without an Expression always tests equality
        ''' with Value1 and ignores the rule's Condition. DevExpress evaluates the full criteria
        ''' language and honours Condition, including ranges that use Value2.
        ''' </summary>
        Private Function RuleHolds(rule As DevExpress.XtraEditors.FormatConditionRuleValue, item As Object, col As GridColumn) As Boolean
            If item Is Nothing Then Return False
            Dim field As String, op As String, rhs As Object
            If Not String.IsNullOrEmpty(rule.Expression) Then
                Dim m As System.Text.RegularExpressions.Match = sCondition.Match(rule.Expression)
                If Not m.Success Then Return False
                field = m.Groups(1).Value
                op = m.Groups(2).Value
                Dim t As String = m.Groups(3).Value
                If t.Length >= 2 AndAlso t.StartsWith("'") AndAlso t.EndsWith("'") Then
                    rhs = t.Substring(1, t.Length - 2)
                Else
                    Dim d As Decimal
                    If Decimal.TryParse(t, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then rhs = d Else rhs = t
                End If
            ElseIf col IsNot Nothing Then
                field = col.FieldName
                op = "="
                rhs = rule.Value1
            Else
                Return False
            End If
            Dim r As Integer = CompareValues(ItemValue(item, field), rhs)
            Select Case op
                Case "=", "==" : Return r = 0
                Case "<>", "!=" : Return r <> 0
                Case ">" : Return r > 0
                Case "<" : Return r < 0
                Case ">=" : Return r >= 0
                Case "<=" : Return r <= 0
            End Select
            Return False
        End Function

        ''' <summary>
        ''' DevExpress gives each predefined format its own appearance. Here only the first colour
        ''' word found in the name picks the colours, checked in the order red, yellow, green. Any
        ''' other name leaves the appearance unchanged.
        ''' </summary>
        Private Shared Sub ApplyPredefined(name As String, ap As AppearanceObject)
            Dim n As String = If(name, "").ToLowerInvariant()
            If n.Contains("red") Then
                ap.BackColor = Color.FromArgb(255, 199, 206) : ap.ForeColor = Color.FromArgb(156, 0, 6)
            ElseIf n.Contains("yellow") Then
                ap.BackColor = Color.FromArgb(255, 235, 156) : ap.ForeColor = Color.FromArgb(156, 87, 0)
            ElseIf n.Contains("green") Then
                ap.BackColor = Color.FromArgb(198, 239, 206) : ap.ForeColor = Color.FromArgb(0, 97, 0)
            End If
        End Sub

#End Region

#Region "Mouse, keyboard and editing"

        ''' <summary>What lies under a point given in the GridControl's client coordinates.</summary>
        Public Function CalcHitInfo(pt As Point) As GridHitInfo
            Dim hi As New GridHitInfo()
            hi.HitPoint = pt
            If mControl Is Nothing Then Return hi
            EnsureData()
            Dim g As DataGridView = mControl.Grid
            Dim gp As Point = g.PointToClient(mControl.PointToScreen(pt))
            Dim ht As DataGridView.HitTestInfo = g.HitTest(gp.X, gp.Y)
            Select Case ht.Type
                Case DataGridViewHitTestType.Cell, DataGridViewHitTestType.RowHeader
                    Dim h As Integer = HandleAtGridRow(ht.RowIndex)
                    If h = GridControl.InvalidRowHandle Then Return hi
                    hi.RowHandle = h
                    If ht.ColumnIndex >= 0 Then hi.Column = TryCast(g.Columns(ht.ColumnIndex).Tag, GridColumn)
                    If IsGroupRow(h) Then
                        hi.HitTest = GridHitTest.GroupRow
                    ElseIf ht.Type = DataGridViewHitTestType.RowHeader Then
                        hi.HitTest = GridHitTest.RowIndicator
                    Else
                        hi.HitTest = GridHitTest.RowCell
                    End If
                Case DataGridViewHitTestType.ColumnHeader
                    hi.HitTest = GridHitTest.Column
                    If ht.ColumnIndex >= 0 Then hi.Column = TryCast(g.Columns(ht.ColumnIndex).Tag, GridColumn)
                Case DataGridViewHitTestType.None
                    hi.HitTest = GridHitTest.EmptyRow
            End Select
            Return hi
        End Function

        Private Function GridPointToControl(g As DataGridView, p As Point) As Point
            Return mControl.PointToClient(g.PointToScreen(p))
        End Function

        Private Sub Grid_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If mBuilding Then Return
            Dim g As DataGridView = CType(sender, DataGridView)
            If e.RowIndex < 0 Then
                If e.ColumnIndex < 0 Then Return
                Dim hc As GridColumn = TryCast(g.Columns(e.ColumnIndex).Tag, GridColumn)
                If e.Button = MouseButtons.Left Then
                    If hc Is Nothing Then
                        If CheckBoxSelection Then
                            If SelectedRowsCount = DataRowCount Then ClearSelection() Else SelectAll()
                        End If
                    ElseIf OptionsCustomization.AllowSort Then
                        Dim newOrder As ColumnSortOrder = If(hc.SortOrder = ColumnSortOrder.Ascending, ColumnSortOrder.Descending, ColumnSortOrder.Ascending)
                        ' Shift+click adds the column to the current sort; a plain click replaces
                        ' it. A Ctrl+click gets no special handling and also toggles the sort
                        ' order, whereas in DevExpress Ctrl+click clears that column's sorting.
                        If hc.GroupIndex < 0 AndAlso (Control.ModifierKeys And Keys.Shift) = 0 Then
                            For Each c As GridColumn In mColumns
                                If c IsNot hc AndAlso c.GroupIndex < 0 Then c.SetSortSilently(ColumnSortOrder.None, -1)
                            Next
                        End If
                        hc.SortOrder = newOrder
                    End If
                ElseIf e.Button = MouseButtons.Right AndAlso hc IsNot Nothing AndAlso OptionsMenu.EnableColumnMenu Then
                    ShowColumnMenu(g, hc, e)
                End If
                Return
            End If
            Dim h As Integer = HandleAtGridRow(e.RowIndex)
            If h = GridControl.InvalidRowHandle Then Return
            Dim col As GridColumn = If(e.ColumnIndex >= 0, TryCast(g.Columns(e.ColumnIndex).Tag, GridColumn), Nothing)
            If h = GridControl.AutoFilterRowHandle Then
                If e.Button = MouseButtons.Left AndAlso col IsNot Nothing AndAlso e.ColumnIndex >= 0 AndAlso TypeOf g.Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn Then
                    g.CurrentCell = g.Rows(e.RowIndex).Cells(e.ColumnIndex)
                    g.BeginEdit(True)
                End If
                If e.Button = MouseButtons.Right Then ShowRowMenu(g, e, h, col)
                Return
            End If
            If h <> mFocusedHandle Then
                mFocusedHandle = h
                mFocusedItem = If(h >= 0, mData(h), Nothing)
            End If
            If col IsNot Nothing Then mFocusedColumn = col
            If e.Button = MouseButtons.Left Then
                If h < 0 Then
                    If e.ColumnIndex >= 0 AndAlso e.X < 24 + GetGroup(h).Level * 14 AndAlso g.Columns(e.ColumnIndex) Is FirstShownColumn(g) Then
                        SetRowExpanded(h, Not GetRowExpanded(h))
                    ElseIf e.ColumnIndex >= 0 AndAlso g.Columns(e.ColumnIndex).Name = SelectorName Then
                        SetSelected(h, Not IsRowSelected(h))
                    End If
                ElseIf e.ColumnIndex >= 0 AndAlso g.Columns(e.ColumnIndex).Name = SelectorName Then
                    SetSelected(h, Not IsRowSelected(h))
                ElseIf col IsNot Nothing Then
                    Dim be As RepositoryItemButtonEdit = TryCast(CellEditor(h, col), RepositoryItemButtonEdit)
                    If be IsNot Nothing Then
                        Dim cellRect As Rectangle = g.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
                        Dim p As New Point(cellRect.X + e.X, cellRect.Y + e.Y)
                        For Each kv As KeyValuePair(Of EditorButton, Rectangle) In ButtonRects(be, cellRect)
                            If kv.Value.Contains(p) AndAlso kv.Key.Enabled Then
                                be.RaiseButtonClick(be, New ButtonPressedEventArgs(kv.Key))
                                Exit For
                            End If
                        Next
                        ' A click on the cell's editor is a Click of the editor too.
                        be.RaiseClick(be, EventArgs.Empty)
                    End If
                End If
            End If
            Dim cp As Point = GridPointToControl(g, g.PointToClient(Cursor.Position))
            Dim me2 As New MouseEventArgs(e.Button, e.Clicks, cp.X, cp.Y, 0)
            RaiseEvent RowClick(Me, New RowClickEventArgs(me2, h, CalcHitInfo(cp)))
            RaiseEvent Click(Me, New DXMouseEventArgs(e.Button, e.Clicks, cp.X, cp.Y, 0))
            If e.Button = MouseButtons.Right Then ShowRowMenu(g, e, h, col)
        End Sub

        Private Sub ShowRowMenu(g As DataGridView, e As DataGridViewCellMouseEventArgs, h As Integer, col As GridColumn)
            Dim cp As Point = GridPointToControl(g, g.PointToClient(Cursor.Position))
            Dim hi As GridHitInfo = CalcHitInfo(cp)
            Dim menu As New GridViewMenu(Me)
            Dim args As New PopupMenuShowingEventArgs(menu, hi, If(IsGroupRow(h), GridMenuType.Group, GridMenuType.Row))
            RaiseEvent PopupMenuShowing(Me, args)
            If args.Allow AndAlso args.Menu IsNot Nothing Then args.Menu.ShowAt(g, g.PointToClient(Cursor.Position))
        End Sub

        Private Sub ShowColumnMenu(g As DataGridView, col As GridColumn, e As DataGridViewCellMouseEventArgs)
            Dim cp As Point = GridPointToControl(g, g.PointToClient(Cursor.Position))
            Dim menu As New GridViewMenu(Me)
            If OptionsCustomization.AllowSort Then
                AddMenu(menu, GridStringId.MenuColumnSortAscending, Sub() SortBy(col, ColumnSortOrder.Ascending), False)
                AddMenu(menu, GridStringId.MenuColumnSortDescending, Sub() SortBy(col, ColumnSortOrder.Descending), False)
                AddMenu(menu, GridStringId.MenuColumnClearSorting, Sub() SortBy(col, ColumnSortOrder.None), False)
            End If
            If OptionsCustomization.AllowGroup AndAlso col.OptionsColumn.AllowGroup <> DefaultBoolean.False Then
                If col.GroupIndex < 0 Then
                    AddMenu(menu, GridStringId.MenuColumnGroup, Sub() col.GroupIndex = mColumns.GroupedOrdered().Count, True)
                Else
                    AddMenu(menu, GridStringId.MenuColumnUnGroup, Sub() col.GroupIndex = -1, True)
                End If
            End If
            If mColumns.GroupedOrdered().Count > 0 Then
                AddMenu(menu, GridStringId.MenuGroupPanelFullExpand, Sub() ExpandAllGroups(), True)
                AddMenu(menu, GridStringId.MenuGroupPanelFullCollapse, Sub() CollapseAllGroups(), False)
                AddMenu(menu, GridStringId.MenuGroupPanelClearGrouping, Sub() ClearGrouping(), False)
            End If
            AddMenu(menu, GridStringId.MenuColumnBestFit, Sub() BestFitColumns(), True)
            If OptionsFind.AllowFindPanel Then AddMenu(menu, GridStringId.MenuColumnFindFilterShow, Sub() ShowFindPanel(), False)
            Dim hi As New GridHitInfo()
            hi.HitPoint = cp
            hi.HitTest = GridHitTest.Column
            hi.Column = col
            Dim args As New PopupMenuShowingEventArgs(menu, hi, GridMenuType.Column)
            RaiseEvent PopupMenuShowing(Me, args)
            If args.Allow AndAlso args.Menu IsNot Nothing Then args.Menu.ShowAt(g, g.PointToClient(Cursor.Position))
        End Sub

        Private Shared Sub AddMenu(menu As GridViewMenu, id As GridStringId, action As Action, beginGroup As Boolean)
            Dim it As New DevExpress.Utils.Menu.DXMenuItem(GridLocalizer.Text(id))
            it.BeginGroup = beginGroup
            AddHandler it.Click, Sub(s, ev) action()
            menu.Items.Add(it)
        End Sub

        Private Sub SortBy(col As GridColumn, order As ColumnSortOrder)
            If col.GroupIndex < 0 AndAlso order <> ColumnSortOrder.None Then
                For Each c As GridColumn In mColumns
                    If c IsNot col AndAlso c.GroupIndex < 0 Then c.SetSortSilently(ColumnSortOrder.None, -1)
                Next
            End If
            col.SortOrder = order
        End Sub

        Private Sub ShowFindPanel()
            If mControl Is Nothing Then Return
            mControl.FindBox.Visible = True
            mControl.TopPanel.Visible = True
            mControl.FindBox.Focus()
        End Sub

        Private Sub Grid_MouseDoubleClick(sender As Object, e As MouseEventArgs)
            If mBuilding Then Return
            Dim g As DataGridView = CType(sender, DataGridView)
            Dim cp As Point = GridPointToControl(g, e.Location)
            Dim args As New DXMouseEventArgs(e.Button, e.Clicks, cp.X, cp.Y, e.Delta)
            Dim hi As GridHitInfo = CalcHitInfo(cp)
            If hi.InRow AndAlso hi.RowHandle <> GridControl.AutoFilterRowHandle AndAlso hi.RowHandle <> mFocusedHandle Then
                mFocusedHandle = hi.RowHandle
                mFocusedItem = If(hi.RowHandle >= 0, mData(hi.RowHandle), Nothing)
            End If
            RaiseEvent DoubleClick(Me, args)
            If Not args.Handled AndAlso hi.InGroupRow Then SetRowExpanded(hi.RowHandle, Not GetRowExpanded(hi.RowHandle))
        End Sub

        Private Sub Grid_MouseUp(sender As Object, e As MouseEventArgs)
            If mBuilding OrElse e.Button <> MouseButtons.Right Then Return
            Dim g As DataGridView = CType(sender, DataGridView)
            If g.HitTest(e.X, e.Y).Type <> DataGridViewHitTestType.None Then Return
            Dim cp As Point = GridPointToControl(g, e.Location)
            Dim menu As New GridViewMenu(Me)
            Dim args As New PopupMenuShowingEventArgs(menu, CalcHitInfo(cp), GridMenuType.User)
            RaiseEvent PopupMenuShowing(Me, args)
            If args.Allow AndAlso args.Menu IsNot Nothing Then args.Menu.ShowAt(g, e.Location)
        End Sub

        Private Sub Grid_CurrentCellChanged(sender As Object, e As EventArgs)
            If mBuilding Then Return
            Dim g As DataGridView = CType(sender, DataGridView)
            If g.CurrentCell Is Nothing Then Return
            Dim h As Integer = HandleAtGridRow(g.CurrentCell.RowIndex)
            Dim col As GridColumn = TryCast(g.Columns(g.CurrentCell.ColumnIndex).Tag, GridColumn)
            If col IsNot Nothing Then mFocusedColumn = col
            If h = GridControl.AutoFilterRowHandle OrElse h = GridControl.InvalidRowHandle Then Return
            mFocusedHandle = h
            mFocusedItem = If(h >= 0 AndAlso h < mData.Count, mData(h), Nothing)
        End Sub

        Private Function CanEditCell(h As Integer, col As GridColumn) As Boolean
            If col Is Nothing OrElse h < 0 Then Return False
            If Not OptionsBehavior.Editable OrElse OptionsBehavior.ReadOnly Then Return False
            If Not col.OptionsColumn.AllowEdit OrElse col.OptionsColumn.ReadOnly Then Return False
            Dim ri As RepositoryItem = CellEditor(h, col)
            ' Columns with a button editor can never be edited in the cell here; only their
            ' buttons react to clicks. In DevExpress, the text box of a ButtonEdit stays editable
            ' unless its TextEditStyle disables it.
            If TypeOf ri Is RepositoryItemButtonEdit Then Return False
            If ri IsNot Nothing AndAlso ri.ReadOnly Then Return False
            Return True
        End Function

        Private Sub Grid_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            If mBuilding Then Return
            Dim g As DataGridView = CType(sender, DataGridView)
            Dim h As Integer = HandleAtGridRow(e.RowIndex)
            Dim col As GridColumn = If(e.ColumnIndex >= 0, TryCast(g.Columns(e.ColumnIndex).Tag, GridColumn), Nothing)
            If h = GridControl.AutoFilterRowHandle Then
                e.Cancel = col Is Nothing OrElse Not col.OptionsFilter.AllowAutoFilter OrElse Not OptionsCustomization.AllowFilter OrElse Not TypeOf g.Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn
            Else
                e.Cancel = Not CanEditCell(h, col)
            End If
        End Sub

        Private Sub Grid_DirtyStateChanged(sender As Object, e As EventArgs)
            Dim g As DataGridView = CType(sender, DataGridView)
            If g.IsCurrentCellDirty AndAlso TypeOf g.CurrentCell Is DataGridViewCheckBoxCell Then g.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Private Sub Grid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If mBuilding OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim g As DataGridView = CType(sender, DataGridView)
            Dim col As GridColumn = TryCast(g.Columns(e.ColumnIndex).Tag, GridColumn)
            If col Is Nothing Then Return
            Dim h As Integer = HandleAtGridRow(e.RowIndex)
            Dim v As Object = g.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            If h = GridControl.AutoFilterRowHandle Then
                SetAutoFilter(col, If(v Is Nothing OrElse TypeOf v Is DBNull, "", Convert.ToString(v)), True)
            ElseIf h >= 0 Then
                Try
                    SetItemValue(mData(h), col.FieldName, v)
                Catch ex As Exception
                End Try
                MarkDirty()
            End If
        End Sub

        Private Sub Grid_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
            If mBuilding Then Return
            Dim c As GridColumn = TryCast(e.Column.Tag, GridColumn)
            If c IsNot Nothing Then c.SetWidthSilently(e.Column.Width)
            InvalidateFooter()
        End Sub

        Private Sub Grid_ColumnDisplayIndexChanged(sender As Object, e As DataGridViewColumnEventArgs)
            If mBuilding Then Return
            Dim g As DataGridView = CType(sender, DataGridView)
            Dim ordered As New List(Of DataGridViewColumn)
            For Each dc As DataGridViewColumn In g.Columns
                ordered.Add(dc)
            Next
            ordered.Sort(Function(a, b) a.DisplayIndex.CompareTo(b.DisplayIndex))
            Dim i As Integer = 0
            For Each dc As DataGridViewColumn In ordered
                Dim c As GridColumn = TryCast(dc.Tag, GridColumn)
                If c Is Nothing Then Continue For
                c.RawVisibleIndex = i
                i += 1
            Next
            ' hidden grouped columns keep their places after the shown ones
            For Each c As GridColumn In mColumns.VisibleOrdered()
                If c.GroupIndex >= 0 AndAlso Not mOptionsView.ShowGroupedColumns Then
                    c.RawVisibleIndex = i
                    i += 1
                End If
            Next
            InvalidateFooter()
        End Sub

        Private Sub Grid_Scroll(sender As Object, e As ScrollEventArgs)
            InvalidateFooter()
        End Sub

        Private Sub Grid_DataError(sender As Object, e As DataGridViewDataErrorEventArgs)
            ' Grid data errors are swallowed without being reported to the caller.
            e.ThrowException = False
        End Sub

        Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs)
            If e.Control AndAlso e.KeyCode = Keys.F AndAlso OptionsFind.AllowFindPanel Then
                ShowFindPanel()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Space AndAlso CheckBoxSelection AndAlso IsValidRowHandle(mFocusedHandle) Then
                SetSelected(mFocusedHandle, Not IsRowSelected(mFocusedHandle))
                e.Handled = True
            End If
        End Sub

        Private Sub FindBox_TextChanged(sender As Object, e As EventArgs)
            ' Leading and trailing spaces are dropped, so typing only spaces leaves the rows
            ' unfiltered.
            Dim t As String = CType(sender, TextBox).Text.Trim()
            If t = mFindText Then Return
            mFindText = t
            MarkDirty()
        End Sub

        Private Sub FindBox_KeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Escape Then
                Dim tb As TextBox = CType(sender, TextBox)
                tb.Text = ""
                If Not OptionsFind.AlwaysVisible Then tb.Visible = False
                RequestDisplay()
                e.Handled = True
            End If
        End Sub

#End Region

#Region "Footer"

        Friend Function GetFooterTexts() As List(Of Tuple(Of Rectangle, String))
            Dim l As New List(Of Tuple(Of Rectangle, String))
            If mControl Is Nothing Then Return l
            EnsureData()
            Dim g As DataGridView = mControl.Grid
            Dim all As New List(Of Integer)
            For i As Integer = 0 To mData.Count - 1
                all.Add(i)
            Next
            For Each dc As DataGridViewColumn In g.Columns
                Dim c As GridColumn = TryCast(dc.Tag, GridColumn)
                If c Is Nothing OrElse c.Summary.Count = 0 Then Continue For
                Dim parts As New List(Of String)
                For Each s As GridColumnSummaryItem In c.Summary
                    parts.Add(s.FormatValue(s.Compute(Me, all)))
                Next
                Dim r As Rectangle = g.GetColumnDisplayRectangle(dc.Index, False)
                If r.Width <= 0 Then Continue For
                l.Add(Tuple.Create(New Rectangle(r.X + 2, 0, Math.Max(r.Width - 4, 60), mControl.FooterPanel.Height), String.Join("  ", parts)))
            Next
            Return l
        End Function

        ''' <summary>The footer texts per column field name, for export and printing.</summary>
        Friend Function GetSummaryText(col As GridColumn) As String
            If col.Summary.Count = 0 Then Return ""
            EnsureData()
            Dim all As New List(Of Integer)
            For i As Integer = 0 To mData.Count - 1
                all.Add(i)
            Next
            Dim parts As New List(Of String)
            For Each s As GridColumnSummaryItem In col.Summary
                parts.Add(s.FormatValue(s.Compute(Me, all)))
            Next
            Return String.Join("  ", parts)
        End Function

        ''' <summary>Data row hs in view order (every filtered row, expanded or not), for export.</summary>
        Friend Function ExportHandles() As List(Of Integer)
            EnsureData()
            Dim l As New List(Of Integer)
            For i As Integer = 0 To mData.Count - 1
                l.Add(i)
            Next
            Return l
        End Function

#End Region

#Region "Layout"

        ''' <summary>Writes the columns' order, width, visibility, sorting, grouping and filter as XML (UTF-8).</summary>
        Public Sub SaveLayoutToStream(stream As Stream)
            ' This writes its own GridLayout XML holding only each column's name, field,
            ' visibility, order, width, sort, group index and filter text. DevExpress writes an
            ' XtraSerializer document with many more view settings, so the two formats cannot read
            ' each other's layouts.
            Dim settings As New XmlWriterSettings()
            settings.Encoding = New System.Text.UTF8Encoding(False)
            settings.Indent = True
            settings.CloseOutput = False
            Using w As XmlWriter = XmlWriter.Create(stream, settings)
                w.WriteStartElement("GridLayout")
                w.WriteAttributeString("version", "1")
                For Each c As GridColumn In mColumns
                    w.WriteStartElement("Column")
                    w.WriteAttributeString("Name", c.Name)
                    w.WriteAttributeString("FieldName", c.FieldName)
                    w.WriteAttributeString("Visible", If(c.Visible, "true", "false"))
                    w.WriteAttributeString("VisibleIndex", c.VisibleIndex.ToString())
                    w.WriteAttributeString("Width", c.Width.ToString())
                    w.WriteAttributeString("SortOrder", c.SortOrder.ToString())
                    w.WriteAttributeString("SortIndex", c.SortIndex.ToString())
                    w.WriteAttributeString("GroupIndex", c.GroupIndex.ToString())
                    Dim f As String = Nothing
                    If mAutoFilter.TryGetValue(c, f) AndAlso Not String.IsNullOrEmpty(f) Then w.WriteAttributeString("Filter", f)
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
            End Using
        End Sub

        Public Sub SaveLayoutToXml(xmlFile As String)
            Using fs As New FileStream(xmlFile, FileMode.Create)
                SaveLayoutToStream(fs)
            End Using
        End Sub

        ''' <summary>Applies a layout written by SaveLayoutToStream (UTF-8 or UTF-16); anything it can't read is ignored.</summary>
        Public Sub RestoreLayoutFromStream(stream As Stream)
            If stream Is Nothing Then Return
            Dim doc As XmlDocument
            Try
                Dim ms As New MemoryStream()
                stream.CopyTo(ms)
                Dim bytes As Byte() = ms.ToArray()
                If bytes.Length = 0 Then Return
                Dim text As String
                If bytes.Length >= 2 AndAlso bytes(0) = &HFF AndAlso bytes(1) = &HFE Then
                    text = System.Text.Encoding.Unicode.GetString(bytes, 2, bytes.Length - 2)
                ElseIf bytes.Length >= 2 AndAlso bytes(0) = &HFE AndAlso bytes(1) = &HFF Then
                    text = System.Text.Encoding.BigEndianUnicode.GetString(bytes, 2, bytes.Length - 2)
                ElseIf bytes.Length >= 2 AndAlso bytes(1) = 0 AndAlso bytes(0) <> 0 Then
                    text = System.Text.Encoding.Unicode.GetString(bytes)
                ElseIf bytes.Length >= 3 AndAlso bytes(0) = &HEF AndAlso bytes(1) = &HBB AndAlso bytes(2) = &HBF Then
                    text = System.Text.Encoding.UTF8.GetString(bytes, 3, bytes.Length - 3)
                Else
                    text = System.Text.Encoding.UTF8.GetString(bytes)
                End If
                text = text.TrimStart(ChrW(&HFEFF)).Trim(ChrW(0)).Trim()
                Dim p As Integer = text.IndexOf("<GridLayout", StringComparison.Ordinal)
                ' A layout saved by DevExpress itself has a different root element. It stops here
                ' and leaves the view unchanged, with no error.
                If p < 0 Then Return
                doc = New XmlDocument()
                doc.LoadXml(text.Substring(p))
            Catch ex As Exception
                Return
            End Try
            Try
                ApplyLayout(doc.DocumentElement)
            Catch ex As Exception
            End Try
        End Sub

        Public Sub RestoreLayoutFromXml(xmlFile As String)
            If Not File.Exists(xmlFile) Then Return
            Using fs As New FileStream(xmlFile, FileMode.Open, FileAccess.Read)
                RestoreLayoutFromStream(fs)
            End Using
        End Sub

        Private Sub ApplyLayout(root As XmlElement)
            If root Is Nothing OrElse root.Name <> "GridLayout" Then Return
            Dim found As New List(Of KeyValuePair(Of GridColumn, XmlElement))
            For Each n As XmlNode In root.SelectNodes("Column")
                Dim el As XmlElement = CType(n, XmlElement)
                Dim c As GridColumn = Nothing
                Dim nm As String = el.GetAttribute("Name")
                Dim fn As String = el.GetAttribute("FieldName")
                If nm <> "" Then c = mColumns.ColumnByName(nm)
                If c Is Nothing AndAlso fn <> "" Then
                    For Each cc As GridColumn In mColumns
                        If String.Equals(cc.FieldName, fn, StringComparison.OrdinalIgnoreCase) Then c = cc : Exit For
                    Next
                End If
                If c IsNot Nothing Then found.Add(New KeyValuePair(Of GridColumn, XmlElement)(c, el))
            Next
            If found.Count = 0 Then Return
            ' Columns that the layout does not name keep their current settings. Only the
            ' auto-filter texts are replaced wholesale, and DevExpress's OptionsLayout rules for
            ' added or removed columns do not apply.
            mAutoFilter.Clear()
            For Each kv As KeyValuePair(Of GridColumn, XmlElement) In found
                Dim c As GridColumn = kv.Key
                Dim el As XmlElement = kv.Value
                Dim vi As Integer = ToInt(el.GetAttribute("VisibleIndex"), -1)
                Dim vis As Boolean = el.GetAttribute("Visible") = "true" AndAlso vi >= 0
                c.RawVisibleIndex = If(vis, vi, -1)
                SetVisibleSilently(c, vis)
                c.SetWidthSilently(ToInt(el.GetAttribute("Width"), c.Width))
                Dim so As ColumnSortOrder = ColumnSortOrder.None
                [Enum].TryParse(el.GetAttribute("SortOrder"), so)
                c.SetSortSilently(so, If(so = ColumnSortOrder.None, -1, ToInt(el.GetAttribute("SortIndex"), 0)))
                c.SetGroupIndexSilently(ToInt(el.GetAttribute("GroupIndex"), -1))
                Dim f As String = el.GetAttribute("Filter")
                If f <> "" Then mAutoFilter(c) = f
            Next
            mColumns.RenumberVisible(Nothing)
            mColumns.RenumberGroups(Nothing)
            MarkDirty()
        End Sub

        Private Shared Sub SetVisibleSilently(c As GridColumn, visible As Boolean)
            Dim raw As Integer = c.RawVisibleIndex
            If c.Visible <> visible Then
                c.Visible = visible
            End If
            If visible Then c.RawVisibleIndex = raw
        End Sub

        Private Shared Function ToInt(s As String, def As Integer) As Integer
            Dim v As Integer
            If Integer.TryParse(s, v) Then Return v
            Return def
        End Function

#End Region

    End Class

End Namespace
