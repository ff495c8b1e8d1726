' Stand-in for DevExpress (DevExpress.XtraNavBar): NavBarControl shows its groups as headers and the
' visible items of each expanded group as clickable links; a click raises the item's LinkClicked.
Imports System.ComponentModel

Namespace DevExpress.XtraNavBar

    ''' <summary>
    ''' Imitates the DevExpress navigation bar on a plain scrolling Panel. Groups and items report
    ''' changes to their NavBarControl through NavElement.Changed and the collection overrides.
    ''' RebuildLinks then disposes every button and recreates one bold header per visible group,
    ''' plus one link button per visible item of each expanded group, stacked 24 pixels apart.
    ''' Clicking a header flips Expanded, which rebuilds again, and clicking a link raises that
    ''' item's LinkClicked. No rebuild happens between BeginInit and EndInit.
    ''' </summary>
    Public Enum NavBarDragDrop
        None = 0
        [Default] = 1
        AllowDrag = 2
        AllowDrop = 4
        AllowOutsideDrop = 8
    End Enum

    Public Enum NavBarGroupStyle
        [Default] = 0
        LargeIconsText = 1
        SmallIconsText = 2
        LargeIconsList = 3
        SmallIconsList = 4
        ControlContainer = 5
    End Enum

    Public Class NavBarImageOptions
        Private mSmallImage As Image
        Friend Event Changed As System.EventHandler

        Public Property SmallImage As Image
            Get
                Return mSmallImage
            End Get
            Set(value As Image)
                mSmallImage = value
                RaiseEvent Changed(Me, System.EventArgs.Empty)
            End Set
        End Property

        Public Property LargeImage As Image
        Public Property SmallImageSize As Size = Size.Empty
    End Class

    Public Class OptionsNavPane
        Public Property ExpandedWidth As Integer
    End Class

    Public Class NavBarLinkEventArgs
        Inherits System.EventArgs

        Private ReadOnly mLink As NavBarItemLink

        Public Sub New(link As NavBarItemLink)
            mLink = link
        End Sub

        Public ReadOnly Property Link As NavBarItemLink
            Get
                Return mLink
            End Get
        End Property
    End Class

    Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As NavBarLinkEventArgs)

    ''' <summary>Base of groups and items: a component that tells its NavBarControl to redraw when it changes.</summary>
    Public MustInherit Class NavElement
        Inherits Component

        Private mCaption As String = ""
        Private mVisible As Boolean = True
        Friend NavBar As NavBarControl

        Public Property Name As String = ""

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Changed()
            End Set
        End Property

        Public Property Tag As Object

        Friend Sub Changed()
            If NavBar IsNot Nothing Then NavBar.RebuildLinks()
        End Sub
    End Class

    Public Class NavBarItem
        Inherits NavElement

        Private mEnabled As Boolean = True
        Private ReadOnly mImageOptions As New NavBarImageOptions()

        Public Event LinkClicked As NavBarLinkEventHandler

        Public Sub New()
            AddHandler mImageOptions.Changed, Sub(s, e) Changed()
        End Sub

        Public Sub New(caption As String)
            Me.New()
            Me.Caption = caption
        End Sub

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property ImageOptions As NavBarImageOptions
            Get
                Return mImageOptions
            End Get
        End Property

        Public Property AllowHtmlString As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default

        Friend Sub OnLinkClicked(link As NavBarItemLink)
            RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs(link))
        End Sub
    End Class

    Public Class NavBarItemLink
        Private ReadOnly mItem As NavBarItem
        Friend Group As NavBarGroup

        Public Sub New(item As NavBarItem)
            mItem = item
        End Sub

        Public ReadOnly Property Item As NavBarItem
            Get
                Return mItem
            End Get
        End Property

        Public ReadOnly Property NavBar As NavBarControl
            Get
                Return mItem.NavBar
            End Get
        End Property

        Public ReadOnly Property Caption As String
            Get
                Return mItem.Caption
            End Get
        End Property

        Public ReadOnly Property Visible As Boolean
            Get
                Return mItem.Visible
            End Get
        End Property

        Public ReadOnly Property Enabled As Boolean
            Get
                Return mItem.Enabled
            End Get
        End Property
    End Class

    Public Class NavLinkCollection
        Inherits System.Collections.ObjectModel.Collection(Of NavBarItemLink)

        Private ReadOnly mGroup As NavBarGroup

        Friend Sub New(group As NavBarGroup)
            mGroup = group
        End Sub

        Public Sub AddRange(links As NavBarItemLink())
            For Each l As NavBarItemLink In links
                Add(l)
            Next
        End Sub

        Public Overloads Function Add(item As NavBarItem) As NavBarItemLink
            Dim l As New NavBarItemLink(item)
            Add(l)
            Return l
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As NavBarItemLink)
            item.Group = mGroup
            MyBase.InsertItem(index, item)
            mGroup.Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            mGroup.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            mGroup.Changed()
        End Sub
    End Class

    Public Class NavBarGroup
        Inherits NavElement

        Private mExpanded As Boolean
        Private ReadOnly mLinks As NavLinkCollection

        Public Sub New()
            mLinks = New NavLinkCollection(Me)
        End Sub

        Public Sub New(caption As String)
            Me.New()
            Me.Caption = caption
        End Sub

        Public Property Expanded As Boolean
            Get
                Return mExpanded
            End Get
            Set(value As Boolean)
                mExpanded = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' Only stored in this stub: RebuildLinks draws every group as a column of small-image
        ''' buttons whatever this value is, unlike DevExpress, where it picks how the group's links
        ''' are laid out.
        ''' </summary>
        Public Property GroupStyle As NavBarGroupStyle = NavBarGroupStyle.Default

        Public ReadOnly Property ItemLinks As NavLinkCollection
            Get
                Return mLinks
            End Get
        End Property
    End Class

    Public Class NavBarGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of NavBarGroup)

        Private ReadOnly mOwner As NavBarControl

        Friend Sub New(owner As NavBarControl)
            mOwner = owner
        End Sub

        Public Sub AddRange(groups As NavBarGroup())
            For Each g As NavBarGroup In groups
                Add(g)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As NavBarGroup)
            item.NavBar = mOwner
            MyBase.InsertItem(index, item)
            mOwner.RebuildLinks()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            mOwner.RebuildLinks()
        End Sub
    End Class

    Public Class NavBarItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of NavBarItem)

        Private ReadOnly mOwner As NavBarControl

        Friend Sub New(owner As NavBarControl)
            mOwner = owner
        End Sub

        Public Sub AddRange(items As NavBarItem())
            For Each it As NavBarItem In items
                Add(it)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As NavBarItem)
            item.NavBar = mOwner
            MyBase.InsertItem(index, item)
            mOwner.RebuildLinks()
        End Sub
    End Class

    ''' <summary>A scrolling panel with one header button per visible group and one link button per visible item.</summary>
    Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly mGroups As NavBarGroupCollection
        Private ReadOnly mItems As NavBarItemCollection
        Private ReadOnly mOptionsNavPane As New OptionsNavPane()
        Private ReadOnly mLookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        Private mInit As Integer
        Private mActiveGroup As NavBarGroup

        Public Sub New()
            mGroups = New NavBarGroupCollection(Me)
            mItems = New NavBarItemCollection(Me)
            AutoScroll = True
            BackColor = Color.White
        End Sub

        Public ReadOnly Property Groups As NavBarGroupCollection
            Get
                Return mGroups
            End Get
        End Property

        Public ReadOnly Property Items As NavBarItemCollection
            Get
                Return mItems
            End Get
        End Property

        Public ReadOnly Property OptionsNavPane As OptionsNavPane
            Get
                Return mOptionsNavPane
            End Get
        End Property

        Public ReadOnly Property LookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel
            Get
                Return mLookAndFeel
            End Get
        End Property

        Public Property ActiveGroup As NavBarGroup
            Get
                Return mActiveGroup
            End Get
            Set(value As NavBarGroup)
                ' Only stored in this stub, so nothing is redrawn or expanded, unlike DevExpress,
                ' where the set group becomes the active one the control shows.
                mActiveGroup = value
            End Set
        End Property

        ''' <summary>
        ''' DragDropFlags and ExplorerBarShowGroupButtons are only stored in this stub and
        ''' RebuildLinks never reads them, unlike DevExpress, where they govern dragging links and
        ''' the expand buttons in group headers.
        ''' </summary>
        Public Property DragDropFlags As NavBarDragDrop = NavBarDragDrop.Default
        Public Property ExplorerBarShowGroupButtons As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mInit > 0 Then mInit -= 1
            RebuildLinks()
        End Sub

        ''' <summary>Recreates the header and link buttons from the groups and items.</summary>
        Friend Sub RebuildLinks()
            If mInit > 0 OrElse IsDisposed Then Return
            SuspendLayout()
            Dim old As New List(Of Control)()
            For Each c As Control In Controls
                old.Add(c)
            Next
            Controls.Clear()
            For Each c As Control In old
                c.Dispose()
            Next
            Dim y As Integer = AutoScrollPosition.Y
            Dim w As Integer = Math.Max(20, ClientSize.Width)
            For Each g As NavBarGroup In mGroups
                If Not g.Visible Then Continue For
                Dim header As New Button()
                header.Text = g.Caption
                header.Font = New Font(Font, FontStyle.Bold)
                header.FlatStyle = FlatStyle.Flat
                header.BackColor = Color.Gainsboro
                header.TextAlign = ContentAlignment.MiddleLeft
                header.SetBounds(0, y, w, 24)
                header.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                header.Tag = g
                Dim grp As NavBarGroup = g
                AddHandler header.Click, Sub(s, e) grp.Expanded = Not grp.Expanded
                Controls.Add(header)
                y += 24
                If Not g.Expanded Then Continue For
                For Each l As NavBarItemLink In g.ItemLinks
                    If l.Item Is Nothing OrElse Not l.Item.Visible Then Continue For
                    Dim b As New Button()
                    b.Text = l.Item.Caption
                    b.FlatStyle = FlatStyle.Flat
                    b.FlatAppearance.BorderSize = 0
                    b.TextAlign = ContentAlignment.MiddleLeft
                    b.ImageAlign = ContentAlignment.MiddleLeft
                    b.TextImageRelation = TextImageRelation.ImageBeforeText
                    b.Image = SmallImageOf(l.Item)
                    b.Enabled = l.Item.Enabled
                    b.Cursor = Cursors.Hand
                    b.Name = l.Item.Name
                    b.Tag = l
                    b.SetBounds(0, y, w, 24)
                    b.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                    Dim lnk As NavBarItemLink = l
                    AddHandler b.Click, Sub(s, e) lnk.Item.OnLinkClicked(lnk)
                    Controls.Add(b)
                    y += 24
                Next
            Next
            ResumeLayout()
        End Sub

        Private Shared Function SmallImageOf(item As NavBarItem) As Image
            Dim img As Image = item.ImageOptions.SmallImage
            If img Is Nothing Then Return Nothing
            If img.Width <= 20 AndAlso img.Height <= 20 Then Return img
            Return New Bitmap(img, New Size(16, 16))
        End Function
    End Class

End Namespace
