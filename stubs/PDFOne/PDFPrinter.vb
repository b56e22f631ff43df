' A stand-in for the Gnostice PDFOne printer component (Gnostice.PDFOne.PDFPrinter.PDFPrinter), written from
' the program's callers: it holds the document that the print form draws on (Document, as CstPDFDoc) and
' closes it (CloseDocument).
Namespace Global.Gnostice.PDFOne.PDFPrinter

    Public Class PDFPrinter
        Private doc As CstPDFDoc

        ''' <summary>The loaded document (a CstPDFDoc), or Nothing before LoadDocument.</summary>
        Public ReadOnly Property Document As PDFDocument
            Get
                Return doc
            End Get
        End Property

        ''' <summary>Opens a PDF file as the document to draw on and print.</summary>
        Public Sub LoadDocument(ByVal fileName As String)
            CloseDocument()
            doc = New CstPDFDoc(fileName)
        End Sub

        Public Sub CloseDocument()
            If doc IsNot Nothing Then doc.Close()
            doc = Nothing
        End Sub
    End Class

End Namespace
