Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Web
Imports System.Web.UI

Namespace Datamate.Mediware.CAS.Core
    Public Class GenFunction
        ''' <summary>Appends the time, the message and the exception to the day's log file in the folder of the setting "LogFolder".</summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal detail1 As String, ByVal detail2 As String)
            Dim folder As String = Path.Combine(HttpRuntime.AppDomainAppPath, ConfigurationManager.AppSettings("LogFolder"))
            Directory.CreateDirectory(folder)
            File.AppendAllText(Path.Combine(folder, "Error_" & Date.Now.ToString("yyyyMMdd") & ".log"),
                               String.Join(" | ", Date.Now.ToString("dd/MM/yyyy HH:mm:ss"), message, detail1, detail2) & vbCrLf & ex.ToString() & vbCrLf)
        End Sub

        ''' <summary>Registers the script with the page's ScriptManager, after a full load and in the UpdatePanel's async answer;
        ''' each call under a key of its own, so that no script is dropped.</summary>
        ''' <param name="isStartup">True: a startup script, run once the page is loaded; False: a script block at the top of the form</param>
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal isStartup As Boolean)
            Dim key As String = Guid.NewGuid().ToString()
            If isStartup Then
                ScriptManager.RegisterStartupScript(page, page.GetType(), key, script, True)
            Else
                ScriptManager.RegisterClientScriptBlock(page, page.GetType(), key, script, True)
            End If
        End Sub

        ''' <summary>Parses text of exactly the given format (invariant culture) into result; False when it doesn't fit.</summary>
        Public Function ConvertToDate(ByVal text As String, ByRef result As Date, ByVal format As String) As Boolean
            Return Date.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, result)
        End Function
    End Class
End Namespace
