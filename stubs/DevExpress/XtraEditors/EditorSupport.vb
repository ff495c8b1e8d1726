' Stand-in for DevExpress: helpers shared by the editors of this stand-in (error icon with its message,
' Enter moving to the next control, tool tips). Not a DevExpress type.

Namespace DevExpress.XtraEditors

    ' The validation message of an editor (ErrorText / ErrorIcon / ErrorIconAlignment), shown as an error
    ' icon beside the editor whose tool tip is the message.
    Friend Class EditorErrorState
        Private ReadOnly _owner As Control
        Private _provider As ErrorProvider
        Private _text As String = ""
        Private _icon As Image
        Private _alignment As ErrorIconAlignment = ErrorIconAlignment.MiddleRight

        Public Sub New(ByVal owner As Control)
            _owner = owner
            AddHandler owner.Disposed, Sub(s, e)
                                           If _provider IsNot Nothing Then _provider.Dispose()
                                           _provider = Nothing
                                       End Sub
        End Sub

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = If(value, "")
                Apply()
            End Set
        End Property

        Public Property Icon As Image
            Get
                Return _icon
            End Get
            Set(ByVal value As Image)
                _icon = value
                If _provider IsNot Nothing Then _provider.Icon = MakeIcon()
                Apply()
            End Set
        End Property

        Public Property Alignment As ErrorIconAlignment
            Get
                Return _alignment
            End Get
            Set(ByVal value As ErrorIconAlignment)
                _alignment = value
                Apply()
            End Set
        End Property

        Private Function MakeIcon() As System.Drawing.Icon
            If _icon Is Nothing Then Return New ErrorProvider().Icon
            Try
                Using bmp As New Bitmap(_icon, 16, 16)
                    Return System.Drawing.Icon.FromHandle(bmp.GetHicon())
                End Using
            Catch
                Return New ErrorProvider().Icon
            End Try
        End Function

        Private Sub Apply()
            If _provider Is Nothing Then
                If _text = "" Then Return
                _provider = New ErrorProvider()
                _provider.BlinkStyle = ErrorBlinkStyle.NeverBlink
                If _icon IsNot Nothing Then _provider.Icon = MakeIcon()
            End If
            ' The error icon comes from a WinForms ErrorProvider and is placed beside the editor,
            ' unlike DevExpress, whose editors draw the ErrorText icon inside their own bounds.
            _provider.SetIconAlignment(_owner, _alignment)
            _provider.SetError(_owner, _text)
        End Sub
    End Class

    Friend Module EditorSupport

        Private _toolTip As System.Windows.Forms.ToolTip

        ' Enter moves the focus on, as EnterMoveNextControl asks.
        Friend Function MoveNext(ByVal editor As Control) As Boolean
            Dim p As Control = editor.Parent
            If p Is Nothing Then Return False
            Return p.SelectNextControl(editor, True, True, True, True)
        End Function

        Friend Sub SetToolTip(ByVal ctrl As Control, ByVal title As String, ByVal text As String)
            If _toolTip Is Nothing Then
                If String.IsNullOrEmpty(text) Then Return
                _toolTip = New System.Windows.Forms.ToolTip()
            End If
            _toolTip.SetToolTip(ctrl, If(text, ""))
        End Sub

        Friend Function IsEmptyValue(ByVal v As Object) As Boolean
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return True
            If TypeOf v Is String AndAlso CStr(v) = "" Then Return True
            Return False
        End Function

        ' Formats a value with a .NET format string ("dd/MM/yyyy HH:mm:ss", "n2", or a composite "{0:...}").
        Friend Function FormatValue(ByVal v As Object, ByVal fmt As String) As String
            If IsEmptyValue(v) Then Return ""
            If String.IsNullOrEmpty(fmt) Then Return v.ToString()
            Try
                If fmt.Contains("{0") Then Return String.Format(fmt, v)
                Dim f As IFormattable = TryCast(v, IFormattable)
                If f IsNot Nothing Then Return f.ToString(fmt, Nothing)
            Catch
            End Try
            Return v.ToString()
        End Function

    End Module

End Namespace
