' Replaces a few DevExpress editor strings with Portuguese text: date clear and today, Cancel, and
' both "contains" filter operators. Any other id falls through to the base localizer.
Imports DevExpress.XtraEditors.Controls

Friend Class PTBR_Localizer
    Inherits Localizer
    Public Overrides Function GetLocalizedString(ByVal id As StringId) As String
        Select Case id
            Case StringId.DateEditClear : Return "Limpar"
            Case StringId.DateEditToday : Return "Hoje"
            Case StringId.Cancel : Return "Cancelar"
            Case StringId.FilterControlFilterCriteriaStringOperatorContains, StringId.AutomaticFilterContains : Return "Contém"
        End Select


        Return MyBase.GetLocalizedString(id)
    End Function
End Class
