Namespace EnsinoBasico
    Public Class ShowPDF
        Inherits Page

        Protected WithEvents myIframeContainer As HtmlGenericControl
        Protected WithEvents htmlWordContainer As HtmlGenericControl

        ''' <summary>
        ''' These public fields are set in Page_Load and read by the page's data-binding expressions
        ''' when DataBind runs.
        ''' </summary>
        Public base64File As String
        Public contentTypeX As String
        Public name As String

        Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            ' GetFileName drops any directory part, so "../Web.config" is looked up as
            ' "Web.config" inside App_Data and cannot leave that folder.
            name = Path.GetFileName(Request.QueryString("file"))
            Dim filePath As String = Server.MapPath("~/App_Data/" & name)
            If Not File.Exists(filePath) Then
                Response.StatusCode = 404
                ' Response.End stops the request here, so nothing below runs for a missing file.
                Response.End()
            End If

            contentTypeX = MimeMapping.GetMimeMapping(name)
            If Path.GetExtension(name).ToLower() = ".docx" Then
                Using doc As WordprocessingDocument = WordprocessingDocument.Open(filePath, False)
                    For Each p As Paragraph In doc.MainDocumentPart.Document.Body.Descendants(Of Paragraph)()
                        ' Only each paragraph's plain text is kept and HTML-encoded, so "1 < 2 &
                        ' fim" becomes "<p>1 &lt; 2 &amp; fim</p>".
                        htmlWordContainer.InnerHtml &= "<p>" & HttpUtility.HtmlEncode(p.InnerText) & "</p>"
                    Next
                End Using
                myIframeContainer.Visible = False
            Else
                ' The whole file is embedded as a data URI, e.g. "data:application/pdf;base64,..."
                ' for test.pdf.
                base64File = "data:" & contentTypeX & ";base64," & Convert.ToBase64String(File.ReadAllBytes(filePath))
                htmlWordContainer.Visible = False
            End If
            ' This must run after the fields are set, because the binding expressions read their
            ' values at this point.
            DataBind()
        End Sub
    End Class
End Namespace
