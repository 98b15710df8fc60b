Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Web
Imports System.Web.Security

Namespace Cylaza.Sysatro.CAS.Domain

    Public Class GenFunction

        ' Sends a user who is not signed in to the sign-in page and ends the request.
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session("UserCode") Is Nothing Then
                ' Passing True ends the response at once, so the caller's code after CheckSession
                ' does not run; ReturnUrl carries the encoded raw URL with its query string, so
                ' sign-in can come back to the same page.
                context.Response.Redirect(FormsAuthentication.LoginUrl & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl), True)
            End If
        End Sub

        Public Function ConvertToDate(ByVal text As String, ByRef result As DateTime, ByVal format As String) As Boolean
            Dim parsed As DateTime
            ' Text must match format exactly, e.g. "02/01/2020 09:00:00 AM" with "dd/MM/yyyy
            ' hh:mm:ss tt" gives 2 January 2020 09:00; on failure result keeps its earlier value.
            If Not DateTime.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, parsed) Then Return False
            result = parsed
            Return True
        End Function

        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal source As String, ByVal detail As String)
            ' The folder named by the LogFolder setting sits under the application root and is
            ' created when missing; each call appends one line that joins the time, message,
            ' source, detail and exception text with " | ".
            Dim folder As String = Path.Combine(HttpRuntime.AppDomainAppPath, ConfigurationManager.AppSettings("LogFolder"))
            Directory.CreateDirectory(folder)
            File.AppendAllText(Path.Combine(folder, "ErrorLog.txt"), String.Join(" | ", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"), message, source, detail, ex.ToString()) & Environment.NewLine)
        End Sub

    End Class

End Namespace
