' Stand-in for DevExpress: RepositoryItem, the settings object behind every editor (an editor's Properties,
' or an in-cell editor of a grid column), and the grid's RepositoryItemCollection.

Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private _readOnly As Boolean
        Private _initCount As Integer

        ' Raised when a setting the editor shows has changed.
        Friend Event PropertiesChanged As EventHandler

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property AutoHeight As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public Property BorderStyle As BorderStyles = BorderStyles.Default
        Public Property LookAndFeel As New UserLookAndFeel()
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property AppearanceFocused As New AppearanceObject()
        Public Property AppearanceDisabled As New AppearanceObject()
        Public Property AppearanceReadOnly As New AppearanceObject()

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(ByVal value As Boolean)
                _readOnly = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            OnPropertiesChanged()
        End Sub

        Friend ReadOnly Property IsLoading As Boolean
            Get
                Return _initCount > 0
            End Get
        End Property

        Protected Sub OnPropertiesChanged()
            RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class RepositoryItemCollection
        Inherits Collection(Of RepositoryItem)

        Public Sub AddRange(ByVal items As RepositoryItem())
            If items Is Nothing Then Return
            For Each it As RepositoryItem In items
                If it IsNot Nothing AndAlso Not Contains(it) Then Add(it)
            Next
        End Sub
    End Class

End Namespace
