''' <summary>
''' Page helpers that act on the current request and hold no fields. RunScript queues a JavaScript
''' block through ScriptManager. AddToLogFile appends a timestamped entry with the exception to the
''' file named by the LogFile app setting, creating its folder first. CheckSession sends requests
''' with no HoCode in the session to sign-in, with ReturnUrl set to the current URL.
''' </summary>
Public Class GenFunction

    Public Sub RunScript(ByVal page As Page, ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If (addScriptTag) Then
            Script = "$(document).ready(function() {   " & Script & "});"
        End If
        ' The time plus a random number keeps keys apart, since a block with an already registered
        ' key is dropped.
        ScriptManager.RegisterClientScriptBlock(page, page.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), Script, True)
    End Sub

    Public Sub AddToLogFile(ByVal sMessage As String, ByVal ex As Exception, ByVal sValue1 As String, ByVal sValue2 As String)
        Dim sPath As String = HttpContext.Current.Server.MapPath(ConfigurationManager.AppSettings("LogFile"))
        Directory.CreateDirectory(Path.GetDirectoryName(sPath))
        File.AppendAllText(sPath, DateTime.Now.ToString("dd/MM/yyyy HH:mm:ss") & " " & sMessage & vbCrLf & Convert.ToString(ex) & vbCrLf & sValue1 & " " & sValue2 & vbCrLf)
    End Sub

    Public Sub CheckSession()
        Dim context As HttpContext = HttpContext.Current
        If context.Session("HoCode") Is Nothing Then
            context.Response.Redirect("~/Login.aspx?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl))
        End If
    End Sub

End Class
