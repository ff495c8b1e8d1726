' Stand-in for a browser engine for Mono's WebBrowser: the loaded document. InvokeScript runs the
' script on the page (Pagina), which records it and gives the page's answer; the rest of the DOM the
' interface asks for is empty.

Imports Mono.WebBrowser.DOM

Namespace Mono.WebKit

    Friend Class Documento
        Implements IDocument

        Private ReadOnly mobjPagina As Pagina

        Friend Sub New(pag As Pagina)
            mobjPagina = pag
        End Sub

        Public Function InvokeScript(script As String) As String Implements IDocument.InvokeScript
            Return mobjPagina.Executa(script)
        End Function

        Public ReadOnly Property Url As String Implements IDocument.Url
            Get
                Return mobjPagina.Url
            End Get
        End Property

        ''' <summary>
        ''' Title starts empty and nothing here ever updates it from the loaded page. LoadStopped
        ''' and the node events below are never raised, unlike in a browser engine's document.
        ''' </summary>
        Public Property Title As String = "" Implements IDocument.Title

        ' ---- The rest of IDocument and INode: empty ----

        Public Event LoadStopped As EventHandler Implements IDocument.LoadStopped
        Public Event Click As NodeEventHandler Implements INode.Click
        Public Event DoubleClick As NodeEventHandler Implements INode.DoubleClick
        Public Event KeyDown As NodeEventHandler Implements INode.KeyDown
        Public Event KeyPress As NodeEventHandler Implements INode.KeyPress
        Public Event KeyUp As NodeEventHandler Implements INode.KeyUp
        Public Event MouseDown As NodeEventHandler Implements INode.MouseDown
        Public Event MouseEnter As NodeEventHandler Implements INode.MouseEnter
        Public Event MouseLeave As NodeEventHandler Implements INode.MouseLeave
        Public Event MouseMove As NodeEventHandler Implements INode.MouseMove
        Public Event MouseOver As NodeEventHandler Implements INode.MouseOver
        Public Event MouseUp As NodeEventHandler Implements INode.MouseUp
        Public Event OnBlur As NodeEventHandler Implements INode.OnBlur
        Public Event OnFocus As NodeEventHandler Implements INode.OnFocus

        Public Property ActiveLinkColor As String Implements IDocument.ActiveLinkColor
        Public Property BackColor As String Implements IDocument.BackColor
        Public Property Background As String Implements IDocument.Background
        Public Property Charset As String Implements IDocument.Charset
        Public Property Cookie As String Implements IDocument.Cookie
        Public Property ForeColor As String Implements IDocument.ForeColor
        Public Property LinkColor As String Implements IDocument.LinkColor
        Public Property VisitedLinkColor As String Implements IDocument.VisitedLinkColor
        Public Property Value As String Implements INode.Value

        ''' <summary>
        ''' These properties are never set, so each reads as Nothing (AccessibleObject as
        ''' IntPtr.Zero) rather than the page's elements.
        ''' </summary>
        Public ReadOnly Property Active As IElement Implements IDocument.Active
        Public ReadOnly Property Anchors As IElementCollection Implements IDocument.Anchors
        Public ReadOnly Property Applets As IElementCollection Implements IDocument.Applets
        Public ReadOnly Property Body As IElement Implements IDocument.Body
        Public ReadOnly Property DocType As IDocumentType Implements IDocument.DocType
        Public ReadOnly Property DocumentElement As IElement Implements IDocument.DocumentElement
        Public ReadOnly Property Domain As String Implements IDocument.Domain
        Public ReadOnly Property Forms As IElementCollection Implements IDocument.Forms
        Public ReadOnly Property Images As IElementCollection Implements IDocument.Images
        Public ReadOnly Property Implementation As IDOMImplementation Implements IDocument.Implementation
        Public ReadOnly Property Links As IElementCollection Implements IDocument.Links
        Public ReadOnly Property Stylesheets As IStylesheetList Implements IDocument.Stylesheets
        Public ReadOnly Property Window As IWindow Implements IDocument.Window
        Public ReadOnly Property AccessibleObject As IntPtr Implements INode.AccessibleObject
        Public ReadOnly Property Attributes As IAttributeCollection Implements INode.Attributes
        Public ReadOnly Property ChildNodes As INodeList Implements INode.ChildNodes
        Public ReadOnly Property FirstChild As INode Implements INode.FirstChild
        Public ReadOnly Property LastChild As INode Implements INode.LastChild
        Public ReadOnly Property LocalName As String Implements INode.LocalName
        Public ReadOnly Property [Next] As INode Implements INode.Next
        Public ReadOnly Property Parent As INode Implements INode.Parent
        Public ReadOnly Property Previous As INode Implements INode.Previous

        Public ReadOnly Property Owner As IDocument Implements INode.Owner
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Type As NodeType Implements INode.Type
            Get
                Return NodeType.Document
            End Get
        End Property

        ''' <summary>
        ''' This method and every DOM query or edit below return Nothing, and Write and the event
        ''' methods do nothing, where a real engine's document would act on the page's content.
        ''' </summary>
        Public Function CreateAttribute(name As String) As IAttribute Implements IDocument.CreateAttribute
            Return Nothing
        End Function

        Public Function CreateElement(tagName As String) As IElement Implements IDocument.CreateElement
            Return Nothing
        End Function

        Public Function GetElement(x As Integer, y As Integer) As IElement Implements IDocument.GetElement
            Return Nothing
        End Function

        Public Function GetElementById(id As String) As IElement Implements IDocument.GetElementById
            Return Nothing
        End Function

        Public Function GetElementsByTagName(id As String) As IElementCollection Implements IDocument.GetElementsByTagName
            Return Nothing
        End Function

        Public Sub Write(text As String) Implements IDocument.Write
        End Sub

        Public Function AppendChild(child As INode) As INode Implements INode.AppendChild
            Return Nothing
        End Function

        Public Function InsertBefore(newChild As INode, refChild As INode) As INode Implements INode.InsertBefore
            Return Nothing
        End Function

        Public Function RemoveChild(child As INode) As INode Implements INode.RemoveChild
            Return Nothing
        End Function

        Public Function ReplaceChild(newChild As INode, oldChild As INode) As INode Implements INode.ReplaceChild
            Return Nothing
        End Function

        Public Sub AttachEventHandler(eventName As String, handler As [Delegate]) Implements INode.AttachEventHandler
        End Sub

        Public Sub AttachEventHandler(eventName As String, handler As EventHandler) Implements INode.AttachEventHandler
        End Sub

        Public Sub DetachEventHandler(eventName As String, handler As [Delegate]) Implements INode.DetachEventHandler
        End Sub

        Public Sub DetachEventHandler(eventName As String, handler As EventHandler) Implements INode.DetachEventHandler
        End Sub

        Public Sub FireEvent(eventName As String) Implements INode.FireEvent
        End Sub

        Public Overrides Function Equals(obj As Object) As Boolean Implements INode.Equals
            Return MyBase.Equals(obj)
        End Function

        Public Overrides Function GetHashCode() As Integer Implements INode.GetHashCode, IDocument.GetHashCode
            Return MyBase.GetHashCode()
        End Function

    End Class

End Namespace
