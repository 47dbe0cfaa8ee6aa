''' <summary>
''' Drives the CSS designer and the settings window through their default instances, which are
''' opened from frmmain's button and menu. The designer test starts from files\build.css, edits
''' controls, and reads both the preview files\build.html and the rule lines in ListBox1; it then
''' saves, disposes the window and reopens it to see the rules load back. The settings test makes
''' one page, lists the program's folders, exports, deletes only checked kinds, and answers the
''' modal folder dialogs from a timer.
''' </summary>
Public Class ScreenTests

    <Fact>
    Public Sub CssDesignerLoadsDefaultRulesAndRewritesPreviewOnChange()
        MainWindow().btnNewCSS.PerformClick()
        Dim designer As frmCSS = Forms.frmCSS
        ' ToArgb compares alpha as well, so each default colour must match exactly.
        Assert.Equal(&HFFC0C0C0, designer.lblBorderColour.BackColor.ToArgb())
        Assert.Equal(&HFF808081, designer.lblTitleBackColour.BackColor.ToArgb())
        Assert.Equal(&HFFFFFFFF, designer.lblTextbackgroundColour.BackColor.ToArgb())
        Assert.True(designer.CheckBox1.Checked)
        Assert.Equal(10D, designer.NumericUpDown1.Value)
        ' ListBox1 is expected to hold the lines of build.css one for one, in order.
        Assert.Equal(File.ReadAllLines(Path.Combine(Here, "files", "build.css")), designer.ListBox1.Items.Cast(Of String)())

        ' With CheckBox1 cleared, the preview page is expected to show the border as "0 solid
        ' black" while the table keeps its 10% margins and 80% width.
        designer.CheckBox1.Checked = False
        designer.NumericUpDown1.Value = 20
        Assert.Contains("table,td{margin-Left:10%;margin-right:10%;width:80%;border:0 solid black;}", File.ReadAllText(Path.Combine(Here, "files", "build.html")))
        Assert.Contains("border:0 solid black;", designer.ListBox1.Items.Cast(Of String)())

        ' Saved as btnSaveCSS writes it, the stylesheet loads back with its border and families.
        designer.CheckBox1.Checked = True
        designer.lblTitleFont.Font = New Font(FontFamily.GenericSerif, 8)
        designer.lblTextFont.Font = New Font(FontFamily.GenericMonospace, 8)
        ' The label text names size 12 but the font is 8 points; the expected 0.8em follows the
        ' font.
        designer.lblTitleFont.Text = "Demo {size 12, Regular}"
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' de-DE writes decimals with a comma, so this checks that the rule still uses a point;
        ' Finally restores the culture for the other tests.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            designer.Button1.PerformClick()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        Assert.Contains("font-size:0.8em;", designer.ListBox1.Items.Cast(Of String)())
        File.WriteAllLines(Path.Combine(Here, "files", "build.css"), designer.ListBox1.Items.Cast(Of String)())
        ' After the dispose, Forms.frmCSS gives a new instance whose Load reads the build.css just
        ' written.
        designer.Dispose()
        Dim reloaded As frmCSS = Forms.frmCSS
        reloaded.Show()
        Assert.True(reloaded.CheckBox1.Checked)
        ' Only family names are compared, so the reload must turn the saved families back into
        ' fonts.
        Assert.Equal(FontFamily.GenericSerif.Name, reloaded.lblTitleFont.Font.Name)
        Assert.Equal(FontFamily.GenericMonospace.Name, reloaded.lblTextFont.Font.Name)
        reloaded.Dispose()
    End Sub

    <Fact>
    Public Sub SettingsScreenListsExportsAndDeletesCheckedKinds()
        ' One page is made so that html\listed.html exists, and an empty listed.css gives the css
        ' folder a file to list.
        Dim main As frmmain = LoadText("listed.txt", False, False, False, "a line")
        main.btnCreate.PerformClick()
        File.WriteAllText(Path.Combine(Here, "css", "listed.css"), "")
        main.SettingsToolStripMenuItem.PerformClick()
        Dim settings As frmSettings = Forms.frmSettings
        Dim listed As String() = settings.ListBox1.Items.Cast(Of String)().ToArray()
        Assert.Contains(Here & "\documents\listed.txt", listed)
        Assert.Contains(Here & "\documents\sim1.rtf", listed)
        Assert.Contains(Here & "\html\listed.html", listed)
        Assert.Contains(Here & "\css\listed.css", listed)
        Assert.Contains(Here & "\files\contents.php", listed)

        Dim exportFolder As String = Path.Combine(Here, "export")
        Directory.CreateDirectory(exportFolder)
        ' contents.php is deleted from the export folder first, so finding it afterwards shows
        ' that the export copied it.
        File.Delete(Path.Combine(exportFolder, "contents.php"))
        settings.lblExport.Text = exportFolder & "\"
        settings.btmExportFiles.PerformClick()
        Assert.True(File.Exists(Path.Combine(exportFolder, "listed.html")))
        Assert.Equal(File.ReadAllText(Path.Combine(Here, "files", "contents.php")), File.ReadAllText(Path.Combine(exportFolder, "contents.php")))
        ' The message counts pages only: the expected number is how many listed paths contain
        ' ".html".
        Assert.Equal("Export completed " & listed.Count(Function(f) f.Contains(".html")) & " file(s) copied", settings.lblCopiedSoFar.Text)

        ' Only html is checked, and DOCIN points at a folder that does not exist, so the delete
        ' must cope with that and leave the text inputs and stylesheets alone.
        settings.chkHtml.Checked = True
        settings.chkTxt.Checked = False
        settings.chkRft.Checked = False
        settings.chkDoc.Checked = False
        settings.chkCSS.Checked = False
        settings.lblDocIn.Text = Here & "\gone\"
        settings.btnKillHTML.PerformClick()
        Assert.False(File.Exists(Path.Combine(Here, "html", "listed.html")))
        Assert.True(File.Exists(Path.Combine(Here, "documents", "listed.txt")))
        Assert.DoesNotContain(Here & "\html\listed.html", settings.ListBox1.Items.Cast(Of String)())
        Assert.Contains(Here & "\css\listed.css", settings.ListBox1.Items.Cast(Of String)())

        ' A folder is picked, then another folder dialog is cancelled: the pick still waits to be saved.
        Dim answers As New Queue(Of DialogResult)({DialogResult.OK, DialogResult.Cancel})
        ' While a modal dialog runs its loop, the timer still ticks and sets each open modal
        ' form's DialogResult from the queue: OK for the first dialog, Cancel for the second.
        Using answer As New Timer() With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                            If dialog.Modal AndAlso answers.Count > 0 Then dialog.DialogResult = answers.Dequeue()
                                        Next
                                    End Sub
            answer.Start()
            settings.btnChangeTxt.PerformClick()
            settings.btnChangeOut.PerformClick()
        End Using
        ' An empty queue shows that both dialogs opened and were answered.
        Assert.Empty(answers)
        Assert.Equal("changed", settings.Tag)
        ' Disposing makes later tests get a new default frmSettings.
        settings.Dispose()
    End Sub
End Class
