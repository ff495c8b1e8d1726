' Stand-in for DevExpress: ProgressBarControl (Position within Properties.Minimum..Maximum).

Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Class ProgressBarControl
        Inherits ProgressBar

        Private ReadOnly _properties As New RepositoryItemProgressBar()
        Private _position As Integer

        Public Sub New()
            MyBase.New()
            AddHandler _properties.PropertiesChanged, Sub(s, e) ApplyProperties()
            ApplyProperties()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return _properties
            End Get
        End Property

        ''' <summary>
        ''' This is only stored. Unlike the real control, this stub does not show progress on the
        ''' Windows taskbar.
        ''' </summary>
        Public Property ShowProgressInTaskBar As Boolean

        Public Property Position As Integer
            Get
                Return _position
            End Get
            Set(ByVal value As Integer)
                _position = Math.Max(_properties.Minimum, Math.Min(_properties.Maximum, value))
                If Value <> _position Then Value = _position
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return _position
            End Get
            Set(ByVal value As Object)
                If EditorSupport.IsEmptyValue(value) Then Position = _properties.Minimum Else Position = Convert.ToInt32(value)
            End Set
        End Property

        Private Sub ApplyProperties()
            Dim mn As Integer = Math.Min(_properties.Minimum, _properties.Maximum)
            Dim mx As Integer = Math.Max(_properties.Minimum, _properties.Maximum)
            If Value < mn OrElse Value > mx Then Value = mn
            Minimum = mn
            Maximum = mx
            _position = Math.Max(mn, Math.Min(mx, _position))
            Value = _position
            If _properties.StartColor <> Color.Empty Then ForeColor = _properties.StartColor
            Style = If(_properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid, ProgressBarStyle.Continuous, ProgressBarStyle.Blocks)
        End Sub
    End Class

End Namespace
