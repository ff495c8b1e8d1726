' Stand-in for DevExpress: XtraScrollableControl, PanelControl (a panel with a DevExpress border style),
' GroupControl (a panel with a caption bar showing Text) and SplitterControl.

Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors

    Public Class XtraScrollableControl
        Inherits Panel

        Public Property LookAndFeel As New UserLookAndFeel()
    End Class

    Public Class PanelControl
        Inherits XtraScrollableControl
        Implements ISupportInitialize

        Private _borderStyle As BorderStyles = BorderStyles.Default

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.ResizeRedraw, True)
            AddHandler Appearance.Changed, Sub(s, e) ApplyAppearance()
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject()

        Private Sub ApplyAppearance()
            Try
                If Appearance.BackColor <> Color.Empty Then BackColor = Appearance.BackColor
                If Appearance.ForeColor <> Color.Empty Then ForeColor = Appearance.ForeColor
                If Appearance.Font IsNot Nothing Then Font = Appearance.Font
            Catch ex As ArgumentException
            End Try
        End Sub

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(ByVal value As BorderStyles)
                _borderStyle = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Protected ReadOnly Property BorderWidth As Integer
            Get
                Return If(_borderStyle = BorderStyles.NoBorder, 0, 1)
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r As Rectangle = MyBase.DisplayRectangle
                Dim b As Integer = BorderWidth
                r.Inflate(-b, -b)
                r.Y += CaptionHeight
                r.Height -= CaptionHeight
                If r.Width < 0 Then r.Width = 0
                If r.Height < 0 Then r.Height = 0
                Return r
            End Get
        End Property

        ' Height of a caption bar drawn above the client area (GroupControl).
        Protected Overridable ReadOnly Property CaptionHeight As Integer
            Get
                Return 0
            End Get
        End Property

        ''' <summary>
        ''' Every style other than NoBorder draws the same one-pixel line in a fixed colour, and
        ''' LookAndFeel is ignored. The real PanelControl draws each BorderStyles value and skin
        ''' differently.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If BorderWidth > 0 Then
                Using p As New Pen(Color.FromArgb(180, 186, 196))
                    e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
                End Using
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class

    Public Class GroupControl
        Inherits PanelControl

        Private _captionImage As Image

        Public Sub New()
            MyBase.New()
            AddHandler AppearanceCaption.Changed, Sub(s, e)
                                                      PerformLayout()
                                                      Invalidate()
                                                  End Sub
        End Sub

        Public ReadOnly Property AppearanceCaption As New AppearanceObject()
        Public Property ShowCaption As Boolean = True

        Public Property CaptionImage As Image
            Get
                Return _captionImage
            End Get
            Set(ByVal value As Image)
                _captionImage = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property CaptionFont As Font
            Get
                If AppearanceCaption IsNot Nothing AndAlso AppearanceCaption.Font IsNot Nothing Then Return AppearanceCaption.Font
                Return Font
            End Get
        End Property

        Protected Overrides ReadOnly Property CaptionHeight As Integer
            Get
                If Not ShowCaption Then Return 0
                Dim h As Integer = CaptionFont.Height + 8
                If _captionImage IsNot Nothing Then h = Math.Max(h, _captionImage.Height + 4)
                Return h
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        ''' <summary>
        ''' In this stub the caption bar uses fixed colours, and only AppearanceCaption's font, fore
        ''' colour and horizontal alignment affect it. The real GroupControl paints its caption from
        ''' the skin.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not ShowCaption Then Return
            Dim b As Integer = BorderWidth
            Dim cap As New Rectangle(b, b, Width - 2 * b, CaptionHeight)
            Using br As New SolidBrush(Color.FromArgb(233, 237, 241))
                e.Graphics.FillRectangle(br, cap)
            End Using
            Using p As New Pen(Color.FromArgb(180, 186, 196))
                e.Graphics.DrawLine(p, cap.Left, cap.Bottom - 1, cap.Right, cap.Bottom - 1)
            End Using
            Dim x As Integer = cap.Left + 4
            If _captionImage IsNot Nothing Then
                e.Graphics.DrawImage(_captionImage, x, cap.Top + (cap.Height - _captionImage.Height) \ 2, _captionImage.Width, _captionImage.Height)
                x += _captionImage.Width + 4
            End If
            Dim fore As Color = ForeColor
            If AppearanceCaption IsNot Nothing AndAlso AppearanceCaption.ForeColor <> Color.Empty Then fore = AppearanceCaption.ForeColor
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine
            If AppearanceCaption IsNot Nothing AndAlso AppearanceCaption.TextOptions IsNot Nothing Then
                Select Case AppearanceCaption.TextOptions.HAlignment
                    Case HorzAlignment.Center : flags = flags Or TextFormatFlags.HorizontalCenter
                    Case HorzAlignment.Far : flags = flags Or TextFormatFlags.Right
                End Select
            End If
            TextRenderer.DrawText(e.Graphics, Text, CaptionFont, New Rectangle(x, cap.Top, cap.Right - x - 4, cap.Height), fore, flags)
        End Sub
    End Class

    Public Class SplitterControl
        Inherits Splitter

        Public Sub New()
            MyBase.New()
            AddHandler Appearance.Changed, Sub(s, e)
                                               If Appearance.BackColor <> Color.Empty AndAlso Appearance.BackColor <> Color.Transparent Then BackColor = Appearance.BackColor
                                           End Sub
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property LookAndFeel As New UserLookAndFeel()
    End Class

End Namespace
