Option Strict On
Option Explicit On


Namespace ASP
Public Class webcomponent_pdfviewer_showpdf_aspx
    Inherits Global.EnsinoBasico.ShowPDF
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean

    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/WebComponent/PdfViewer/ShowPDF.aspx"
        If Not __initialized Then
            Dim dependencies(0) As String
            dependencies(0) = "~/WebComponent/PdfViewer/ShowPDF.aspx"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    '''<summary>
    '''Profile property.
    '''</summary>
    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    '''<summary>
    '''ApplicationInstance property.
    '''</summary>
    Protected ReadOnly Property ApplicationInstance() As _global_asax
        Get
            Return CType(Me.Context.ApplicationInstance, _global_asax)
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control2() As System.Web.UI.DataBoundLiteralControl
        Dim literal As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(4, 3)
        literal.SetStaticString(0, vbCrLf & "        <iframe src=""")
        literal.SetStaticString(1, """" & vbCrLf & "            type=""")
        literal.SetStaticString(2, """" & vbCrLf & "            name=""")
        literal.SetStaticString(3, """" & vbCrLf & "            frameborder=""0""" & vbCrLf & "            marginheight=""0""" & vbCrLf & "            marginwidth=""0""" & vbCrLf & "            width=""100%""" & vbCrLf & "            height=""100%""" & vbCrLf & "            scrolling=""auto""></iframe>" & vbCrLf & "    ")
        AddHandler literal.DataBinding, AddressOf Me.__DataBind__control2
        Return literal
    End Function

    Public Sub __DataBind__control2(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim Container As Global.EnsinoBasico.ShowPDF = CType(target.BindingContainer, Global.EnsinoBasico.ShowPDF)
        target.SetDataBoundString(0, System.Convert.ToString(base64File, System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, System.Convert.ToString(contentTypeX, System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, System.Convert.ToString(name, System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControlmyIframeContainer() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim container As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.myIframeContainer = container
        container.ID = "myIframeContainer"
        Dim literal As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control2()
        Dim parser As System.Web.UI.IParserAccessor = container
        parser.AddParsedSubObject(literal)
        Return container
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControlhtmlWordContainer() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim container As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.htmlWordContainer = container
        container.ID = "htmlWordContainer"
        Return container
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControlTree(ByVal __ctrl As webcomponent_pdfviewer_showpdf_aspx)
        Me.InitializeCulture()
        Dim iframeContainer As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim wordContainer As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim parser As System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<body>" & vbCrLf & "    " & vbCrLf & vbCrLf & "    "))
        iframeContainer = Me.__BuildControlmyIframeContainer()
        parser.AddParsedSubObject(iframeContainer)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "    "))
        wordContainer = Me.__BuildControlhtmlWordContainer()
        parser.AddParsedSubObject(wordContainer)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "</body>" & vbCrLf & vbCrLf & "<script>" & vbCrLf & "    " & vbCrLf & "</script>" & vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1641734482
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
