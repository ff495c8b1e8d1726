' Stand-in for DevExpress: SimpleButton (a push button with ImageOptions.Image) and CheckButton
' (a toggle button; buttons of one GroupIndex in a parent act as radio buttons).

Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' Imitates the DevExpress SimpleButton and CheckButton on the WinForms Button and CheckBox,
    ''' copying ImageOptions.Image into the base Image when painting, whereas in DevExpress
    ''' CheckButton derives from SimpleButton.
    ''' </summary>
    Public Class SimpleButtonImageOptions
        Inherits ImageCollectionImageOptions
    End Class

    Public Class SimpleButton
        Inherits Button

        Private _toolTip As String = ""
        Private _toolTipTitle As String = ""

        Public Sub New()
            MyBase.New()
            ImageAlign = ContentAlignment.MiddleLeft
            TextImageRelation = TextImageRelation.ImageBeforeText
            UseVisualStyleBackColor = True
            AddHandler Appearance.Changed, Sub(s, e)
                                               If Appearance.Font IsNot Nothing Then Font = Appearance.Font
                                               If Appearance.ForeColor <> Color.Empty Then ForeColor = Appearance.ForeColor
                                               If Appearance.BackColor <> Color.Empty AndAlso Appearance.BackColor <> Color.Transparent Then BackColor = Appearance.BackColor
                                           End Sub
        End Sub

        Public ReadOnly Property ImageOptions As New SimpleButtonImageOptions()
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property LookAndFeel As New UserLookAndFeel()
        Public Property ButtonStyle As BorderStyles = BorderStyles.Default
        Public Property ToolTipIconType As ToolTipIconType
        ''' <summary>
        ''' AllowFocus is only stored here, while in DevExpress False keeps the button from taking
        ''' focus.
        ''' </summary>
        Public Property AllowFocus As Boolean = True

        Public Property ToolTipTitle As String
            Get
                Return _toolTipTitle
            End Get
            Set(ByVal value As String)
                _toolTipTitle = If(value, "")
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(ByVal value As String)
                _toolTip = If(value, "")
                ' Only this setter calls SetToolTip, so a title assigned after ToolTip never
                ' shows, unlike DevExpress, where assignment order does not matter.
                SetToolTip(Me, _toolTipTitle, _toolTip)
            End Set
        End Property

        ' The designer gives the picture through ImageOptions.Image; show it.
        Protected Overrides Sub OnPaint(ByVal pevent As PaintEventArgs)
            Dim img As Image = ImageOptions.Image
            If img IsNot Nothing AndAlso MyBase.Image IsNot img Then MyBase.Image = img
            MyBase.OnPaint(pevent)
        End Sub
    End Class

    Public Class CheckButton
        Inherits CheckBox

        Private _groupIndex As Integer = -1

        Public Sub New()
            MyBase.New()
            MyBase.Appearance = System.Windows.Forms.Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
            ImageAlign = ContentAlignment.MiddleLeft
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Public ReadOnly Property ImageOptions As New SimpleButtonImageOptions()
        Public Property LookAndFeel As New UserLookAndFeel()
        Public Property ButtonStyle As BorderStyles = BorderStyles.Default
        Public Property ToolTipIconType As ToolTipIconType
        Public Property ToolTipTitle As String = ""

        ' Check buttons with the same GroupIndex (>= 0) inside one parent: checking one unchecks the others,
        ' and a checked one stays checked when clicked.
        Public Property GroupIndex As Integer
            Get
                Return _groupIndex
            End Get
            Set(ByVal value As Integer)
                _groupIndex = value
                AutoCheck = (value < 0)
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If _groupIndex >= 0 AndAlso Not Checked Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If Checked AndAlso _groupIndex >= 0 AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim other As CheckButton = TryCast(c, CheckButton)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso other.GroupIndex = _groupIndex AndAlso other.Checked Then other.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal pevent As PaintEventArgs)
            Dim img As Image = ImageOptions.Image
            If img IsNot Nothing AndAlso MyBase.Image Is Nothing Then MyBase.Image = img
            MyBase.OnPaint(pevent)
        End Sub
    End Class

End Namespace
