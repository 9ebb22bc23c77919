' Runs against the site as start.sh serves it on 127.0.0.1:8080.
Public Class ShowPDFTests
    Private Shared ReadOnly Http As New HttpClient()
    ''' <summary>
    ''' Climbs four levels from the test output folder into src/App_Data, which must be the folder
    ''' the running site maps ~/App_Data to.
    ''' </summary>
    Private Shared ReadOnly AppData As String = Path.Combine(AppContext.BaseDirectory, "..", "..", "..", "..", "src", "App_Data")

    Private Shared Function Show(file As String) As HttpResponseMessage
        ' The file name goes into the query string unescaped, and .Result blocks until the
        ' response arrives.
        Return Http.GetAsync("http://127.0.0.1:8080/WebComponent/PdfViewer/ShowPDF.aspx?file=" & file).Result
    End Function

    ' Puts the document into App_Data for one request, and returns the page.
    Private Shared Function ShowDocument(file As String, bytes As Byte()) As String
        Directory.CreateDirectory(AppData)
        IO.File.WriteAllBytes(Path.Combine(AppData, file), bytes)
        Try
            Return Show(file).Content.ReadAsStringAsync().Result
        Finally
            ' The Finally block deletes the file even when the request throws, so no test sees
            ' another test's document.
            IO.File.Delete(Path.Combine(AppData, file))
        End Try
    End Function

    <Fact>
    Public Sub ShowsADocumentInTheIframe()
        Dim bytes As Byte() = {37, 80, 68, 70, 45, 49, 46, 52, 10, 0, 255}
        Dim html As String = ShowDocument("test.pdf", bytes)
        Assert.Contains("src=""data:application/pdf;base64," & Convert.ToBase64String(bytes) & """", html)
        Assert.Contains("type=""application/pdf""", html)
        Assert.Contains("name=""test.pdf""", html)
        ' A control with Visible set to False renders nothing, so a missing id shows the Word
        ' container was hidden.
        Assert.DoesNotContain("htmlWordContainer", html)
    End Sub

    <Fact>
    Public Sub ShowsAWordDocumentAsHtml()
        Dim html As String = ShowDocument("two.docx", IO.File.ReadAllBytes(Path.Combine(AppContext.BaseDirectory, "..", "..", "..", "two.docx")))
        ' Each paragraph becomes its own p element, and the second one proves that < and & are
        ' encoded.
        Assert.Contains("<div id=""htmlWordContainer""><p>Horario</p><p>1 &lt; 2 &amp; fim</p></div>", html)
        Assert.DoesNotContain("<iframe", html)
    End Sub

    <Theory>
    <InlineData("missing.pdf")>
    <InlineData("../Web.config")>
    Public Sub AnswersNotFoundWhenNoDocumentIsNamed(file As String)
        ' Both cases give 404: "missing.pdf" does not exist, and "../Web.config" is reduced to
        ' "Web.config", which App_Data does not hold.
        Assert.Equal(HttpStatusCode.NotFound, Show(file).StatusCode)
    End Sub
End Class
