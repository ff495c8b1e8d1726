' Stand-in for DevExpress: TextEdit, MemoEdit and ButtonEdit (text editors on a hosted TextBox).

Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Class TextEdit
        Inherits BaseEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit()
        End Function

        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(PropertiesItem, RepositoryItemTextEdit)
            End Get
        End Property

        ' A numeric mask (Mask.MaskType = Numeric) only lets digits, sign and decimal separator through.
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled Then Return
            Dim te As RepositoryItemTextEdit = TryCast(PropertiesItem, RepositoryItemTextEdit)
            If te Is Nothing OrElse te.Mask Is Nothing Then Return
            ' This stub only filters single keystrokes: a minus sign is accepted anywhere and any
            ' number of times, and the format in EditMask is never applied to the text. A
            ' DevExpress numeric mask keeps the text in the mask's format.
            If te.Mask.MaskType = MaskType.Numeric AndAlso Not Char.IsControl(e.KeyChar) Then
                Dim sep As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
                Dim allowDecimal As Boolean = Not Regex.IsMatch(If(te.Mask.EditMask, ""), "^[dD]\d*$") AndAlso
                    Not Regex.IsMatch(If(te.Mask.EditMask, ""), "^[nNfF]0$")
                If Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "-"c Then Return
                If allowDecimal AndAlso e.KeyChar.ToString() = sep AndAlso Not Box.Text.Contains(sep) Then Return
                e.Handled = True
                If te.Mask.BeepOnError Then Media.SystemSounds.Beep.Play()
            End If
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            MyBase.New()
            Box.Multiline = True
            Box.AcceptsReturn = True
            Box.ScrollBars = ScrollBars.Vertical
            Box.WordWrap = True
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMemoEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(PropertiesItem, RepositoryItemMemoEdit)
            End Get
        End Property

        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Dim p As RepositoryItemMemoEdit = TryCast(PropertiesItem, RepositoryItemMemoEdit)
            If p IsNot Nothing AndAlso Box IsNot Nothing Then
                Box.WordWrap = p.WordWrap
                ' In this stub the scroll bars follow WordWrap. DevExpress memo settings have
                ' their own ScrollBars option.
                Box.ScrollBars = If(p.WordWrap, ScrollBars.Vertical, ScrollBars.Both)
            End If
        End Sub
    End Class

    Public Class ButtonEdit
        Inherits TextEdit

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemButtonEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(PropertiesItem, RepositoryItemButtonEdit)
            End Get
        End Property

        Protected Overrides Sub OnEditorButtonClick(ByVal button As EditorButton)
            Dim e As New ButtonPressedEventArgs(button)
            RaiseEvent ButtonPressed(Me, e)
            RaiseEvent ButtonClick(Me, e)
            MyBase.OnEditorButtonClick(button)
        End Sub
    End Class

End Namespace
