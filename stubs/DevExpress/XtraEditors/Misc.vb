' Stand-in for DevExpress: WindowsFormsSettings, the conditional-format rule of DevExpress.XtraEditors
' (FormatConditionRuleValue, read by the grid) and EditorContainer (the base of the grid control).

Imports DevExpress.LookAndFeel

Namespace DevExpress.XtraEditors

    Public NotInheritable Class WindowsFormsSettings
        Private Sub New()
        End Sub

        ' Chooses DirectX drawing in the real library; this stand-in draws with GDI+ only.
        Public Shared Sub ForceDirectXPaint()
        End Sub
    End Class

    Public MustInherit Class FormatConditionRuleBase
    End Class

    ' A rule that applies a predefined appearance (e.g. "Red Fill, Red Text") where Expression holds.
    Public Class FormatConditionRuleValue
        Inherits FormatConditionRuleBase

        Public Property Condition As FormatCondition = FormatCondition.None
        Public Property Expression As String = ""
        Public Property PredefinedName As String = ""
        Public Property Value1 As Object
        Public Property Value2 As Object
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Container

    Public Class EditorContainer
        Inherits UserControl

        Public Property LookAndFeel As New UserLookAndFeel()
    End Class

End Namespace
