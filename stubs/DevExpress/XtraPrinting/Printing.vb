' Stand-in for DevExpress (DevExpress.XtraPrinting): PrintableComponentLink and its options. The link lays the
' grid's visible rows and columns out on pages (header/footer texts, logo, page numbers) and prints them with
' the WinForms print dialog or writes them as PDF (PDFsharp) or XLSX (ClosedXML).
Imports System.Collections.Specialized
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid

Namespace DevExpress.XtraPrinting

    Public Enum BrickAlignment
        None = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum TextExportMode
        Value = 0
        Text = 1
    End Enum

    Public Enum XlsxExportMode
        SingleFile = 0
        SingleFilePageByPage = 1
        DifferentFiles = 2
    End Enum

    Public Enum PdfJpegImageQuality
        Lowest = 10
        Low = 25
        Medium = 50
        High = 75
        Highest = 100
    End Enum

    Public Class CsvExportOptions
        Public Property Separator As String = ","
        Public Property TextExportMode As TextExportMode = TextExportMode.Text
        Public Property Encoding As System.Text.Encoding = New System.Text.UTF8Encoding(True)
    End Class

    Public Class XlsxExportOptions
        Public Property SheetName As String = "Sheet"
        Public Property TextExportMode As TextExportMode = TextExportMode.Value
        Public Property ExportMode As XlsxExportMode = XlsxExportMode.SingleFile
    End Class

    Public Class PdfDocumentOptions
        Public Property Author As String = ""
        Public Property Title As String = ""
        Public Property Subject As String = ""
    End Class

    Public Class PdfExportOptions
        Public Property Compressed As Boolean = True
        Public Property ConvertImagesToJpeg As Boolean
        Public Property ImageQuality As PdfJpegImageQuality = PdfJpegImageQuality.Highest
        Public ReadOnly Property DocumentOptions As New PdfDocumentOptions()
    End Class

    Public Class PageArea
        Public ReadOnly Property Content As New StringCollection()
        Public Property Font As Font
        Public Property LineAlignment As BrickAlignment = BrickAlignment.Near
    End Class

    Public Class PageHeaderArea
        Inherits PageArea
    End Class

    Public Class PageFooterArea
        Inherits PageArea
    End Class

    Public Class PageHeaderFooter
        Public ReadOnly Property Header As New PageHeaderArea()
        Public ReadOnly Property Footer As New PageFooterArea()
    End Class

    Public Class Document
        Public Property AutoFitToPagesWidth As Integer
        Public Property Name As String = ""
    End Class

    Public Class PrintingSystemBase
        Inherits System.ComponentModel.Component

        Public ReadOnly Property Document As New Document()
    End Class

    Public Class PrintingSystem
        Inherits PrintingSystemBase
    End Class

    ''' <summary>Prints or exports a GridControl (its main view's visible rows and columns).</summary>
    Public Class PrintableComponentLink
        Inherits System.ComponentModel.Component

        Private ReadOnly mPs As PrintingSystemBase
        Private ReadOnly mHeaderFooter As New PageHeaderFooter()
        Private mPages As List(Of PrintPage)

        Public Sub New()
            Me.New(New PrintingSystem())
        End Sub

        Public Sub New(ps As PrintingSystemBase)
            mPs = If(ps, New PrintingSystem())
        End Sub

        Public Property Component As Object
        Public ReadOnly Property Images As New List(Of Image)
        Public Property Margins As New Margins(100, 100, 100, 100)
        Public Property PaperKind As PaperKind = PaperKind.A4
        Public Property Landscape As Boolean

        Public ReadOnly Property PrintingSystem As PrintingSystemBase
            Get
                Return mPs
            End Get
        End Property

        Public ReadOnly Property PageHeaderFooter As Object
            Get
                Return mHeaderFooter
            End Get
        End Property

        ''' <summary>Lays the grid out on pages.</summary>
        Public Sub CreateDocument()
            mPages = PageLayout.Build(Me, mHeaderFooter)
        End Sub

        Friend ReadOnly Property Grid As GridControl
            Get
                Return TryCast(Component, GridControl)
            End Get
        End Property

        Friend ReadOnly Property PageSizeHundredths As SizeF
            Get
                Dim s As SizeF = PaperSize(PaperKind)
                If Landscape Then Return New SizeF(s.Height, s.Width)
                Return s
            End Get
        End Property

        Private Shared Function PaperSize(kind As PaperKind) As SizeF
            Select Case kind
                Case PaperKind.Letter : Return New SizeF(850, 1100)
                Case PaperKind.Legal : Return New SizeF(850, 1400)
                Case PaperKind.A3 : Return New SizeF(1169, 1654)
                ' Only Letter, Legal and A3 have their own sizes. Any other PaperKind, including
                ' custom ones, is laid out as A4.
                Case Else : Return New SizeF(827, 1169)
            End Select
        End Function

        Private Function Pages() As List(Of PrintPage)
            If mPages Is Nothing Then CreateDocument()
            Return mPages
        End Function

        ''' <summary>Shows the print dialog and prints the pages on OK.</summary>
        Public Sub PrintDlg()
            Dim pgs As List(Of PrintPage) = Pages()
            Using doc As New PrintDocument()
                doc.DocumentName = If(mPs.Document.Name, "")
                doc.DefaultPageSettings.Landscape = Landscape
                doc.DefaultPageSettings.Margins = New Margins(0, 0, 0, 0)
                Dim index As Integer = 0
                AddHandler doc.BeginPrint, Sub(s, e) index = 0
                AddHandler doc.PrintPage, Sub(s, e)
                                              If index < pgs.Count Then GdiRenderer.Draw(e.Graphics, pgs(index))
                                              index += 1
                                              e.HasMorePages = index < pgs.Count
                                          End Sub
                Using dlg As New PrintDialog()
                    dlg.Document = doc
                    dlg.UseEXDialog = True
                    dlg.AllowSomePages = False
                    If dlg.ShowDialog() = DialogResult.OK Then doc.Print()
                End Using
            End Using
        End Sub

        Public Sub Print()
            ' Print always shows the dialog here. DevExpress Print sends the document to the
            ' default printer without asking.
            PrintDlg()
        End Sub

        Public Sub ExportToPdf(filePath As String, options As PdfExportOptions)
            PdfWriter.Write(Pages(), PageSizeHundredths, filePath, If(options, New PdfExportOptions()))
        End Sub

        Public Sub ExportToPdf(filePath As String)
            ExportToPdf(filePath, New PdfExportOptions())
        End Sub

        Public Sub ExportToXlsx(filePath As String, options As XlsxExportOptions)
            If Grid Is Nothing Then Throw New InvalidOperationException("No component to export.")
            GridExporter.ExportXlsx(Grid, filePath, If(options, New XlsxExportOptions()))
        End Sub

        Public Sub ExportToXlsx(filePath As String)
            ExportToXlsx(filePath, New XlsxExportOptions())
        End Sub

        Public Sub ExportToCsv(filePath As String, options As CsvExportOptions)
            If Grid Is Nothing Then Throw New InvalidOperationException("No component to export.")
            GridExporter.ExportCsv(Grid, filePath, If(options, New CsvExportOptions()))
        End Sub
    End Class

End Namespace
