Imports System.IO
Imports System.Text.RegularExpressions
Imports Xunit

Public Class ScriptTests
    ''' <summary>The names of the script functions that src/ calls in the scripts it registers or in event attributes.</summary>
    Private Shared Function FunctionsCalledByTheServer() As SortedSet(Of String)
        ' Climbs from the test output folder to the folder holding src/App.vbproj, so the scan
        ' reads the site's sources wherever the tests run.
        Dim folder As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Not File.Exists(Path.Combine(folder.FullName, "src", "App.vbproj"))
            folder = folder.Parent
        End While
        Dim names As New SortedSet(Of String)
        For Each file As String In Directory.GetFiles(Path.Combine(folder.FullName, "src"), "*.vb", SearchOption.AllDirectories)
            ' Only lines that register a script with RunScript or set an "on…" event attribute are
            ' scanned.
            For Each line As String In IO.File.ReadAllLines(file).Where(Function(l) l.Contains("RunScript(") OrElse l.Contains("SetAttribute(""on"))
                ' Matches each VB string literal, where a doubled quote stands for a single quote.
                For Each literal As Match In Regex.Matches(line, """((?:[^""]|"""")*)""")
                    ' A name followed by "(" counts as a call unless a word character, dot, dollar
                    ' or single quote precedes it. For example, "ShowError('Info','Data Saved')"
                    ' yields ShowError.
                    For Each called As Match In Regex.Matches(literal.Groups(1).Value, "(?<![\w.$'])([A-Za-z_]\w*)\s*\(")
                        ' The "function" keyword and RunScript itself are not calls to check.
                        If called.Groups(1).Value <> "function" AndAlso called.Groups(1).Value <> "RunScript" Then names.Add(called.Groups(1).Value)
                    Next
                Next
            Next
        Next
        Return names
    End Function

    <Fact>
    Public Sub EveryFunctionTheServerCallsIsDefinedInThePage()
        Dim id As String = Site.NewId()
        Dim html As String = New Site(id, "Nurse " & id, id).Open(Site.NewVisit(id))
        Dim names As SortedSet(Of String) = FunctionsCalledByTheServer()
        ' The set must match exactly, so any newly called function fails here until it is listed.
        Assert.Equal({"Allergy", "CheckPainType", "DrawDatePicker", "initialSetup", "maskedit", "numDotOnly", "ShowError", "TriageMast", "Vitals"}, names)
        ' Each name must be defined in the rendered page as "function Name(".
        Assert.Empty(names.Where(Function(name) Not html.Contains("function " & name & "(")))
    End Sub
End Class
