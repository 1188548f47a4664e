Imports System.Globalization
Imports System.IO
Imports System.Web
Imports System.Web.UI

Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>
    ''' Helpers that the care desk pages share: page script, dates in the hospital's day-first
    ''' patterns, and the application's log file.
    ''' </summary>
    Public Class GenFunction

        ''' <summary>
        ''' Registers the script to run after the form's markup, on a full load and after a partial
        ''' postback alike. With addDocumentReady it waits for $(document).ready.
        ''' </summary>
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal addDocumentReady As Boolean)
            If addDocumentReady Then
                script = "$(document).ready(function() {   " & script & "});"
            End If
            ScriptManager.RegisterStartupScript(page, page.GetType(), Guid.NewGuid().ToString("N"), script, True)
        End Sub

        ''' <summary>
        ''' Reads text in the day/month/year order of the pattern: the whole pattern, or its date part
        ''' alone or followed by a time. Answers False, and Date.MinValue, for anything else.
        ''' </summary>
        Public Function ConvertToDate(ByVal text As String, ByRef value As Date, ByVal pattern As String) As Boolean
            Dim datePart As String = pattern.Split(" "c)(0)
            Dim formats As String() = {pattern, datePart, datePart & " HH:mm", datePart & " HH:mm:ss", datePart & " H:mm:ss", datePart & " h:mm:ss tt"}
            Return Date.TryParseExact(If(text, "").Trim(), formats, CultureInfo.InvariantCulture, DateTimeStyles.None, value)
        End Function

        ''' <summary>
        ''' The date in the pattern, or "" for Date.MinValue, which the pages use for no date.
        ''' </summary>
        Public Function GetDateString(ByVal value As Date, ByVal pattern As String) As String
            If value = Date.MinValue Then Return ""
            Return value.ToString(pattern, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' Appends the time, the message, the two notes and the exception to App_Data/ErrorLog.txt.
        ''' </summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal source As String, ByVal user As String)
            Dim folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "App_Data")
            Directory.CreateDirectory(folder)
            File.AppendAllText(Path.Combine(folder, "ErrorLog.txt"), Date.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & " " & message & " " & source & " " & user & Environment.NewLine & If(ex Is Nothing, "", ex.ToString() & Environment.NewLine))
        End Sub
    End Class
End Namespace
