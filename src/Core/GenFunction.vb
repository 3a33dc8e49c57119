Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Web
Imports System.Web.UI

Namespace Cylaza.Sysatro.CAS.Core
    Public Class GenFunction

        ' Runs the script in the browser after a full or a partial postback; each call gets its own key.
        Public Sub RunScript(page As Page, script As String, flag As Boolean)
            ScriptManager.RegisterStartupScript(page, page.GetType(), Guid.NewGuid().ToString(), script, True)
        End Sub

        Public Sub RunScript(script As String, flag1 As Boolean, flag2 As Boolean)
            Dim page As Page = TryCast(HttpContext.Current.Handler, Page)
            If page IsNot Nothing Then
                RunScript(page, script, flag1)
            End If
        End Sub

        Public Function ConvertToDate(text As String, ByRef result As DateTime, format As String) As Boolean
            Return DateTime.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, result)
        End Function

        ' A relative LogFile is taken from the application's root folder.
        Public Sub AddToLogFile(message As String, ex As Exception, text1 As String, text2 As String)
            File.AppendAllText(Path.Combine(HttpRuntime.AppDomainAppPath, ConfigurationManager.AppSettings("LogFile")),
                               Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & " " & ex.ToString() & Environment.NewLine)
        End Sub

    End Class
End Namespace
