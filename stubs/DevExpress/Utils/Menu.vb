' Stand-in for DevExpress (DevExpress.Utils.Menu): menu items that are shown as WinForms ToolStrip items.
Namespace DevExpress.Utils.Menu

    Public Class DXMenuItem
        Public Property Caption As String = ""
        Public Property Tag As Object
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property BeginGroup As Boolean
        Public Property Image As Image
        Public Property Shortcut As System.Windows.Forms.Shortcut = System.Windows.Forms.Shortcut.None

        Public Event Click As System.EventHandler

        Public Sub New()
        End Sub

        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub

        Public Sub New(caption As String, click As System.EventHandler)
            Me.Caption = caption
            If click IsNot Nothing Then AddHandler Me.Click, click
        End Sub

        Public Sub New(caption As String, click As System.EventHandler, image As Image)
            Me.New(caption, click)
            Me.Image = image
        End Sub

        ''' <summary>Raises Click as if the user chose the item.</summary>
        Public Sub PerformClick()
            If Not Enabled Then Return
            OnClick(System.EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnClick(e As System.EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        ''' <summary>A ToolStrip item showing this menu item; choosing it calls PerformClick.</summary>
        Friend Overridable Function ToToolStripItem() As System.Windows.Forms.ToolStripItem
            ' Shortcut is not passed on to the ToolStrip item, so it is neither shown nor handled
            ' here, unlike DevExpress menus, which display the item's shortcut.
            Dim mi As New System.Windows.Forms.ToolStripMenuItem(Caption, Image)
            mi.Enabled = Enabled
            mi.Tag = Me
            AddHandler mi.Click, Sub(s, e) PerformClick()
            Return mi
        End Function
    End Class

    Public Class DXSubMenuItem
        Inherits DXMenuItem

        Private ReadOnly mItems As New DXMenuItemCollection()

        Public Sub New()
        End Sub

        Public Sub New(caption As String)
            MyBase.New(caption)
        End Sub

        Public ReadOnly Property Items As DXMenuItemCollection
            Get
                Return mItems
            End Get
        End Property

        ''' <summary>A ToolStripMenuItem whose drop-down holds the visible sub-items.</summary>
        Friend Overrides Function ToToolStripItem() As System.Windows.Forms.ToolStripItem
            Dim mi As New System.Windows.Forms.ToolStripMenuItem(Caption, Image)
            mi.Enabled = Enabled
            mi.Tag = Me
            mItems.FillToolStrip(mi.DropDownItems)
            Return mi
        End Function

        ''' <summary>A context menu holding the visible items (a separator before each BeginGroup item).</summary>
        Friend Function ToContextMenuStrip() As System.Windows.Forms.ContextMenuStrip
            Dim cms As New System.Windows.Forms.ContextMenuStrip()
            mItems.FillToolStrip(cms.Items)
            Return cms
        End Function
    End Class

    Public Class DXMenuItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of DXMenuItem)

        Public Sub AddRange(items As DXMenuItem())
            For Each it As DXMenuItem In items
                Add(it)
            Next
        End Sub

        ''' <summary>Adds a ToolStrip item for each visible item, with a separator before BeginGroup items.</summary>
        Friend Sub FillToolStrip(target As System.Windows.Forms.ToolStripItemCollection)
            For Each it As DXMenuItem In Me
                If it Is Nothing OrElse Not it.Visible Then Continue For
                If it.BeginGroup AndAlso target.Count > 0 Then target.Add(New System.Windows.Forms.ToolStripSeparator())
                target.Add(it.ToToolStripItem())
            Next
        End Sub
    End Class

End Namespace
