Public Class ScreenTests

    <Fact>
    Public Sub CssDesignerLoadsDefaultRulesAndRewritesPreviewOnChange()
        MainWindow().btnNewCSS.PerformClick()
        Dim designer As frmCSS = Forms.frmCSS
        Assert.Equal(&HFFC0C0C0, designer.lblBorderColour.BackColor.ToArgb())
        Assert.Equal(&HFF808081, designer.lblTitleBackColour.BackColor.ToArgb())
        Assert.Equal(&HFFFFFFFF, designer.lblTextbackgroundColour.BackColor.ToArgb())
        Assert.True(designer.CheckBox1.Checked)
        Assert.Equal(10D, designer.NumericUpDown1.Value)
        Assert.Equal(File.ReadAllLines(Path.Combine(Here, "files", "build.css")), designer.ListBox1.Items.Cast(Of String)())

        designer.CheckBox1.Checked = False
        designer.NumericUpDown1.Value = 20
        Assert.Contains("table,td{margin-Left:10%;margin-right:10%;width:80%;border:0 solid black;}", File.ReadAllText(Path.Combine(Here, "files", "build.html")))
        Assert.Contains("border:0 solid black;", designer.ListBox1.Items.Cast(Of String)())
        designer.Dispose()
    End Sub

    <Fact>
    Public Sub SettingsScreenListsExportsAndDeletesCheckedKinds()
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
        File.Delete(Path.Combine(exportFolder, "contents.php"))
        settings.lblExport.Text = exportFolder & "\"
        settings.btmExportFiles.PerformClick()
        Assert.True(File.Exists(Path.Combine(exportFolder, "listed.html")))
        Assert.Equal(File.ReadAllText(Path.Combine(Here, "files", "contents.php")), File.ReadAllText(Path.Combine(exportFolder, "contents.php")))
        Assert.Equal("Export completed " & listed.Count(Function(f) f.Contains(".html")) & " file(s) copied", settings.lblCopiedSoFar.Text)

        settings.chkHtml.Checked = True
        settings.chkTxt.Checked = False
        settings.chkRft.Checked = False
        settings.chkDoc.Checked = False
        settings.chkCSS.Checked = False
        settings.btnKillHTML.PerformClick()
        Assert.False(File.Exists(Path.Combine(Here, "html", "listed.html")))
        Assert.True(File.Exists(Path.Combine(Here, "documents", "listed.txt")))
        Assert.DoesNotContain(Here & "\html\listed.html", settings.ListBox1.Items.Cast(Of String)())
        Assert.Contains(Here & "\css\listed.css", settings.ListBox1.Items.Cast(Of String)())
        settings.Dispose()
    End Sub
End Class
