' Stand-in for the Command_Manager service: reading a SOAP 1.1 document/literal request and writing
' the answer (<XResponse><XResult>text</XResult></XResponse>) or a soap:Fault.
Imports System.Xml.Linq

Public Class PedidoSoap

    Public Nome As String
    Public [Namespace] As String
    Public EnderecoOrigem As String
    Private mobjElemento As XElement

    Private Shared ReadOnly nsEnvelope As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"

    Public Shared Function Le(strCorpo As String) As PedidoSoap
        Dim objDoc As XDocument = XDocument.Parse(strCorpo)
        Dim objBody As XElement = objDoc.Root.Element(nsEnvelope + "Body")
        If objBody Is Nothing Then Return Nothing
        Dim objOperacao As XElement = objBody.Elements().FirstOrDefault()
        If objOperacao Is Nothing Then Return Nothing
        Return New PedidoSoap With {.Nome = objOperacao.Name.LocalName, .Namespace = objOperacao.Name.NamespaceName, .mobjElemento = objOperacao}
    End Function

    ''' <summary>Text of the parameter element (Nothing when the client left it out).</summary>
    Public Function Texto(strParametro As String) As String
        Dim objElemento As XElement = mobjElemento.Elements().FirstOrDefault(Function(x) x.Name.LocalName = strParametro)
        If objElemento Is Nothing Then Return Nothing
        Return objElemento.Value
    End Function

    ''' <summary>Items of a String() parameter (&lt;arrX&gt;&lt;string&gt;..&lt;/string&gt;&lt;/arrX&gt;).</summary>
    Public Function Lista(strParametro As String) As String()
        Dim objElemento As XElement = mobjElemento.Elements().FirstOrDefault(Function(x) x.Name.LocalName = strParametro)
        If objElemento Is Nothing Then Return New String() {}
        Return objElemento.Elements().Select(Function(x) x.Value).ToArray()
    End Function

End Class

Public Module Soap

    Private ReadOnly nsEnvelope As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly nsXsi As XNamespace = "http://www.w3.org/2001/XMLSchema-instance"
    Private ReadOnly nsXsd As XNamespace = "http://www.w3.org/2001/XMLSchema"

    Private Function Envelope(objConteudo As XElement) As String
        Dim objEnvelope As New XElement(nsEnvelope + "Envelope",
            New XAttribute(XNamespace.Xmlns + "soap", nsEnvelope.NamespaceName),
            New XAttribute(XNamespace.Xmlns + "xsi", nsXsi.NamespaceName),
            New XAttribute(XNamespace.Xmlns + "xsd", nsXsd.NamespaceName),
            New XElement(nsEnvelope + "Body", objConteudo))
        Return "<?xml version=""1.0"" encoding=""utf-8""?>" & objEnvelope.ToString(SaveOptions.DisableFormatting)
    End Function

    Public Function Resposta(strOperacao As String, strNamespace As String, strResultado As String) As String
        Dim ns As XNamespace = strNamespace
        Return Envelope(New XElement(ns + (strOperacao & "Response"), New XElement(ns + (strOperacao & "Result"), strResultado)))
    End Function

    Public Function Falha(strCodigo As String, strMensagem As String) As String
        Return Envelope(New XElement(nsEnvelope + "Fault",
            New XElement("faultcode", strCodigo),
            New XElement("faultstring", strMensagem)))
    End Function

End Module
