Imports System.Drawing.Imaging

''' <summary>
''' Indent is the six non-breaking spaces that an indented line gets in the expected pages, so the
''' expected markup can be built from it.
''' </summary>
Public Class MainWindowTests
    Private Const Indent As String = "&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;"

    <Fact>
    Public Sub CreateTurnsTextIntoStyledPage()
        ' The stylesheet goes into the css folder beside the executable, which frmmain's Load
        ' makes, and its single rule is looked for again inside the page.
        File.WriteAllText(Path.Combine(Here, "css", "plain.css"), "p{color:#123456;}")
        ' LoadText writes these five lines and loads them through loadInput, so each one passes
        ' convertCurly before it reaches ListBox1; the empty line tests paragraph breaks and the
        ' last line tests escaping.
        Dim main As frmmain = LoadText("story.txt", True, False, False, "first line", "Itâ€™s second", "", "third", "a <b> & c")
        ' Tag and Text are set the way btnBrowseCSS_Click sets them: the folder ending in "\" and
        ' the bare name, which are joined into the stylesheet path.
        main.lblCSS.Tag = Path.Combine(Here, "css") & "\"
        main.lblCSS.Text = "plain.css"
        ' With chkCSS cleared, the stylesheet's text is expected inside a style element of the
        ' page.
        main.chkCSS.Checked = False
        ' The input name does not end in .rtf, so btnCreate_Click takes the text path and writes
        ' getTitle("story.txt") & ".html" into lblOutputFile.Tag, which is the html folder under
        ' the default settings.
        main.btnCreate.PerformClick()

        Dim page As String = File.ReadAllText(Path.Combine(Here, "html", "story.html"))
        Assert.Contains("<style type='text/css'>" & vbCrLf & "p{color:#123456;}</style>", page)
        ' The heading is the title "story" with its first letter raised.
        Assert.Contains("<h1>Story</h1>", page)
        ' Traced: "first line" is indented and ends in "<br>", the misread apostrophe comes back
        ' as "It's" with no indent, the blank line opens a new "<p>", "third" is indented again,
        ' "<", ">" and "&" become entities, and the block closes at "</td>".
        Assert.Contains("<p>" & Indent & "first line<br>" & vbCrLf & "It's second<br>" & vbCrLf & "<p>" & vbCrLf & Indent & "third<br>" & vbCrLf & "a &lt;b&gt; &amp; c<br>" & vbCrLf & "</td>", page)
        ' LinkLabel1 is expected to show the path of the page that was just written.
        Assert.EndsWith("html\story.html", main.LinkLabel1.Text)
    End Sub

    <Fact>
    Public Sub CreateTurnsRtfIntoPageWithFormattingAndPicture()
        Dim main As frmmain = MainWindow()
        ' loadInput sends sim1.rtf to RichTextBox1 rather than ListBox1 because of its .rtf
        ' extension, and btnCreate_Click then takes the RTF path.
        main.loadInput(Path.Combine(Here, "documents", "sim1.rtf"))
        main.btnCreate.PerformClick()

        Dim page As String = File.ReadAllText(Path.Combine(Here, "html", "sim1.html"))
        Assert.Contains("<h1>Sim1</h1>", page)
        ' The RTF page opens its paragraph in the main cell, and each run is wrapped in a span
        ' whose style begins with a font family.
        Assert.Contains("<tr><td class='main'><p>" & vbCrLf & "<span style=""font-family: ", page)
        Assert.Contains("<strong>bold words</strong>", page)
        ' Mono wraps the box's first line after "italic " on some machines, and gives the space at a wrap no colour.
        Assert.Contains("<i>italic", page)
        ' Ending the check at "words</i>." also shows that the full stop falls outside the italic
        ' run.
        Assert.Contains("words</i>.", page)
        Assert.Contains("</span><span style=""font-family: ", page)
        ' The picture from sim1.rtf is expected as sim1_rtf1.jpg both beside the page in html and
        ' in temp.
        For Each folder As String In {"html", "temp"}
            Using picture As Image = Image.FromFile(Path.Combine(Here, folder, "sim1_rtf1.jpg"))
                ' Comparing RawFormat GUIDs checks that the bytes really are JPEG and not just
                ' that the name ends in .jpg.
                Assert.Equal(ImageFormat.Jpeg.Guid, picture.RawFormat.Guid)
                Assert.Equal(New Size(24, 16), picture.Size)
            End Using
        Next
        ' After the conversion the cancel button is hidden again and Create is enabled again, so
        ' the form is ready for another run.
        Assert.False(main.btnCancelRTF.Visible)
        Assert.True(main.btnCreate.Enabled)
    End Sub

    <Fact>
    Public Sub RtfPageKeepsCustomColoursFirstUnderlineAndMarkupCharacters()
        Dim main As frmmain = MainWindow()
        ' "{\rtf1}" holds no text at all, yet creating a page from it must still leave Create
        ' enabled and the menu shown.
        File.WriteAllText(Path.Combine(Here, "documents", "empty.rtf"), "{\rtf1}")
        main.loadInput(Path.Combine(Here, "documents", "empty.rtf"))
        main.btnCreate.PerformClick()
        Assert.True(main.btnCreate.Enabled)
        Assert.True(main.MenuStrip1.Visible)

        File.WriteAllText(Path.Combine(Here, "documents", "marks.rtf"), "{\rtf1{\colortbl;\red10\green20\blue30;\red40\green50\blue60;}\cf1\ul a<b\ul0  & \cf2 c>d}")
        main.loadInput(Path.Combine(Here, "documents", "marks.rtf"))
        main.btnCreate.PerformClick()
        Dim page As String = File.ReadAllText(Path.Combine(Here, "html", "marks.html"))
        ' 10, 20 and 30 become 0A, 14 and 1E, each padded to two hex digits; the underline closes
        ' before the escaped " & ", and the span closes where the colour changes.
        Assert.Contains("color: #0A141E""><u>a&lt;b</u> &amp; </span><span", page)
        Assert.Contains("color: #28323C"">c&gt;d</span>", page)
    End Sub

    <Fact>
    Public Sub CancelStopsRtfConversionBeforeThePage()
        Dim main As frmmain = MainWindow()
        ' A fresh copy under a new name, with any old page deleted, means the page can only be
        ' missing afterwards because of the cancel.
        File.Copy(Path.Combine(Here, "documents", "sim1.rtf"), Path.Combine(Here, "documents", "halted.rtf"), True)
        File.Delete(Path.Combine(Here, "html", "halted.html"))
        main.loadInput(Path.Combine(Here, "documents", "halted.rtf"))
        ' Each change of the progress label clicks Cancel while it is visible, which sets its Tag
        ' to "cancel" during the conversion; Finally removes the handler so later tests on the
        ' same default form are not cancelled.
        Dim cancel As EventHandler = Sub() If main.btnCancelRTF.Visible Then main.btnCancelRTF.PerformClick()
        AddHandler main.lblProgress.TextChanged, cancel
        Try
            main.btnCreate.PerformClick()
        Finally
            RemoveHandler main.lblProgress.TextChanged, cancel
        End Try
        Assert.False(File.Exists(Path.Combine(Here, "html", "halted.html")))
        Assert.True(main.btnCreate.Enabled)
        Assert.True(main.MenuStrip1.Visible)
    End Sub

    <Fact>
    Public Sub PreviewWritesIntoTempAndOpensPreview()
        Dim main As frmmain = LoadText("glance.txt", False, False, False, "a line")
        ' btnCreate_Click handles both buttons, and with btnPreview as the sender it writes into
        ' temp under StartupPath instead of the output folder.
        main.btnPreview.PerformClick()

        Assert.True(File.Exists(Path.Combine(Here, "temp", "glance.html")))
        Assert.True(Forms.frmPreview.Visible)
        Assert.Equal("Preview: " & Here & "\temp\glance.html", Forms.frmPreview.lblPreview.Text)
    End Sub

    <Fact>
    Public Sub FirstStartWritesDefaultsAndReadsWholeFolders()
        ' frmmain_Load looks for this file, so deleting it makes the next Load write the defaults.
        Dim settingsFile As String = Path.Combine(Here, "files", "syvator.nqd")
        Try
            File.Delete(settingsFile)
            ' A new frmmain, not the default one, so Load runs again; readSettings still fills the
            ' default frmSettings.
            Using main As New frmmain()
                main.Show()
                Assert.Contains("HTMOUT-" & Here & "\html\", File.ReadAllText(settingsFile))
                Assert.Equal(Here & "\html\", main.lblOutputFile.Tag)
                Assert.Equal(Here & "\documents\", Forms.frmSettings.lblTxtIn.Text)
            End Using

            ' These folders hold "-" and an inner "\", so the values read back must match the
            ' written ones exactly, dashes included.
            File.WriteAllText(settingsFile, "TXTIN-/a-b\in\" & vbCrLf & "RTFIN-/r\" & vbCrLf & "DOCIN-/d\" & vbCrLf & "HTMOUT-/x-y-z\out\" & vbCrLf & "EXPORT-/e\" & vbCrLf)
            Using main As New frmmain()
                main.Show()
                Assert.Equal("/x-y-z\out\", main.lblOutputFile.Tag)
                Assert.Equal("/a-b\in\", Forms.frmSettings.lblTxtIn.Text)
                Assert.Equal("/e\", Forms.frmSettings.lblExport.Text)
            End Using
        Finally
            ' The defaults are written back even when an assertion fails, so later tests start
            ' from the default folders.
            writeDefaultIni(settingsFile)
        End Try
    End Sub
End Class
