''' <summary>
''' Paints ToolStrip menu backgrounds and separators in fixed colours. Top-level items are dark blue
''' with white text, and turn white with a gray border when selected or pressed. Drop-down items are
''' white and use the system highlight when selected. Text colour is set during background painting,
''' so it tracks the same state.
''' </summary>
Public Class MenuRenderer
    Inherits System.Windows.Forms.ToolStripProfessionalRenderer

    Protected Overrides Sub OnRenderMenuItemBackground(e As ToolStripItemRenderEventArgs)
        Dim r As New Rectangle(Point.Empty, e.Item.Size)

        If e.Item.IsOnDropDown Then
            If e.Item.Selected Then
                ' The highlight is inset from the item edges: for a 100×22 item it covers x 3–97
                ' and y 1–20.
                e.Graphics.FillRectangle(SystemBrushes.MenuHighlight, 3, 1, r.Width - 5, r.Height - 2)
                e.Graphics.DrawRectangle(Pens.Transparent, 2, 0, r.Width - 4, r.Height - 1)
                e.Item.ForeColor = Color.White
            Else
                e.Graphics.FillRectangle(Brushes.White, r)
                e.Graphics.DrawRectangle(Pens.White, 0, 0, r.Width - 1, r.Height - 1)
                e.Item.ForeColor = Color.Black
            End If
        Else
            If e.Item.Selected Or e.Item.Pressed Then
                e.Graphics.FillRectangle(Brushes.White, r)
                e.Graphics.DrawRectangle(Pens.Gray, 0, 0, r.Width - 1, r.Height - 1)
                e.Item.ForeColor = Color.Black
            Else
                ' The brush and pen are created on every paint in this state and disposed right
                ' after drawing.
                Dim sb As SolidBrush = New SolidBrush(
                    Color.FromArgb(0, 0, 102))
                Dim p As New Pen(Color.FromArgb(0, 0, 102))

                e.Graphics.FillRectangle(sb, r)
                e.Graphics.DrawRectangle(p, 0, 0, r.Width - 1, r.Height - 1)
                sb.Dispose()
                p.Dispose()
                e.Item.ForeColor = Color.White
            End If
        End If

    End Sub

    Protected Overrides Sub OnRenderSeparator(e As ToolStripSeparatorRenderEventArgs)

        ' Vertical separators and other item types keep the base look; horizontal
        ' ToolStripSeparator items get a white fill under the base line.
        If e.Vertical OrElse Not (TypeOf e.Item Is ToolStripSeparator) Then

            MyBase.OnRenderSeparator(e)
        Else

            Dim r As New Rectangle(Point.Empty, e.Item.Size)
            e.Graphics.FillRectangle(Brushes.White, r)
            MyBase.OnRenderSeparator(e)
        End If
    End Sub

End Class
