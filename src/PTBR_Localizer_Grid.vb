' Gives the grid's full-expand group-panel menu item a Portuguese caption and leaves every other
' grid string to the base localizer.
Imports DevExpress.XtraGrid.Localization

Friend Class PTBR_Localizer_Grid
    Inherits GridLocalizer

    Public Overrides Function GetLocalizedString(ByVal id As GridStringId) As String
        Select Case id
            Case GridStringId.MenuGroupPanelFullExpand : Return "Expandir Tudo"
        End Select


        Return MyBase.GetLocalizedString(id)
    End Function
End Class
