' Runs against the site as start.sh serves it on 127.0.0.1:8080.
Public Class ShowPDFTests
    Private Shared ReadOnly Http As New HttpClient()
    Private Shared ReadOnly AppData As String = Path.Combine(AppContext.BaseDirectory, "..", "..", "..", "..", "src", "App_Data")

    Private Shared Function Show(file As String) As HttpResponseMessage
        Return Http.GetAsync("http://127.0.0.1:8080/WebComponent/PdfViewer/ShowPDF.aspx?file=" & file).Result
    End Function

    <Fact>
    Public Sub ShowsADocumentInTheIframe()
        Dim bytes As Byte() = {37, 80, 68, 70, 45, 49, 46, 52, 10, 0, 255}
        Directory.CreateDirectory(AppData)
        File.WriteAllBytes(Path.Combine(AppData, "test.pdf"), bytes)
        Try
            Dim html As String = Show("test.pdf").Content.ReadAsStringAsync().Result
            Assert.Contains("src=""data:application/pdf;base64," & Convert.ToBase64String(bytes) & """", html)
            Assert.Contains("type=""application/pdf""", html)
            Assert.Contains("name=""test.pdf""", html)
            Assert.DoesNotContain("htmlWordContainer", html)
        Finally
            File.Delete(Path.Combine(AppData, "test.pdf"))
        End Try
    End Sub

    <Theory>
    <InlineData("missing.pdf")>
    <InlineData("../Web.config")>
    Public Sub AnswersNotFoundWhenNoDocumentIsNamed(file As String)
        Assert.Equal(HttpStatusCode.NotFound, Show(file).StatusCode)
    End Sub
End Class
