' Stand-in for DevExpress: the mask settings of the text editors (DevExpress.XtraEditors.Mask).

Namespace DevExpress.XtraEditors.Mask

    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property BeepOnError As Boolean
        Public Property MaskType As MaskType = MaskType.None
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class

    Public Class MaskSettings
        Private ReadOnly _values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Public Sub [Set](ByVal name As String, ByVal value As String)
            _values(name) = value
        End Sub

        Public Function [Get](ByVal name As String) As String
            Dim v As String = Nothing
            If _values.TryGetValue(name, v) Then Return v
            Return Nothing
        End Function
    End Class

End Namespace
