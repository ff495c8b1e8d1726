' Stand-in for DevExpress: settings of GridLookUpEdit, a combo bound to a list (DataSource, ValueMember,
' DisplayMember) whose drop-down is a grid view (View / PopupView).

Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemButtonEdit

        Private _view As GridView
        Private _dataSource As Object
        Private _displayMember As String = ""
        Private _valueMember As String = ""

        Public Property BestFitMode As BestFitMode = BestFitMode.None
        Public Property PopupFilterMode As PopupFilterMode = PopupFilterMode.Default
        Public Property AutoComplete As Boolean = True
        Public Property ShowDropDown As ShowDropDown = ShowDropDown.SingleClick
        Public Property ImmediatePopup As Boolean
        Public Property ShowFooter As Boolean = True

        ' The grid view of the drop-down. PopupView is the designer's name for the same object.
        Public Property View As GridView
            Get
                If _view Is Nothing Then _view = New GridView()
                Return _view
            End Get
            Set(ByVal value As GridView)
                _view = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property PopupView As GridView
            Get
                Return View
            End Get
            Set(ByVal value As GridView)
                View = value
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(ByVal value As String)
                _displayMember = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(ByVal value As String)
                _valueMember = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        ' The value-member value of the row at this position of the list (Nothing when there is no such row).
        Public Function GetKeyValue(ByVal index As Integer) As Object
            Dim rows As IList = GetList()
            If rows Is Nothing OrElse index < 0 OrElse index >= rows.Count Then Return Nothing
            Return GetItemValue(rows(index), _valueMember)
        End Function

        ' The display-member value of the row whose value member equals keyValue.
        Public Function GetDisplayValueByKeyValue(ByVal keyValue As Object) As Object
            Dim item As Object = FindItemByKey(keyValue)
            If item Is Nothing Then Return Nothing
            Return GetItemValue(item, DisplayTextMember)
        End Function

        Friend ReadOnly Property DisplayTextMember As String
            Get
                If _displayMember <> "" Then Return _displayMember
                Return _valueMember
            End Get
        End Property

        Friend Function GetList() As IList
            If _dataSource Is Nothing Then Return Nothing
            Try
                Return ListBindingHelper.GetList(_dataSource, "")
            Catch
                Return Nothing
            End Try
        End Function

        Friend Function FindItemByKey(ByVal keyValue As Object) As Object
            If IsNullValue(keyValue) Then Return Nothing
            Dim rows As IList = GetList()
            If rows Is Nothing Then Return Nothing
            For Each item As Object In rows
                If ValuesEqual(GetItemValue(item, _valueMember), keyValue) Then Return item
            Next
            Return Nothing
        End Function

        Friend Shared Function GetItemValue(ByVal item As Object, ByVal member As String) As Object
            If item Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(member) Then Return item
            Dim drv As DataRowView = TryCast(item, DataRowView)
            If drv IsNot Nothing Then
                If drv.Row.Table.Columns.Contains(member) Then Return drv(member)
                Return Nothing
            End If
            Dim dr As DataRow = TryCast(item, DataRow)
            If dr IsNot Nothing Then
                If dr.Table.Columns.Contains(member) Then Return dr(member)
                Return Nothing
            End If
            Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(item).Find(member, True)
            If pd Is Nothing Then Return Nothing
            Return pd.GetValue(item)
        End Function

        Friend Shared Function IsNullValue(ByVal v As Object) As Boolean
            Return v Is Nothing OrElse TypeOf v Is DBNull
        End Function

        ' Keys written by the program are Integer, Long or String while the column may be of another type.
        Friend Shared Function ValuesEqual(ByVal a As Object, ByVal b As Object) As Boolean
            If IsNullValue(a) OrElse IsNullValue(b) Then Return IsNullValue(a) AndAlso IsNullValue(b)
            If a.Equals(b) Then Return True
            If IsNumber(a) AndAlso IsNumber(b) Then
                Try
                    Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
                Catch
                End Try
            End If
            Return String.Equals(a.ToString().Trim(), b.ToString().Trim(), StringComparison.OrdinalIgnoreCase)
        End Function

        Private Shared Function IsNumber(ByVal v As Object) As Boolean
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Decimal, TypeCode.Double, TypeCode.Single
                    Return True
            End Select
            Return False
        End Function
    End Class

End Namespace
