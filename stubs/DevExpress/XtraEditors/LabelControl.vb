' Stand-in for DevExpress: LabelControl (a label drawn with its Appearance: colours, font, image, alignment)
' and ListBoxControl (a list box).

Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors

    Public Class LabelControlImageOptions
        Public Property Image As Image
    End Class

    ''' <summary>
    ''' In this stub the label is a WinForms Label, and ApplyAppearance copies Appearance and
    ''' ImageOptions onto the Label's own properties. LookAndFeel, BorderStyle, ToolTipIconType and
    ''' AllowHtmlTextInToolTip are only stored and change nothing that is drawn, unlike the real
    ''' LabelControl.
    ''' </summary>
    Public Class LabelControl
        Inherits Label

        Private _autoSizeMode As LabelAutoSizeMode = LabelAutoSizeMode.Default
        Private _toolTip As String = ""

        Public Sub New()
            MyBase.New()
            AutoSize = True
            BackColor = Color.Transparent
            AddHandler Appearance.Changed, Sub(s, e) ApplyAppearance()
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property ImageOptions As New LabelControlImageOptions()
        Public Property LookAndFeel As New UserLookAndFeel()
        Public Property ImageAlignToText As ImageAlignToText = ImageAlignToText.None
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipIconType As ToolTipIconType
        Public Property AllowHtmlTextInToolTip As DefaultBoolean = DefaultBoolean.Default
        Public Shadows Property BorderStyle As BorderStyles = BorderStyles.Default

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(ByVal value As String)
                _toolTip = If(value, "")
                SetToolTip(Me, ToolTipTitle, _toolTip)
            End Set
        End Property

        ' Default / Horizontal: the label grows with its text; Vertical: the height follows the wrapped text.
        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(ByVal value As LabelAutoSizeMode)
                _autoSizeMode = value
                AutoSize = (value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal)
                FitHeight()
            End Set
        End Property

        Private Sub FitHeight()
            If _autoSizeMode <> LabelAutoSizeMode.Vertical OrElse Width <= 0 Then Return
            Dim sz As Size = TextRenderer.MeasureText(Text, Font, New Size(Width, Integer.MaxValue), TextFormatFlags.WordBreak)
            If Height <> sz.Height + 2 Then Height = sz.Height + 2
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            FitHeight()
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            FitHeight()
        End Sub

        ' Applies the Appearance (set by the designer or by code at any time) before drawing.
        Private Sub ApplyAppearance()
            Dim a As AppearanceObject = Appearance
            If a Is Nothing Then Return
            If a.ForeColor <> Color.Empty AndAlso ForeColor <> a.ForeColor Then ForeColor = a.ForeColor
            If a.BackColor <> Color.Empty AndAlso BackColor <> a.BackColor Then BackColor = a.BackColor
            If a.Font IsNot Nothing AndAlso Not a.Font.Equals(Font) Then Font = a.Font
            Dim img As Image = If(a.Image, ImageOptions.Image)
            If Image IsNot img Then
                Image = img
                If img IsNot Nothing AndAlso ImageAlign = ContentAlignment.MiddleCenter Then ImageAlign = ContentAlignment.MiddleLeft
            End If
            If a.Options.UseImageAlign AndAlso ImageAlign <> a.ImageAlign Then ImageAlign = a.ImageAlign
            If a.Options.UseTextOptions Then
                Dim h As ContentAlignment = a.TextOptions.GetContentAlignment()
                If TextAlign <> h Then TextAlign = h
            End If
        End Sub

        Protected Overrides Sub OnCreateControl()
            ApplyAppearance()
            MyBase.OnCreateControl()
        End Sub
    End Class

    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Public Property LookAndFeel As New UserLookAndFeel()
        Public Shadows Property BorderStyle As BorderStyles = BorderStyles.Default

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
