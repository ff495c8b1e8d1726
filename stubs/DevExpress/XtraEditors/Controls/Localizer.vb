' Stand-in for DevExpress: the editors' localizer (DevExpress.XtraEditors.Controls.Localizer) and its string ids.
' The editors fetch the texts they show (Clear, Today, Cancel, OK, Contains) through Localizer.Active.

Imports DevExpress.Utils.Localization

Namespace DevExpress.XtraEditors.Controls

    Public Enum StringId
        None
        OK
        Cancel
        DateEditToday
        DateEditClear
        AutomaticFilterContains
        FilterControlFilterCriteriaStringOperatorContains
    End Enum

    Public Class Localizer
        Inherits XtraLocalizer(Of StringId)

        Public Sub New()
        End Sub

        ' The localizer in use; the editors' default (English) one until the program installs its own.
        Public Shared Shadows Property Active As XtraLocalizer(Of StringId)
            Get
                Dim a As XtraLocalizer(Of StringId) = XtraLocalizer(Of StringId).Active
                If Not TypeOf a Is Localizer Then
                    a = New Localizer()
                    XtraLocalizer(Of StringId).Active = a
                End If
                Return a
            End Get
            Set(ByVal value As XtraLocalizer(Of StringId))
                XtraLocalizer(Of StringId).Active = value
            End Set
        End Property

        Public Overrides Function GetLocalizedString(ByVal id As StringId) As String
            Select Case id
                Case StringId.OK : Return "OK"
                Case StringId.Cancel : Return "Cancel"
                Case StringId.DateEditToday : Return "Today"
                Case StringId.DateEditClear : Return "Clear"
                Case StringId.AutomaticFilterContains, StringId.FilterControlFilterCriteriaStringOperatorContains : Return "Contains"
            End Select
            Return ""
        End Function

        ' The text the editors show for an id: from the active localizer, or the default one.
        Friend Shared Function Text(ByVal id As StringId) As String
            Dim loc As XtraLocalizer(Of StringId) = Active
            Dim s As String = loc.GetLocalizedString(id)
            If String.IsNullOrEmpty(s) Then s = New Localizer().GetLocalizedString(id)
            Return s
        End Function

    End Class

End Namespace
