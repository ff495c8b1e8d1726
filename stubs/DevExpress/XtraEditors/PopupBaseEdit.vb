' Stand-in for DevExpress: PopupBaseEdit, the base of the drop-down editors (DateEdit, GridLookUpEdit):
' a text box with a drop-down button that opens a pop-up window under the editor.

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public MustInherit Class PopupBaseEdit
        Inherits TextEdit

        Private _dropDown As ToolStripDropDown
        Private _popupContent As Control

        Public Event QueryPopUp As System.ComponentModel.CancelEventHandler
        Public Event Popup As EventHandler
        Public Event Closed As EventHandler

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemButtonEdit()
        End Function

        Protected Overrides ReadOnly Property TextIsValue As Boolean
            Get
                Return False
            End Get
        End Property

        ' The control shown in the pop-up; created on first use.
        Protected MustOverride Function CreatePopupContent() As Control

        Protected Overridable Sub OnPopupShowing()
        End Sub

        Protected Overridable Sub OnPopupClosed()
        End Sub

        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return _dropDown IsNot Nothing AndAlso _dropDown.Visible
            End Get
        End Property

        ''' <summary>
        ''' In this stub the pop-up is a WinForms ToolStripDropDown shown under the editor's left
        ''' edge. It hosts the control from CreatePopupContent, which is built on the first call and
        ''' kept until Dispose.
        ''' </summary>
        Public Sub ShowPopup()
            If IsPopupOpen OrElse Not Enabled OrElse PropertiesItem.ReadOnly Then Return
            Dim ce As New System.ComponentModel.CancelEventArgs()
            RaiseEvent QueryPopUp(Me, ce)
            If ce.Cancel Then Return
            If _dropDown Is Nothing Then
                _popupContent = CreatePopupContent()
                _dropDown = New ToolStripDropDown()
                _dropDown.Padding = System.Windows.Forms.Padding.Empty
                _dropDown.AutoClose = True
                Dim host As New ToolStripControlHost(_popupContent)
                host.Margin = System.Windows.Forms.Padding.Empty
                host.Padding = System.Windows.Forms.Padding.Empty
                host.AutoSize = False
                host.Size = _popupContent.Size
                _dropDown.Items.Add(host)
                AddHandler _dropDown.Closed, Sub(s, e)
                                                 OnPopupClosed()
                                                 RaiseEvent Closed(Me, EventArgs.Empty)
                                             End Sub
            End If
            OnPopupShowing()
            Dim h As ToolStripControlHost = DirectCast(_dropDown.Items(0), ToolStripControlHost)
            h.Size = _popupContent.Size
            _dropDown.Show(Me, New Point(0, Height))
            RaiseEvent Popup(Me, EventArgs.Empty)
            _popupContent.Focus()
        End Sub

        Public Sub ClosePopup()
            If _dropDown IsNot Nothing AndAlso _dropDown.Visible Then _dropDown.Close()
        End Sub

        ''' <summary>
        ''' In this stub this does the same as ClosePopup. In the real library, CancelPopup closes
        ''' the pop-up and discards the value picked in it, while ClosePopup accepts that value.
        ''' </summary>
        Public Sub CancelPopup()
            ClosePopup()
        End Sub

        Protected Overrides Function GetShownButtons() As List(Of EditorButton)
            Dim list As List(Of EditorButton) = MyBase.GetShownButtons()
            If list.Count = 0 Then list.Add(New EditorButton(ButtonPredefines.Combo))
            Return list
        End Function

        Protected Overrides Sub OnEditorButtonClick(ByVal button As EditorButton)
            Select Case button.Kind
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down
                    If IsPopupOpen Then ClosePopup() Else ShowPopup()
                Case Else
                    MyBase.OnEditorButtonClick(button)
            End Select
        End Sub

        ' Without a text editor, a click on the box opens the pop-up.
        Protected Overrides Sub OnBoxClick()
            MyBase.OnBoxClick()
            Dim be As RepositoryItemButtonEdit = TryCast(PropertiesItem, RepositoryItemButtonEdit)
            If be IsNot Nothing AndAlso be.TextEditStyle <> TextEditStyles.Standard AndAlso Not IsPopupOpen Then ShowPopup()
        End Sub

        Protected Overrides Sub OnBoxKeyDown(ByVal e As KeyEventArgs)
            If (e.KeyCode = Keys.Down AndAlso e.Alt) OrElse e.KeyCode = Keys.F4 Then
                ShowPopup()
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _dropDown IsNot Nothing Then
                _dropDown.Dispose()
                _dropDown = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
