' Stand-in for DevExpress (DevExpress.XtraTab): XtraTabControl/XtraTabPage on the WinForms TabControl/TabPage.
' Hidden pages (PageVisible = False) are taken out of the WinForms page list; ShowTabHeader = False
' lets the pages cover the whole control, so the tabs act as a page switcher without headers.
Imports System.ComponentModel

Namespace DevExpress.XtraTab

    Public Class PageAppearance
        Private ReadOnly mPageClient As New DevExpress.Utils.AppearanceObject()
        Private ReadOnly mHeader As New DevExpress.Utils.AppearanceObject()

        Public ReadOnly Property PageClient As DevExpress.Utils.AppearanceObject
            Get
                Return mPageClient
            End Get
        End Property

        ''' <summary>
        ''' Header is held but never read in this stub, so its colours and font do not reach the tab
        ''' headers, unlike DevExpress, where they style the page's tab.
        ''' </summary>
        Public ReadOnly Property Header As DevExpress.Utils.AppearanceObject
            Get
                Return mHeader
            End Get
        End Property
    End Class

    Public Class XtraTabPage
        Inherits TabPage

        Private mPageVisible As Boolean = True
        Private ReadOnly mAppearance As New PageAppearance()
        Friend TabOwner As XtraTabControl

        Public Sub New()
            UseVisualStyleBackColor = False
            AddHandler mAppearance.PageClient.Changed, Sub(s, e)
                                                           If Not mAppearance.PageClient.BackColor.IsEmpty Then BackColor = mAppearance.PageClient.BackColor
                                                       End Sub
        End Sub

        Public Sub New(text As String)
            Me.New()
            Me.Text = text
        End Sub

        Public Shadows ReadOnly Property Appearance As PageAppearance
            Get
                Return mAppearance
            End Get
        End Property

        ''' <summary>False hides the page (and its tab) without removing it from TabPages.</summary>
        Public Property PageVisible As Boolean
            Get
                Return mPageVisible
            End Get
            Set(value As Boolean)
                If mPageVisible = value Then Return
                mPageVisible = value
                If TabOwner IsNot Nothing Then TabOwner.SyncPages()
            End Set
        End Property
    End Class

    Public Class XtraTabPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of XtraTabPage)

        Private ReadOnly mOwner As XtraTabControl

        Friend Sub New(owner As XtraTabControl)
            mOwner = owner
        End Sub

        Public Sub AddRange(pages As XtraTabPage())
            For Each p As XtraTabPage In pages
                Add(p)
            Next
        End Sub

        Public Overloads Function Add(text As String) As XtraTabPage
            Dim p As New XtraTabPage(text)
            Add(p)
            Return p
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As XtraTabPage)
            item.TabOwner = mOwner
            MyBase.InsertItem(index, item)
            mOwner.SyncPages()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).TabOwner = Nothing
            MyBase.RemoveItem(index)
            mOwner.SyncPages()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each p As XtraTabPage In Me
                p.TabOwner = Nothing
            Next
            MyBase.ClearItems()
            mOwner.SyncPages()
        End Sub
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private ReadOnly mPages As XtraTabPageCollection
        Private ReadOnly mAppearance As New DevExpress.Utils.AppearanceObject()
        Private ReadOnly mLookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        Private mShowTabHeader As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Private mPendingPage As XtraTabPage
        Private mInit As Integer

        Public Sub New()
            mPages = New XtraTabPageCollection(Me)
        End Sub

        ''' <summary>All pages, visible or not.</summary>
        Public Shadows ReadOnly Property TabPages As XtraTabPageCollection
            Get
                Return mPages
            End Get
        End Property

        Public Shadows ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property

        Public ReadOnly Property LookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel
            Get
                Return mLookAndFeel
            End Get
        End Property

        ''' <summary>
        ''' BorderStyle and BorderStylePage are only stored here, and nothing in this stub draws a
        ''' border from them, unlike DevExpress, where they change the frame of the control and of
        ''' its pages.
        ''' </summary>
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Public Property BorderStylePage As DevExpress.XtraEditors.Controls.BorderStyles = DevExpress.XtraEditors.Controls.BorderStyles.Default

        Public Property ShowTabHeader As DevExpress.Utils.DefaultBoolean
            Get
                Return mShowTabHeader
            End Get
            Set(value As DevExpress.Utils.DefaultBoolean)
                mShowTabHeader = value
                If mShowTabHeader = DevExpress.Utils.DefaultBoolean.False Then
                    MyBase.Appearance = TabAppearance.FlatButtons
                    SizeMode = TabSizeMode.Fixed
                    ItemSize = New Size(0, 1)
                End If
                PerformLayout()
                For Each p As TabPage In MyBase.TabPages
                    p.Bounds = DisplayRectangle
                Next
            End Set
        End Property

        Private ReadOnly Property HeaderHidden As Boolean
            Get
                Return mShowTabHeader = DevExpress.Utils.DefaultBoolean.False
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                If HeaderHidden Then Return ClientRectangle
                Return MyBase.DisplayRectangle
            End Get
        End Property

        Public Property SelectedTabPage As XtraTabPage
            Get
                If mPendingPage IsNot Nothing Then Return mPendingPage
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value Is Nothing Then Return
                If mInit > 0 OrElse Not MyBase.TabPages.Contains(value) Then
                    mPendingPage = value
                    If Not MyBase.TabPages.Contains(value) Then Return
                End If
                mPendingPage = Nothing
                SelectedTab = value
            End Set
        End Property

        ''' <summary>Index of the selected page in TabPages (all pages).</summary>
        Public Property SelectedTabPageIndex As Integer
            Get
                Return mPages.IndexOf(SelectedTabPage)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < mPages.Count Then SelectedTabPage = mPages(value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mInit > 0 Then mInit -= 1
            If mInit = 0 AndAlso mPendingPage IsNot Nothing AndAlso MyBase.TabPages.Contains(mPendingPage) Then
                Dim p As XtraTabPage = mPendingPage
                mPendingPage = Nothing
                SelectedTab = p
            End If
        End Sub

        ''' <summary>Puts the visible pages, in order, into the WinForms page list.</summary>
        Friend Sub SyncPages()
            Dim wanted As New List(Of TabPage)()
            For Each p As XtraTabPage In mPages
                If p.PageVisible Then wanted.Add(p)
            Next
            Dim same As Boolean = wanted.Count = MyBase.TabPages.Count
            If same Then
                For i As Integer = 0 To wanted.Count - 1
                    If MyBase.TabPages(i) IsNot wanted(i) Then same = False : Exit For
                Next
            End If
            If same Then Return
            Dim sel As TabPage = SelectedTab
            If mPendingPage IsNot Nothing Then sel = mPendingPage
            SuspendLayout()
            MyBase.TabPages.Clear()
            MyBase.TabPages.AddRange(wanted.ToArray())
            If sel IsNot Nothing AndAlso wanted.Contains(sel) Then
                If mInit = 0 Then
                    SelectedTab = sel
                    If sel Is mPendingPage Then mPendingPage = Nothing
                End If
            End If
            ResumeLayout()
        End Sub
    End Class

End Namespace
