' Stand-in for DevExpress (DevExpress.XtraWaitForm): ProgressPanel, a panel that shows a turning
' "busy" indicator with a caption and a description while it is visible.
Namespace DevExpress.XtraWaitForm

    ''' <summary>
    ''' Draws a ring of eight dots beside the caption and the optional description, which are
    ''' centred together as one block. A 120 ms timer darkens each dot in turn and runs only while
    ''' the panel is visible.
    ''' </summary>
    Public Class ProgressPanel
        Inherits Panel

        Private mCaption As String = "Please Wait"
        Private mDescription As String = "Loading ..."
        Private mStep As Integer
        Private ReadOnly mTimer As New Timer()
        Private ReadOnly mAppearance As New DevExpress.Utils.AppearanceObject()

        Public Sub New()
            DoubleBuffered = True
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
            Size = New Size(246, 66)
            mTimer.Interval = 120
            AddHandler mTimer.Tick, Sub(s, e)
                                        mStep = (mStep + 1) Mod 8
                                        Invalidate()
                                    End Sub
            AddHandler mAppearance.Changed, Sub(s, e)
                                                Try
                                                    If Not mAppearance.BackColor.IsEmpty Then BackColor = mAppearance.BackColor
                                                Catch ex As ArgumentException
                                                End Try
                                            End Sub
        End Sub

        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property

        Public ReadOnly Property AppearanceCaption As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearanceDescription As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Public Property ImageHorzOffset As Integer = 20
        Public Property ShowToolTips As Boolean = True
        Public Property BarAnimationElementThickness As Integer = 5

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                Invalidate()
            End Set
        End Property

        Public Property Description As String
            Get
                Return mDescription
            End Get
            Set(value As String)
                mDescription = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            mTimer.Enabled = Visible AndAlso Not IsDisposed
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim r As Integer = Math.Max(8, Math.Min(Height - 16, 32)) \ 2
            Dim cx As Integer = ImageHorzOffset + r
            Dim cy As Integer = Height \ 2
            For i As Integer = 0 To 7
                Dim a As Double = i * Math.PI / 4
                Dim shade As Integer = If(i = mStep, 60, 190)
                Using br As New SolidBrush(Color.FromArgb(shade, shade, 230))
                    Dim x As Integer = cx + CInt(Math.Cos(a) * (r - 3))
                    Dim y As Integer = cy + CInt(Math.Sin(a) * (r - 3))
                    g.FillEllipse(br, x - 3, y - 3, 6, 6)
                End Using
            Next
            Dim left As Integer = cx + r + 10
            Dim capFont As Font = AppearanceCaption.GetFont(Font)
            Dim desFont As Font = AppearanceDescription.GetFont(Font)
            Dim capH As Single = g.MeasureString(If(mCaption, ""), capFont).Height
            Dim desH As Single = If(String.IsNullOrEmpty(mDescription), 0, g.MeasureString(mDescription, desFont).Height)
            Dim top As Single = (Height - capH - desH) / 2
            Using br As New SolidBrush(AppearanceCaption.GetForeColor(ForeColor))
                g.DrawString(If(mCaption, ""), capFont, br, left, top)
            End Using
            If desH > 0 Then
                Using br As New SolidBrush(AppearanceDescription.GetForeColor(ForeColor))
                    g.DrawString(mDescription, desFont, br, left, top + capH)
                End Using
            End If
            ' In this stub every value except NoBorder draws the same one-pixel silver frame,
            ' unlike DevExpress, where each border style is drawn its own way.
            If BorderStyle <> DevExpress.XtraEditors.Controls.BorderStyles.NoBorder Then
                g.DrawRectangle(Pens.Silver, 0, 0, Width - 1, Height - 1)
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then mTimer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
