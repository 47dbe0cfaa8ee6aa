''' <summary>
''' Calls the module's helpers directly with small worked inputs, then checks how the three rows of
''' text options reshape the input "one", blank, "two". Each Theory row writes options.txt, creates
''' the page and looks for its expected paragraph markup in html\options.html.
''' </summary>
Public Class ModuleRulesTests
    Private Const Indent As String = "&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;"

    <Fact>
    Public Sub ConvertCurlyMendsMisDecodedQuotes()
        Assert.Equal("It's", convertCurly("Itâ€™s"))
        Assert.Equal("It's", convertCurly("ItÃ¢â‚¬â„¢s"))
        Assert.Equal("""Hi""", convertCurly("â€œHiâ€"))
    End Sub

    <Fact>
    Public Sub TitleIsNameAfterLastBackslashUpToLastDot()
        ' Only the last dot is cut, so the inner dot of "my.report" stays.
        Assert.Equal("my.report", getTitle("C:\docs\my.report.txt"))
    End Sub

    <Fact>
    Public Sub EmptyCssNameGivesNoStylesheet()
        Assert.Equal("", getCSS(""))
    End Sub

    <Fact>
    Public Sub HtmlColourPadsEachPartToTwoDigits()
        ' 10, 200 and 5 become 0A, C8 and 05.
        Assert.Equal("#0AC805", ConvertRGBToHTMLColor(10, 200, 5))
    End Sub

    <Theory>
    <InlineData(True, False, "<p>" & Indent & "one<br>" & vbCrLf & Indent & "two<br>" & vbCrLf & "</td>")>
    <InlineData(False, True, "<p>" & Indent & "one" & vbCrLf & "<p>" & vbCrLf & Indent & "two" & vbCrLf & "</td>")>
    <InlineData(True, True, "<p>" & Indent & "one" & vbCrLf & "<br>" & vbCrLf & Indent & "two" & vbCrLf & "</td>")>
    Public Sub TextOptionsShapeBlankLinesAndBreaks(ByVal removeBlanks As Boolean, ByVal ignoreBreaks As Boolean, ByVal expected As String)
        LoadText("options.txt", True, removeBlanks, ignoreBreaks, "one", "", "two").btnCreate.PerformClick()
        Assert.Contains(expected, File.ReadAllText(Path.Combine(Here, "html", "options.html")))
    End Sub
End Class
