''' <summary>The web root src/ hosted in-process, as ASP.NET runs it, answering one request a call.</summary>
Public Class Site
    Inherits MarshalByRefObject

    ''' <summary>
    ''' Creates a Site inside a separate ASP.NET application domain rooted at src and returns a
    ''' proxy to it. MarshalByRefObject is what lets calls cross into that domain.
    ''' </summary>
    Public Shared Function Start() As Site
        Dim built As String = New Uri(GetType(Site).Assembly.CodeBase).LocalPath
        ' This goes four folders up from the test assembly's folder, then into src. For example, a
        ' build in repo/tests/bin/Debug/net48 resolves to repo/src.
        Dim webRoot As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(built), "..", "..", "..", "..", "src"))
        ' ASP.NET loads the host class from the web root's bin folder.
        File.Copy(built, Path.Combine(webRoot, "bin", "Tests.dll"), True)
        Return CType(ApplicationHost.CreateApplicationHost(GetType(Site), "/", webRoot), Site)
    End Function

    ''' <summary>Returns the status, the session cookie set (or Nothing) and the body.</summary>
    Public Function Send(ByVal method As String, ByVal page As String, ByVal body As String, ByVal cookie As String) As String()
        Dim output As New StringWriter()
        Dim worker As New Worker(method, page, body, cookie, output)
        ' The request may finish on another thread, so Send waits for EndOfRequest before reading
        ' the status and output.
        HttpRuntime.ProcessRequest(worker)
        worker.Ended.WaitOne()
        ' Status stays 0 if no status was sent, and SetCookie stays Nothing when no cookie was
        ' issued.
        Return New String() {CStr(worker.Status), worker.SetCookie, output.ToString()}
    End Function

    Public Function [Get](ByVal page As String, ByVal cookie As String) As String()
        Return Send("GET", page, Nothing, cookie)
    End Function

    Public Function Post(ByVal page As String, ByVal body As String, ByVal cookie As String) As String()
        Return Send("POST", page, body, cookie)
    End Function

    ''' <summary>
    ''' Supplies a verb, a cookie and a form body to the runtime, and records the status and the
    ''' first part of any Set-Cookie.
    ''' </summary>
    Private Class Worker
        Inherits SimpleWorkerRequest

        Private ReadOnly method As String
        Private ReadOnly page As String
        Private ReadOnly body As Byte()
        Private ReadOnly cookie As String
        Public ReadOnly Ended As New Threading.ManualResetEvent(False)
        Public Status As Integer
        Public SetCookie As String

        Public Sub New(ByVal method As String, ByVal page As String, ByVal body As String, ByVal cookie As String, ByVal output As TextWriter)
            MyBase.New(page, "", output)
            Me.method = method
            ' Callers pass pages without a leading slash, so "examples/callingpage.aspx" becomes
            ' "/examples/callingpage.aspx".
            Me.page = "/" & page
            ' A Nothing body becomes zero bytes, which suppresses both content headers for GETs.
            Me.body = Text.Encoding.UTF8.GetBytes(If(body, ""))
            Me.cookie = cookie
        End Sub

        Public Overrides Function GetHttpVerbName() As String
            Return method
        End Function

        ' The whole page is the path: the base class would take what follows its first "/" as path info.
        Public Overrides Function GetUriPath() As String
            Return page
        End Function

        Public Overrides Function GetFilePath() As String
            Return page
        End Function

        Public Overrides Function GetPathInfo() As String
            Return ""
        End Function

        Public Overrides Function GetKnownRequestHeader(ByVal index As Integer) As String
            Select Case index
                Case HeaderCookie : Return cookie
                ' Both content headers appear only when there is a body. The form content type is
                ' what makes ASP.NET parse the body into Form fields.
                Case HeaderContentType : Return If(body.Length > 0, "application/x-www-form-urlencoded", Nothing)
                Case HeaderContentLength : Return If(body.Length > 0, CStr(body.Length), Nothing)
            End Select
            Return MyBase.GetKnownRequestHeader(index)
        End Function

        Public Overrides Function GetPreloadedEntityBody() As Byte()
            Return body
        End Function

        ''' <summary>
        ''' The entire body is offered as preloaded, so the runtime never tries to read more from a
        ''' connection.
        ''' </summary>
        Public Overrides Function IsEntireEntityBodyIsPreloaded() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' This releases the wait in Send.
        ''' </summary>
        Public Overrides Sub EndOfRequest()
            Ended.Set()
        End Sub

        Public Overrides Sub SendStatus(ByVal statusCode As Integer, ByVal statusDescription As String)
            Status = statusCode
        End Sub

        Public Overrides Sub SendKnownResponseHeader(ByVal index As Integer, ByVal value As String)
            ' Only the name=value part is kept, so "id=abc; path=/; HttpOnly" yields "id=abc",
            ' ready to pass back as the cookie header. All other response headers are ignored.
            If index = HeaderSetCookie Then SetCookie = value.Split(";"c)(0)
        End Sub
    End Class

End Class
