Imports System.Globalization
Imports System.IO
Imports System.Web

' Common helpers that the site's pages share.
Public Class GenFunction

    ' A postback that arrives on a new session has lost the page's state: the browser is sent to a fresh load.
    Public Sub CheckSession()
        Dim context As HttpContext = HttpContext.Current
        If context.Session.IsNewSession And context.Request.HttpMethod = "POST" Then
            context.Response.Redirect(context.Request.Path)
        End If
    End Sub

    Public Function GetDateString(ByVal value As Date, ByVal format As String) As String
        Return value.ToString(format, CultureInfo.InvariantCulture)
    End Function

    Public Function ConvertToDate(ByVal text As String, ByRef value As Date, ByVal format As String) As Boolean
        Return Date.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, value)
    End Function

    ' Appends a time-stamped line to the log file named by the LogFile setting.
    Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal pageName As String, ByVal userName As String)
        Dim logFile As String = HttpContext.Current.Server.MapPath(System.Configuration.ConfigurationManager.AppSettings("LogFile"))
        Directory.CreateDirectory(Path.GetDirectoryName(logFile))
        File.AppendAllText(logFile, Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & " " & message & " " & pageName & " " & userName & " " & ex.ToString().Replace(vbCrLf, " ").Replace(vbLf, " ") & vbCrLf)
    End Sub
End Class
