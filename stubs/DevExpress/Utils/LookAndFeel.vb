' Stand-in for DevExpress (DevExpress.LookAndFeel): skin settings, accepted and ignored (plain WinForms drawing is used).
Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        Flat = 0
        UltraFlat = 1
        Style3D = 2
        Office2003 = 3
        WindowsXP = 4
        Skin = 5
    End Enum

    Public Class UserLookAndFeel

        Private ReadOnly mOwner As Object

        Public Sub New()
        End Sub

        Public Sub New(owner As Object)
            mOwner = owner
        End Sub

        Public ReadOnly Property Owner As Object
            Get
                Return mOwner
            End Get
        End Property

        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin
        Public Property SkinName As String = ""
        Public Property UseWindowsXPTheme As Boolean
    End Class

End Namespace
