' Stand-in for DevExpress (DevExpress.Utils.Localization): the localizer base that the program's
' PTBR_Localizer classes replace through Active.
Namespace DevExpress.Utils.Localization

    Public Class XtraLocalizer(Of T)

        Private Shared mActive As XtraLocalizer(Of T)

        ''' <summary>The localizer in use for ids of type T; a default one until the program sets its own.</summary>
        Public Shared Property Active As XtraLocalizer(Of T)
            Get
                If mActive Is Nothing Then mActive = New XtraLocalizer(Of T)()
                Return mActive
            End Get
            Set(value As XtraLocalizer(Of T))
                mActive = value
            End Set
        End Property

        Public Sub New()
        End Sub

        ''' <summary>Default text: the id's name split into words ("DateEditClear" -> "Date Edit Clear").</summary>
        Public Overridable Function GetLocalizedString(id As T) As String
            Dim name As String = Convert.ToString(id)
            Dim sb As New System.Text.StringBuilder()
            For i As Integer = 0 To name.Length - 1
                Dim c As Char = name(i)
                If i > 0 AndAlso Char.IsUpper(c) AndAlso Not Char.IsUpper(name(i - 1)) Then sb.Append(" "c)
                sb.Append(c)
            Next
            Return sb.ToString()
        End Function
    End Class

End Namespace
