' Stand-in for DevExpress (DevExpress.XtraBars.Alerter): AlertControl shows small pop-up windows (AlertForm)
' at the bottom right of the screen, with a caption, a text, an image and the control's buttons.
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Alerter

    Public Enum AlertFormDisplaySpeed
        Slow = 0
        Moderate = 1
        Fast = 2
    End Enum

    Public Enum AlertFormShowingEffect
        FadeIn = 0
        MoveHorizontal = 1
        MoveVertical = 2
        SlideHorizontal = 3
        SlideVertical = 4
    End Enum

    ''' <summary>What an alert pop-up shows; the pop-up repaints from it when invalidated.</summary>
    Public Class AlertInfo
        Public Sub New(caption As String, text As String)
            Me.Caption = caption
            Me.Text = text
        End Sub

        Public Sub New(caption As String, text As String, image As Image)
            Me.New(caption, text)
            Me.Image = image
        End Sub

        Public Property Caption As String
        Public Property Text As String
        Public Property Image As Image
        Public Property Tag As Object
    End Class

    Public Class AlertButton
        Public Sub New()
        End Sub

        Public Property Name As String = ""
        Public Property Visible As Boolean = True
        Public Property Image As Image
        Public Property Hint As String = ""
    End Class

    Public Class AlertButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of AlertButton)
    End Class

    Public Class AlertFormEventArgs
        Inherits System.EventArgs

        Private ReadOnly mForm As AlertForm

        Public Sub New(alertForm As AlertForm)
            mForm = alertForm
        End Sub

        Public ReadOnly Property AlertForm As AlertForm
            Get
                Return mForm
            End Get
        End Property
    End Class

    Public Class AlertButtonClickEventArgs
        Inherits System.EventArgs

        Private ReadOnly mButton As AlertButton
        Private ReadOnly mInfo As AlertInfo
        Private ReadOnly mForm As AlertForm

        Public Sub New(button As AlertButton, info As AlertInfo, alertForm As AlertForm)
            mButton = button
            mInfo = info
            mForm = alertForm
        End Sub

        Public ReadOnly Property Button As AlertButton
            Get
                Return mButton
            End Get
        End Property

        Public ReadOnly Property ButtonName As String
            Get
                Return mButton.Name
            End Get
        End Property

        Public ReadOnly Property Info As AlertInfo
            Get
                Return mInfo
            End Get
        End Property

        Public ReadOnly Property AlertForm As AlertForm
            Get
                Return mForm
            End Get
        End Property
    End Class

    Public Delegate Sub AlertFormEventHandler(sender As Object, e As AlertFormEventArgs)
    Public Delegate Sub AlertButtonClickEventHandler(sender As Object, e As AlertButtonClickEventArgs)

    Public Class AlertControl
        Inherits Component

        Private ReadOnly mButtons As New AlertButtonCollection()
        Private ReadOnly mForms As New List(Of AlertForm)()
        Private ReadOnly mAppearanceCaption As New DevExpress.Utils.AppearanceObject()

        Public Event BeforeFormShow As AlertFormEventHandler
        Public Event ButtonClick As AlertButtonClickEventHandler

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Buttons As AlertButtonCollection
            Get
                Return mButtons
            End Get
        End Property

        ''' <summary>The pop-ups now open, oldest first.</summary>
        Public ReadOnly Property AlertFormList As List(Of AlertForm)
            Get
                Return mForms
            End Get
        End Property

        Public ReadOnly Property AppearanceCaption As DevExpress.Utils.AppearanceObject
            Get
                Return mAppearanceCaption
            End Get
        End Property

        Public Property AllowHotTrack As Boolean = True
        Public Property AllowHtmlText As Boolean
        ''' <summary>Milliseconds a pop-up stays open before it closes by itself.</summary>
        Public Property AutoFormDelay As Integer = 7000
        ''' <summary>
        ''' AutoHeight is stored but not read in this stub, so the pop-up keeps its fixed 300 by 100
        ''' size and clips longer text, while DevExpress resizes the window's height to show the
        ''' whole text when it is set.
        ''' </summary>
        Public Property AutoHeight As Boolean
        ''' <summary>
        ''' FormDisplaySpeed and FormShowingEffect are only stored in this stub, so Show makes the
        ''' pop-up appear at once with no fade, move or slide, unlike DevExpress, which animates it
        ''' with the chosen effect and speed.
        ''' </summary>
        Public Property FormDisplaySpeed As AlertFormDisplaySpeed = AlertFormDisplaySpeed.Moderate
        Public Property FormShowingEffect As AlertFormShowingEffect = AlertFormShowingEffect.FadeIn
        ''' <summary>
        ''' ShowToolTips and AllowHotTrack are not read by this stub, so AlertButton.Hint never
        ''' appears as a tooltip and the text is not hot-tracked under the mouse, unlike DevExpress.
        ''' </summary>
        Public Property ShowToolTips As Boolean = True

        ''' <summary>Opens a pop-up for the info, above the ones already open, without taking the focus.</summary>
        Public Sub Show(owner As Form, info As AlertInfo)
            Dim frm As New AlertForm(Me, info)
            Dim e As New AlertFormEventArgs(frm)
            RaiseEvent BeforeFormShow(Me, e)
            frm.Opacity = Math.Max(0.0, Math.Min(1.0, frm.OpacityLevel))
            Dim area As Rectangle = If(owner IsNot Nothing, Screen.FromControl(owner), Screen.PrimaryScreen).WorkingArea
            Dim bottom As Integer = area.Bottom
            For Each other As AlertForm In mForms
                bottom = Math.Min(bottom, other.Top)
            Next
            frm.Location = New Point(area.Right - frm.Width - 4, bottom - frm.Height - 4)
            mForms.Add(frm)
            AddHandler frm.FormClosed, Sub(s, a) mForms.Remove(frm)
            If owner IsNot Nothing AndAlso Not owner.IsDisposed Then
                frm.Show(owner)
            Else
                frm.Show()
            End If
        End Sub

        Friend Sub OnButtonClick(button As AlertButton, frm As AlertForm)
            RaiseEvent ButtonClick(Me, New AlertButtonClickEventArgs(button, frm.AlertInfo, frm))
        End Sub

        ''' <summary>Text as shown: with AllowHtmlText, &lt;br&gt; becomes a line break and other tags are dropped.</summary>
        Friend Function GetPlainText(s As String) As String
            If s Is Nothing Then Return ""
            If Not AllowHtmlText Then Return s
            s = System.Text.RegularExpressions.Regex.Replace(s, "<br\s*/?>", vbCrLf, System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' With AllowHtmlText this stub keeps only <br> as a line break and strips every other
            ' tag, so bold, colour and other formatting that DevExpress renders shows up as plain
            ' text here.
            Return System.Text.RegularExpressions.Regex.Replace(s, "<[^>]*>", "")
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each f As AlertForm In mForms.ToArray()
                    f.Close()
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>One alert pop-up: paints its live AlertInfo, shows the buttons visible when it opened,
    ''' and closes itself after the control's AutoFormDelay.</summary>
    Public Class AlertForm
        Inherits Form

        Private ReadOnly mControl As AlertControl
        Private ReadOnly mInfo As AlertInfo
        Private ReadOnly mButtonBar As New FlowLayoutPanel()
        Private ReadOnly mClose As New Button()
        Private mTimer As Timer

        Friend Sub New(owner As AlertControl, info As AlertInfo)
            mControl = owner
            mInfo = info
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            TopMost = True
            BackColor = Color.WhiteSmoke
            Size = New Size(300, 100)
            Text = info.Caption
            DoubleBuffered = True
            OpacityLevel = 1.0

            ' This stub builds only a close button; it has no pin button of the kind DevExpress
            ' shows by default to keep an alert open.
            mClose.Text = "x"
            mClose.Size = New Size(20, 20)
            mClose.Padding = Padding.Empty
            mClose.Font = New Font(Font.FontFamily, 6.5F)
            mClose.Location = New Point(Width - 22, 2)
            AddHandler mClose.Click, Sub(s, e) Close()
            Controls.Add(mClose)

            mButtonBar.FlowDirection = FlowDirection.RightToLeft
            mButtonBar.Dock = DockStyle.Bottom
            mButtonBar.Height = 30
            mButtonBar.BackColor = Color.Transparent
            For Each b As AlertButton In owner.Buttons
                If Not b.Visible Then Continue For
                Dim btn As New Button()
                btn.FlatStyle = FlatStyle.Flat
                btn.Name = b.Name
                btn.Tag = b
                If b.Image IsNot Nothing Then
                    btn.Image = b.Image
                    btn.Size = New Size(b.Image.Width + 10, Math.Max(24, b.Image.Height + 6))
                Else
                    btn.Text = b.Name
                    btn.AutoSize = True
                End If
                Dim ab As AlertButton = b
                AddHandler btn.Click, Sub(s, e) mControl.OnButtonClick(ab, Me)
                mButtonBar.Controls.Add(btn)
            Next
            If mButtonBar.Controls.Count > 0 Then Controls.Add(mButtonBar)

            ' The timer closes the pop-up after AutoFormDelay even while the mouse is over it,
            ' whereas DevExpress keeps a hovered alert window open until the pointer leaves.
            If owner.AutoFormDelay > 0 Then
                mTimer = New Timer()
                mTimer.Interval = owner.AutoFormDelay
                AddHandler mTimer.Tick, Sub(s, e)
                                            mTimer.Stop()
                                            Close()
                                        End Sub
            End If
        End Sub

        Public ReadOnly Property AlertInfo As AlertInfo
            Get
                Return mInfo
            End Get
        End Property

        ''' <summary>Opacity the pop-up is shown with (0..1).</summary>
        Public Property OpacityLevel As Double

        Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Sub OnShown(e As EventArgs)
            MyBase.OnShown(e)
            mClose.Location = New Point(ClientSize.Width - mClose.Width - 2, 2)
            mClose.BringToFront()
            If mTimer IsNot Nothing Then mTimer.Start()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim left As Integer = 8
            If mInfo.Image IsNot Nothing Then
                g.DrawImage(mInfo.Image, New Rectangle(8, 8, 32, 32))
                left = 48
            End If
            Dim capFont As Font = mControl.AppearanceCaption.GetFont(New Font(Font, FontStyle.Bold))
            Dim capColor As Color = mControl.AppearanceCaption.GetForeColor(Color.Black)
            Dim textTop As Integer = 8
            Using br As New SolidBrush(capColor)
                Dim capRect As New RectangleF(left, 8, Width - left - 26, 36)
                g.DrawString(If(mInfo.Caption, ""), capFont, br, capRect)
                textTop = 8 + CInt(Math.Min(36, g.MeasureString(If(mInfo.Caption, ""), capFont, CInt(capRect.Width)).Height)) + 4
            End Using
            Dim bottom As Integer = If(mButtonBar.Parent Is Me, mButtonBar.Top, Height)
            g.DrawString(mControl.GetPlainText(mInfo.Text), Font, Brushes.Black,
                         New RectangleF(left, textTop, Width - left - 8, Math.Max(0, bottom - textTop)))
            g.DrawRectangle(Pens.Gray, 0, 0, Width - 1, Height - 1)
        End Sub

        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            If mTimer IsNot Nothing Then
                mTimer.Stop()
                mTimer.Dispose()
                mTimer = Nothing
            End If
            MyBase.OnFormClosed(e)
        End Sub
    End Class

End Namespace
