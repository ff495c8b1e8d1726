' Stand-in for DevExpress (DevExpress.Utils): appearance objects. They only hold colours, fonts and text options;
' controls that honour an appearance read these values (and may listen to Changed).
Imports System.Drawing.Drawing2D

Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum VertAlignment
        [Default] = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum

    Public Enum WordWrap
        [Default] = 0
        Wrap = 1
        NoWrap = 2
    End Enum

    Public Enum Trimming
        [Default] = 0
        None = 1
        Character = 2
        Word = 3
        EllipsisCharacter = 4
        EllipsisWord = 5
        EllipsisPath = 6
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseImage As Boolean
        Public Property UseImageAlign As Boolean
    End Class

    Public Class AppearanceOptionsEx
        Inherits AppearanceOptions
    End Class

    Public Class TextOptions
        Private mWordWrap As WordWrap = WordWrap.Default
        Private mHAlignment As HorzAlignment = HorzAlignment.Default
        Private mVAlignment As VertAlignment = VertAlignment.Default
        Private mTrimming As Trimming = Trimming.Default

        Friend Event Changed As System.EventHandler

        Public Property WordWrap As WordWrap
            Get
                Return mWordWrap
            End Get
            Set(value As WordWrap)
                mWordWrap = value
                RaiseEvent Changed(Me, System.EventArgs.Empty)
            End Set
        End Property

        Public Property HAlignment As HorzAlignment
            Get
                Return mHAlignment
            End Get
            Set(value As HorzAlignment)
                mHAlignment = value
                RaiseEvent Changed(Me, System.EventArgs.Empty)
            End Set
        End Property

        Public Property VAlignment As VertAlignment
            Get
                Return mVAlignment
            End Get
            Set(value As VertAlignment)
                mVAlignment = value
                RaiseEvent Changed(Me, System.EventArgs.Empty)
            End Set
        End Property

        Public Property Trimming As Trimming
            Get
                Return mTrimming
            End Get
            Set(value As Trimming)
                mTrimming = value
                RaiseEvent Changed(Me, System.EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The WinForms alignment that matches HAlignment/VAlignment (Near/Top when Default).</summary>
        Friend Function GetContentAlignment() As ContentAlignment
            Dim v As Integer = 0
            If mVAlignment = VertAlignment.Center Then v = 1
            If mVAlignment = VertAlignment.Bottom Then v = 2
            Dim h As Integer = 0
            If mHAlignment = HorzAlignment.Center Then h = 1
            If mHAlignment = HorzAlignment.Far Then h = 2
            Dim table As ContentAlignment() = {ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight,
                                               ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight,
                                               ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight}
            Return table(v * 3 + h)
        End Function

        ''' <summary>The WinForms horizontal alignment that matches HAlignment (Left when Default).</summary>
        Friend Function GetHorizontalAlignment() As HorizontalAlignment
            Select Case mHAlignment
                Case HorzAlignment.Center : Return HorizontalAlignment.Center
                Case HorzAlignment.Far : Return HorizontalAlignment.Right
                Case Else : Return HorizontalAlignment.Left
            End Select
        End Function
    End Class

    Public Class AppearanceObject
        Private mBackColor As Color = Color.Empty
        Private mBackColor2 As Color = Color.Empty
        Private mForeColor As Color = Color.Empty
        Private mBorderColor As Color = Color.Empty
        Private mFont As Font
        Private mImage As Image
        Private ReadOnly mOptions As AppearanceOptions
        Private ReadOnly mTextOptions As New TextOptions()

        ''' <summary>Raised when a value that changes what is drawn is set.</summary>
        Public Event Changed As System.EventHandler

        Public Sub New()
            mOptions = CreateOptions()
            AddHandler mTextOptions.Changed, Sub(s, e) OnChanged()
        End Sub

        Protected Overridable Function CreateOptions() As AppearanceOptions
            Return New AppearanceOptions()
        End Function

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, System.EventArgs.Empty)
        End Sub

        Public Property BackColor As Color
            Get
                Return mBackColor
            End Get
            Set(value As Color)
                mBackColor = value
                mOptions.UseBackColor = True
                OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' Setting BackColor2 raises no Changed in this stub, unlike BackColor, while DevExpress
        ''' notifies the appearance's users of any change.
        ''' </summary>
        Public Property BackColor2 As Color
            Get
                Return mBackColor2
            End Get
            Set(value As Color)
                mBackColor2 = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return mForeColor
            End Get
            Set(value As Color)
                mForeColor = value
                mOptions.UseForeColor = True
                OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' Unlike DevExpress, setting BorderColor here neither turns on Options.UseBorderColor nor
        ''' raises Changed, so code that checks UseBorderColor still sees False after an assignment.
        ''' </summary>
        Public Property BorderColor As Color
            Get
                Return mBorderColor
            End Get
            Set(value As Color)
                mBorderColor = value
            End Set
        End Property

        ''' <summary>Nothing until set: the control's own font applies.</summary>
        Public Property Font As Font
            Get
                Return mFont
            End Get
            Set(value As Font)
                mFont = value
                mOptions.UseFont = value IsNot Nothing
                OnChanged()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return mImage
            End Get
            Set(value As Image)
                mImage = value
                mOptions.UseImage = value IsNot Nothing
                OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' ImageAlign and GradientMode are plain properties in this stub: setting them raises no
        ''' Changed, and ImageAlign leaves Options.UseImageAlign unchanged, where DevExpress sets
        ''' that flag.
        ''' </summary>
        Public Property ImageAlign As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property GradientMode As LinearGradientMode = LinearGradientMode.Horizontal

        Public ReadOnly Property TextOptions As TextOptions
            Get
                Return mTextOptions
            End Get
        End Property

        Public ReadOnly Property Options As AppearanceOptions
            Get
                Return mOptions
            End Get
        End Property

        ''' <summary>Copies the values of another appearance.</summary>
        Public Sub Assign(source As AppearanceObject)
            If source Is Nothing Then Return
            mBackColor = source.mBackColor
            mBackColor2 = source.mBackColor2
            mForeColor = source.mForeColor
            mBorderColor = source.mBorderColor
            mFont = source.mFont
            mImage = source.mImage
            ImageAlign = source.ImageAlign
            mTextOptions.WordWrap = source.TextOptions.WordWrap
            mTextOptions.HAlignment = source.TextOptions.HAlignment
            mTextOptions.VAlignment = source.TextOptions.VAlignment
            mTextOptions.Trimming = source.TextOptions.Trimming
            mOptions.UseBackColor = source.Options.UseBackColor
            mOptions.UseForeColor = source.Options.UseForeColor
            mOptions.UseFont = source.Options.UseFont
            mOptions.UseImage = source.Options.UseImage
            mOptions.UseTextOptions = source.Options.UseTextOptions
            OnChanged()
        End Sub

        ''' <summary>Back colour if set, else the given fallback.</summary>
        Friend Function GetBackColor(fallback As Color) As Color
            If mBackColor.IsEmpty Then Return fallback
            Return mBackColor
        End Function

        ''' <summary>Fore colour if set, else the given fallback.</summary>
        Friend Function GetForeColor(fallback As Color) As Color
            If mForeColor.IsEmpty Then Return fallback
            Return mForeColor
        End Function

        ''' <summary>Font if set, else the given fallback.</summary>
        Friend Function GetFont(fallback As Font) As Font
            If mFont Is Nothing Then Return fallback
            Return mFont
        End Function
    End Class

    Public Class AppearanceObjectEx
        Inherits AppearanceObject

        Protected Overrides Function CreateOptions() As AppearanceOptions
            Return New AppearanceOptionsEx()
        End Function

        Public Shadows ReadOnly Property Options As AppearanceOptionsEx
            Get
                Return CType(MyBase.Options, AppearanceOptionsEx)
            End Get
        End Property
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

End Namespace
