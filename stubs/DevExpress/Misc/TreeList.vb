' Stand-in for DevExpress (DevExpress.XtraTreeList): TreeList on the WinForms TreeView. It builds its node
' hierarchy from a bound list (KeyFieldName/ParentFieldName), shows the first visible column's value as
' the node text, and keeps check states (recursive when AllowRecursiveNodeChecking is set).
Imports System.ComponentModel
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList

    ''' <summary>
    ''' Imitates the DevExpress TreeList on a WinForms TreeView, so each node shows only one value,
    ''' taken from the first visible column. RefreshDataSource resolves the bound list and its
    ''' property descriptors and hooks ListChanged. BuildNodes then makes one TreeListNode per row,
    ''' keys the nodes by KeyFieldName and places each under the row its ParentFieldName names; a
    ''' missing, self or cyclic parent makes the node a root. The TreeListNode tree holds the data
    ''' and check states, and a mirrored TreeNode tree is what is displayed. The Syncing flag stops
    ''' a check change pushed from one side from echoing back.
    ''' </summary>
    Public Enum DefaultNodeCheckBoxStyle
        [Default] = 0
        Check = 1
        Radio = 2
    End Enum

    Public Enum ShowFilterPanelMode
        [Default] = 0
        ShowAlways = 1
        Never = 2
    End Enum

    Public Enum TreeListEditorShowMode
        [Default] = 0
        MouseDown = 1
        MouseUp = 2
        Click = 3
        MouseDownFocused = 4
        DoubleClick = 5
    End Enum

    Public Class TreeListOptionsBehavior
        Public Property AllowRecursiveNodeChecking As Boolean
        Public Property Editable As Boolean = True
        Public Property EditorShowMode As TreeListEditorShowMode = TreeListEditorShowMode.Default
    End Class

    Public Class TreeListOptionsFilter
        Public Property AllowAutoFilterConditionChange As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property AllowColumnMRUFilterList As Boolean = True
        Public Property AllowFilterEditor As Boolean = True
        Public Property AllowMRUFilterList As Boolean = True
    End Class

    Public Class TreeListOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
    End Class

    Public Class TreeListOptionsSelection
        ''' <summary>
        ''' Only stored in this stub, and the TreeView keeps a single selected node, unlike
        ''' DevExpress, where it allows selecting several nodes.
        ''' </summary>
        Public Property MultiSelect As Boolean
    End Class

    Public Class TreeListOptionsView
        Private ReadOnly mOwner As TreeList
        Private mCheckBoxStyle As DefaultNodeCheckBoxStyle = DefaultNodeCheckBoxStyle.Default

        Friend Sub New(owner As TreeList)
            mOwner = owner
        End Sub

        ''' <summary>Check shows a check box on every node.</summary>
        Public Property CheckBoxStyle As DefaultNodeCheckBoxStyle
            Get
                Return mCheckBoxStyle
            End Get
            Set(value As DefaultNodeCheckBoxStyle)
                mCheckBoxStyle = value
                mOwner.ApplyCheckBoxes()
            End Set
        End Property

        Public Property EnableAppearanceEvenRow As Boolean
        ''' <summary>
        ''' Only stored in this stub, so no filter row is shown, unlike DevExpress, where it adds a
        ''' row for typing column filters.
        ''' </summary>
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowFilterPanelMode As ShowFilterPanelMode = ShowFilterPanelMode.Default
    End Class

    Public Class TreeListAppearanceCollection
        Public ReadOnly Property HeaderPanel As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FilterPanel As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property EvenRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FocusedCell As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FocusedRow As New DevExpress.Utils.AppearanceObject()
    End Class

    Public Class TreeList
        Inherits TreeView
        Implements ISupportInitialize

        Private ReadOnly mColumns As TreeListColumnCollection
        Private ReadOnly mRoots As New TreeListNodes()
        Private ReadOnly mOptionsView As TreeListOptionsView
        Private mDataSource As Object
        Private mList As IList
        Private mProps As PropertyDescriptorCollection
        Private mInit As Integer
        Private mUpdate As Integer
        Private mDirty As Boolean
        Friend Syncing As Boolean

        Public Sub New()
            mColumns = New TreeListColumnCollection()
            mOptionsView = New TreeListOptionsView(Me)
            HideSelection = False
        End Sub

        Public ReadOnly Property Columns As TreeListColumnCollection
            Get
                Return mColumns
            End Get
        End Property

        ''' <summary>The root nodes.</summary>
        Public Shadows ReadOnly Property Nodes As TreeListNodes
            Get
                Return mRoots
            End Get
        End Property

        Public ReadOnly Property Appearance As New TreeListAppearanceCollection()
        ''' <summary>
        ''' Editable and EditorShowMode are only stored, since no cell editor ever opens in this
        ''' stub, unlike DevExpress, where Editable lets cells be edited in place.
        ''' </summary>
        Public ReadOnly Property OptionsBehavior As New TreeListOptionsBehavior()
        Public ReadOnly Property OptionsFilter As New TreeListOptionsFilter()
        Public ReadOnly Property OptionsMenu As New TreeListOptionsMenu()
        Public ReadOnly Property OptionsSelection As New TreeListOptionsSelection()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()

        Public ReadOnly Property OptionsView As TreeListOptionsView
            Get
                Return mOptionsView
            End Get
        End Property

        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Public Property KeyFieldName As String = "ID"
        Public Property ParentFieldName As String = "ParentID"
        Public Property PreviewFieldName As String = ""

        ''' <summary>A DataTable, DataView, BindingSource or other list; the nodes are rebuilt from it.</summary>
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                mDataSource = value
                If mInit = 0 Then RefreshDataSource()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mInit > 0 Then mInit -= 1
            If mInit = 0 Then RefreshDataSource()
        End Sub

        Public Shadows Sub BeginUpdate()
            mUpdate += 1
            MyBase.BeginUpdate()
        End Sub

        Public Shadows Sub EndUpdate()
            If mUpdate > 0 Then mUpdate -= 1
            If mUpdate = 0 AndAlso mDirty Then BuildNodes()
            MyBase.EndUpdate()
        End Sub

        ''' <summary>Every node whose check box is ticked (not the partly checked parents).</summary>
        Public Function GetAllCheckedNodes() As List(Of TreeListNode)
            Dim result As New List(Of TreeListNode)()
            CollectChecked(mRoots, result)
            Return result
        End Function

        Private Shared Sub CollectChecked(nodes As TreeListNodes, result As List(Of TreeListNode))
            For Each n As TreeListNode In nodes
                If n.CheckState = CheckState.Checked Then result.Add(n)
                CollectChecked(n.Nodes, result)
            Next
        End Sub

        Friend Sub ApplyCheckBoxes()
            ' In this stub only Check shows boxes and Radio shows none, unlike DevExpress, where
            ' Radio shows radio buttons.
            MyBase.CheckBoxes = (mOptionsView.CheckBoxStyle = DefaultNodeCheckBoxStyle.Check)
        End Sub

        Private Sub RefreshDataSource()
            Dim bl As IBindingList = TryCast(mList, IBindingList)
            If bl IsNot Nothing Then RemoveHandler bl.ListChanged, AddressOf OnListChanged
            mList = Nothing
            mProps = Nothing
            If mDataSource IsNot Nothing Then
                mList = ListBindingHelper.GetList(mDataSource, "")
                If mList Is Nothing AndAlso TypeOf mDataSource Is IList Then mList = CType(mDataSource, IList)
                mProps = ListBindingHelper.GetListItemProperties(If(mList, mDataSource))
            End If
            bl = TryCast(mList, IBindingList)
            If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf OnListChanged
            BuildNodes()
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.ItemChanged Then
                ' a changed value only changes the node's text
                For Each n As TreeListNode In AllNodes()
                    n.RefreshText()
                Next
                Return
            End If
            If mUpdate > 0 OrElse mInit > 0 Then
                mDirty = True
            Else
                BuildNodes()
            End If
        End Sub

        Friend Function GetFieldValue(item As Object, fieldName As String) As Object
            If item Is Nothing OrElse mProps Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Dim pd As PropertyDescriptor = mProps.Find(fieldName, True)
            If pd Is Nothing Then Return Nothing
            Return pd.GetValue(item)
        End Function

        ''' <summary>The field of column i (Columns), or of the i-th data field when there is no such column.</summary>
        Friend Function FieldNameAt(index As Integer) As String
            If index >= 0 AndAlso index < mColumns.Count Then Return mColumns(index).FieldName
            If mProps IsNot Nothing AndAlso index >= 0 AndAlso index < mProps.Count Then Return mProps(index).Name
            Return Nothing
        End Function

        ''' <summary>The field shown as node text: the first visible column, else the first column, else the first data field.</summary>
        Friend Function DisplayFieldName() As String
            Dim best As TreeListColumn = Nothing
            For Each c As TreeListColumn In mColumns
                If c.Visible AndAlso c.VisibleIndex >= 0 AndAlso (best Is Nothing OrElse c.VisibleIndex < best.VisibleIndex) Then best = c
            Next
            If best Is Nothing AndAlso mColumns.Count > 0 Then best = mColumns(0)
            If best IsNot Nothing Then Return best.FieldName
            If mProps IsNot Nothing AndAlso mProps.Count > 0 Then Return mProps(0).Name
            Return Nothing
        End Function

        Private Iterator Function AllNodes() As IEnumerable(Of TreeListNode)
            Dim stack As New Stack(Of TreeListNode)()
            For i As Integer = mRoots.Count - 1 To 0 Step -1
                stack.Push(mRoots(i))
            Next
            While stack.Count > 0
                Dim n As TreeListNode = stack.Pop()
                Yield n
                For i As Integer = n.Nodes.Count - 1 To 0 Step -1
                    stack.Push(n.Nodes(i))
                Next
            End While
        End Function

        Private Sub BuildNodes()
            mDirty = False
            MyBase.BeginUpdate()
            Try
                Syncing = True
                MyBase.Nodes.Clear()
                mRoots.ClearNodes()
                ApplyCheckBoxes()
                If mList Is Nothing Then Return
                Dim all As New List(Of TreeListNode)()
                Dim byKey As New Dictionary(Of String, TreeListNode)()
                Dim id As Integer = 0
                For Each item As Object In mList
                    Dim n As New TreeListNode(Me, item, id)
                    id += 1
                    all.Add(n)
                    Dim k As Object = GetFieldValue(item, KeyFieldName)
                    If k IsNot Nothing AndAlso Not TypeOf k Is DBNull Then
                        Dim ks As String = Convert.ToString(k)
                        If Not byKey.ContainsKey(ks) Then byKey.Add(ks, n)
                    End If
                Next
                For Each n As TreeListNode In all
                    Dim p As Object = GetFieldValue(n.DataItem, ParentFieldName)
                    Dim parent As TreeListNode = Nothing
                    If p IsNot Nothing AndAlso Not TypeOf p Is DBNull Then byKey.TryGetValue(Convert.ToString(p), parent)
                    If parent Is Nothing OrElse parent Is n OrElse IsAncestor(n, parent) Then
                        mRoots.AddNode(n)
                    Else
                        n.SetParent(parent)
                        parent.Nodes.AddNode(n)
                    End If
                Next
                For Each n As TreeListNode In mRoots
                    MyBase.Nodes.Add(n.CreateViewNode())
                Next
            Finally
                Syncing = False
                MyBase.EndUpdate()
            End Try
        End Sub

        Private Shared Function IsAncestor(node As TreeListNode, candidate As TreeListNode) As Boolean
            Dim p As TreeListNode = candidate
            While p IsNot Nothing
                If p Is node Then Return True
                p = p.ParentNode
            End While
            Return False
        End Function

        Protected Overrides Sub OnAfterCheck(e As TreeViewEventArgs)
            MyBase.OnAfterCheck(e)
            If Syncing Then Return
            Dim n As TreeListNode = TryCast(e.Node.Tag, TreeListNode)
            If n IsNot Nothing Then n.Checked = e.Node.Checked
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Columns

    Public Class TreeListOptionsColumn
        Public Property [ReadOnly] As Boolean
        Public Property AllowEdit As Boolean = True
    End Class

    Public Class TreeListColumn
        Inherits Component

        Public Property FieldName As String = ""
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 75
        Public Property MinWidth As Integer
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public ReadOnly Property OptionsColumn As New TreeListOptionsColumn()
    End Class

    Public Class TreeListColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of TreeListColumn)

        Public Sub AddRange(columns As TreeListColumn())
            For Each c As TreeListColumn In columns
                Add(c)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As TreeListColumn
            Get
                For Each c As TreeListColumn In Me
                    If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Nodes

    Public Class TreeListNodes
        Inherits System.Collections.ObjectModel.ReadOnlyCollection(Of TreeListNode)

        Public Sub New()
            MyBase.New(New List(Of TreeListNode)())
        End Sub

        Friend Sub AddNode(n As TreeListNode)
            Items.Add(n)
        End Sub

        Friend Sub ClearNodes()
            Items.Clear()
        End Sub

        Public ReadOnly Property FirstNode As TreeListNode
            Get
                If Count = 0 Then Return Nothing
                Return Me(0)
            End Get
        End Property
    End Class

    Public Class TreeListNode
        Private ReadOnly mOwner As TreeList
        Private ReadOnly mItem As Object
        Private ReadOnly mId As Integer
        Private ReadOnly mNodes As New TreeListNodes()
        Private mParent As TreeListNode
        Private mCheckState As CheckState = CheckState.Unchecked
        Private mView As TreeNode

        Friend Sub New(owner As TreeList, item As Object, id As Integer)
            mOwner = owner
            mItem = item
            mId = id
        End Sub

        Friend ReadOnly Property DataItem As Object
            Get
                Return mItem
            End Get
        End Property

        Friend Sub SetParent(parent As TreeListNode)
            mParent = parent
        End Sub

        Friend Function CreateViewNode() As TreeNode
            mView = New TreeNode(GetDisplayText())
            mView.Tag = Me
            mView.Checked = (mCheckState = CheckState.Checked)
            For Each c As TreeListNode In mNodes
                mView.Nodes.Add(c.CreateViewNode())
            Next
            Return mView
        End Function

        Friend Sub RefreshText()
            If mView IsNot Nothing Then mView.Text = GetDisplayText()
        End Sub

        Private Function GetDisplayText() As String
            Dim v As Object = mOwner.GetFieldValue(mItem, mOwner.DisplayFieldName())
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            Return Convert.ToString(v)
        End Function

        Public ReadOnly Property TreeList As TreeList
            Get
                Return mOwner
            End Get
        End Property

        Public ReadOnly Property Id As Integer
            Get
                Return mId
            End Get
        End Property

        Public ReadOnly Property Nodes As TreeListNodes
            Get
                Return mNodes
            End Get
        End Property

        Public ReadOnly Property ParentNode As TreeListNode
            Get
                Return mParent
            End Get
        End Property

        Public ReadOnly Property HasChildren As Boolean
            Get
                Return mNodes.Count > 0
            End Get
        End Property

        Public ReadOnly Property Level As Integer
            Get
                Dim l As Integer = 0
                Dim p As TreeListNode = mParent
                While p IsNot Nothing
                    l += 1
                    p = p.mParent
                End While
                Return l
            End Get
        End Property

        Public Property Expanded As Boolean
            Get
                Return mView IsNot Nothing AndAlso mView.IsExpanded
            End Get
            Set(value As Boolean)
                If mView Is Nothing Then Return
                If value Then mView.Expand() Else mView.Collapse()
            End Set
        End Property

        Public Property Tag As Object

        ''' <summary>The value of a field: a field name, a TreeListColumn, or a column index.</summary>
        Default Public ReadOnly Property Item(column As Object) As Object
            Get
                Return GetValue(column)
            End Get
        End Property

        Public Function GetValue(column As Object) As Object
            Dim field As String
            If TypeOf column Is DevExpress.XtraTreeList.Columns.TreeListColumn Then
                field = CType(column, DevExpress.XtraTreeList.Columns.TreeListColumn).FieldName
            ElseIf TypeOf column Is Integer OrElse TypeOf column Is Short OrElse TypeOf column Is Long Then
                field = mOwner.FieldNameAt(CInt(column))
            Else
                field = Convert.ToString(column)
            End If
            Return mOwner.GetFieldValue(mItem, field)
        End Function

        Public Property CheckState As CheckState
            Get
                Return mCheckState
            End Get
            Set(value As CheckState)
                If value = CheckState.Indeterminate Then
                    SetOwnState(value)
                Else
                    Checked = (value = CheckState.Checked)
                End If
            End Set
        End Property

        ''' <summary>Ticks or clears the node; with AllowRecursiveNodeChecking the children follow
        ''' and the parents become checked, unchecked or partly checked.</summary>
        Public Property Checked As Boolean
            Get
                Return mCheckState = CheckState.Checked
            End Get
            Set(value As Boolean)
                Dim st As CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
                SetOwnState(st)
                If mOwner.OptionsBehavior.AllowRecursiveNodeChecking Then
                    SetChildren(st)
                    Dim p As TreeListNode = mParent
                    While p IsNot Nothing
                        p.SetOwnState(p.StateFromChildren())
                        p = p.mParent
                    End While
                End If
            End Set
        End Property

        Private Sub SetChildren(st As CheckState)
            For Each c As TreeListNode In mNodes
                c.SetOwnState(st)
                c.SetChildren(st)
            Next
        End Sub

        Private Function StateFromChildren() As CheckState
            If mNodes.Count = 0 Then Return mCheckState
            Dim anyChecked As Boolean = False
            Dim allChecked As Boolean = True
            For Each c As TreeListNode In mNodes
                If c.mCheckState <> CheckState.Unchecked Then anyChecked = True
                If c.mCheckState <> CheckState.Checked Then allChecked = False
            Next
            If allChecked Then Return CheckState.Checked
            If anyChecked Then Return CheckState.Indeterminate
            Return CheckState.Unchecked
        End Function

        Private Sub SetOwnState(st As CheckState)
            mCheckState = st
            If mView IsNot Nothing Then
                Dim was As Boolean = mOwner.Syncing
                mOwner.Syncing = True
                Try
                    ' A TreeNode has only two states, so in this stub an Indeterminate parent
                    ' shows as an empty box, unlike DevExpress, which draws a partly checked box.
                    mView.Checked = (st = CheckState.Checked)
                Finally
                    mOwner.Syncing = was
                End Try
            End If
        End Sub
    End Class

End Namespace
