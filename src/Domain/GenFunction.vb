Imports System.Configuration
Imports System.IO
Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' Shared helpers of the result screens: the session check, client script registration and the log file.
    ''' </summary>
    Public Class GenFunction

        ''' <summary>
        ''' Sends a request without a signed-in user to the sign-in page named by the LoginPage setting.
        ''' </summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session Is Nothing OrElse Len(context.Session("UserCode")) = 0 Then
                context.Response.Redirect(ConfigurationManager.AppSettings("LoginPage") & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl))
            End If
        End Sub

        ''' <summary>
        ''' Registers the script on the page, as the page's own RunScript does. A failure is logged, never thrown.
        ''' </summary>
        Public Sub RunScript(ByVal target As Object, ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
            Try
                Dim page As Page = CType(target, Page)
                If addScriptTag = True Then
                    Script = "$(document).ready(function() {   " & Script & "});"
                End If
                ScriptManager.RegisterClientScriptBlock(page, page.GetType, DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), Script, True)
            Catch ex As Exception
                AddToLogFile("RunScript Error : " & ex.Message, Nothing, "", "")
            End Try
        End Sub

        ''' <summary>
        ''' Appends one line to the file named by the LogFile setting, relative to the site's folder.
        ''' </summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal exception As Exception, ByVal screen As String, ByVal detail As String)
            Try
                File.AppendAllText(Path.Combine(HttpRuntime.AppDomainAppPath, ConfigurationManager.AppSettings("LogFile")), DateTime.Now.ToString("s") & " " & screen & " " & message & " " & detail & If(exception Is Nothing, "", " " & exception.ToString()) & Environment.NewLine)
            Catch
            End Try
        End Sub

    End Class

End Namespace
