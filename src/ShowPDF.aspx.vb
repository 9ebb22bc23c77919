Namespace EnsinoBasico
    Public Class ShowPDF
        Inherits Page

        Protected WithEvents myIframeContainer As HtmlGenericControl
        Protected WithEvents htmlWordContainer As HtmlGenericControl

        Public base64File As String
        Public contentTypeX As String
        Public name As String

        Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            Dim filePath As String = Server.MapPath("~/App_Data/" & Path.GetFileName(Request.QueryString("file")))
            If Not File.Exists(filePath) Then
                Response.StatusCode = 404
                Response.End()
            End If

            name = Path.GetFileName(filePath)
            contentTypeX = MimeMapping.GetMimeMapping(name)
            base64File = "data:" & contentTypeX & ";base64," & Convert.ToBase64String(File.ReadAllBytes(filePath))
            htmlWordContainer.Visible = False
            DataBind()
        End Sub
    End Class
End Namespace
