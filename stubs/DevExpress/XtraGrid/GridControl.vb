' Stand-in for DevExpress (DevExpress.XtraGrid.GridControl): a WinForms control that shows its MainView's rows
' in a DataGridView, with a group/find panel above and a footer (summaries) below.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    Public Class GridControl
        Inherits DevExpress.XtraEditors.Container.EditorContainer
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = -2147483648
        Public Const NewItemRowHandle As Integer = -2147483647
        Public Const AutoFilterRowHandle As Integer = -2147483646

        Friend ReadOnly Grid As GridGrid
        Friend ReadOnly TopPanel As Panel
        Friend ReadOnly GroupLabel As Label
        Friend ReadOnly FindBox As TextBox
        Friend ReadOnly FooterPanel As GridFooter

        Private mDataSource As Object
        Private mDataMember As String = ""
        Private mMainView As BaseView
        Private ReadOnly mViews As New ViewRepositoryCollection()
        Private ReadOnly mRepository As New RepositoryItemCollection()
        Private ReadOnly mLevelTree As New GridLevelNode()
        Private mInit As Integer

        Public Sub New()
            Grid = New GridGrid()
            Grid.Dock = DockStyle.Fill
            TopPanel = New Panel()
            TopPanel.Dock = DockStyle.Top
            TopPanel.Height = 28
            TopPanel.Visible = False
            GroupLabel = New Label()
            GroupLabel.Dock = DockStyle.Fill
            GroupLabel.TextAlign = ContentAlignment.MiddleLeft
            GroupLabel.ForeColor = Color.MidnightBlue
            FindBox = New TextBox()
            FindBox.Dock = DockStyle.Right
            FindBox.Width = 220
            FindBox.Visible = False
            TopPanel.Controls.Add(GroupLabel)
            TopPanel.Controls.Add(FindBox)
            FooterPanel = New GridFooter(Me)
            FooterPanel.Dock = DockStyle.Bottom
            FooterPanel.Height = 22
            FooterPanel.Visible = False
            Controls.Add(Grid)
            Controls.Add(TopPanel)
            Controls.Add(FooterPanel)
        End Sub

        ''' <summary>The rows shown: a DataTable, DataView, DataSet (with DataMember), BindingSource or any list.</summary>
        <DefaultValue(CType(Nothing, Object))>
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                mDataSource = value
                If MainGridView IsNot Nothing Then MainGridView.OnDataSourceChanged()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return mDataMember
            End Get
            Set(value As String)
                mDataMember = If(value, "")
                If MainGridView IsNot Nothing Then MainGridView.OnDataSourceChanged()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return mMainView
            End Get
            Set(value As BaseView)
                If value Is mMainView Then Return
                If TypeOf mMainView Is GridView Then CType(mMainView, GridView).DetachControl(Me)
                mMainView = value
                If value IsNot Nothing AndAlso Not mViews.Contains(value) Then mViews.Add(value)
                If TypeOf value Is GridView Then CType(value, GridView).AttachControl(Me)
            End Set
        End Property

        Friend ReadOnly Property MainGridView As GridView
            Get
                Return TryCast(mMainView, GridView)
            End Get
        End Property

        Public ReadOnly Property ViewCollection As ViewRepositoryCollection
            Get
                Return mViews
            End Get
        End Property

        Public ReadOnly Property RepositoryItems As RepositoryItemCollection
            Get
                Return mRepository
            End Get
        End Property

        Public ReadOnly Property LevelTree As GridLevelNode
            Get
                Return mLevelTree
            End Get
        End Property

        ''' <summary>
        ''' Always true in this stub, unlike DevExpress, where it is true only when the XtraPrinting
        ''' library is available to the application.
        ''' </summary>
        Public ReadOnly Property IsPrintingAvailable As Boolean
            Get
                Return True
            End Get
        End Property

        Public Sub BeginUpdate()
            If MainGridView IsNot Nothing Then MainGridView.BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            If MainGridView IsNot Nothing Then MainGridView.EndUpdate()
        End Sub

        Public Sub RefreshDataSource()
            If MainGridView IsNot Nothing Then MainGridView.RefreshData()
        End Sub

        ''' <summary>Writes the visible rows and columns (display text, or values with TextExportMode.Value) as CSV.</summary>
        Public Sub ExportToCsv(filePath As String, options As DevExpress.XtraPrinting.CsvExportOptions)
            DevExpress.XtraPrinting.GridExporter.ExportCsv(Me, filePath, options)
        End Sub

        Public Sub ExportToCsv(filePath As String)
            ExportToCsv(filePath, New DevExpress.XtraPrinting.CsvExportOptions())
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mInit > 0 Then mInit -= 1
            If mInit = 0 AndAlso MainGridView IsNot Nothing Then MainGridView.OnLayoutOptionChanged()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If MainGridView IsNot Nothing Then MainGridView.RefreshDisplay()
        End Sub
    End Class

    Public Class ViewRepositoryCollection
        Inherits Collection(Of BaseView)

        Public Sub AddRange(views As BaseView())
            If views Is Nothing Then Return
            For Each v As BaseView In views
                If v IsNot Nothing AndAlso Not Contains(v) Then Add(v)
            Next
        End Sub
    End Class

    ''' <summary>A detail level (master-detail relation); the stand-in keeps it but shows the master rows only.</summary>
    Public Class GridLevelNode
        Private ReadOnly mNodes As New GridLevelNodeCollection()
        Public Property RelationName As String = ""
        Public Property LevelTemplate As BaseView

        Public ReadOnly Property Nodes As GridLevelNodeCollection
            Get
                Return mNodes
            End Get
        End Property
    End Class

    Public Class GridLevelNodeCollection
        Inherits Collection(Of GridLevelNode)

        Public Sub AddRange(nodes As GridLevelNode())
            If nodes Is Nothing Then Return
            For Each n As GridLevelNode In nodes
                If n IsNot Nothing Then Add(n)
            Next
        End Sub
    End Class

    ''' <summary>The DataGridView the grid draws its rows with.</summary>
    Friend Class GridGrid
        Inherits DataGridView

        Public Sub New()
            DoubleBuffered = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            AllowUserToOrderColumns = True
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
            EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            BackgroundColor = Color.WhiteSmoke
            BorderStyle = BorderStyle.None
            RowHeadersWidth = 24
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            ColumnHeadersHeight = 24
            StandardTab = True
        End Sub
    End Class

    ''' <summary>The footer strip: each column's summaries drawn under the column.</summary>
    Friend Class GridFooter
        Inherits Panel

        Private ReadOnly mOwner As GridControl

        Public Sub New(owner As GridControl)
            mOwner = owner
            DoubleBuffered = True
            BackColor = SystemColors.Control
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim v As GridView = mOwner.MainGridView
            If v Is Nothing Then Return
            For Each t As Tuple(Of Rectangle, String) In v.GetFooterTexts()
                TextRenderer.DrawText(e.Graphics, t.Item2, Font, t.Item1, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            Next
        End Sub
    End Class

End Namespace
