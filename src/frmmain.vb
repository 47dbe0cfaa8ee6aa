Public Class frmmain

    Private Sub frmmain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The program keeps its folders beside the executable; missing ones are made here.
        For Each folder As String In {"css", "documents", "files", "html", "temp"}
            IO.Directory.CreateDirectory(Application.StartupPath & "\" & folder)
        Next
        Dim strSetUpFile As String = Application.StartupPath & "\files\syvator.nqd"
        If Not IO.File.Exists(strSetUpFile) Then writeDefaultIni(strSetUpFile)
        readSettings()
    End Sub

    ''' <summary>
    ''' Fills frmSettings' folder labels from the settings file. HTMOUT is also the output folder.
    ''' </summary>
    Private Sub readSettings()
        Dim ini As String = getIni()
        frmSettings.lblTxtIn.Text = iniFolder(ini, "TXTIN")
        frmSettings.lblRtfIn.Text = iniFolder(ini, "RTFIN")
        frmSettings.lblDocIn.Text = iniFolder(ini, "DOCIN")
        frmSettings.lblOutput.Text = iniFolder(ini, "HTMOUT")
        frmSettings.lblExport.Text = iniFolder(ini, "EXPORT")
        lblOutputFile.Tag = frmSettings.lblOutput.Text
        lblOutputFile.Text = frmSettings.lblOutput.Text
    End Sub

    ''' <summary>
    ''' getIni turns every "-" into ",", those inside a folder too. Each folder ends with the first
    ''' "\," after its key, and its commas go back to "-".
    ''' </summary>
    Private Function iniFolder(ByVal ini As String, ByVal key As String) As String
        Dim s As Integer = ini.IndexOf(key & ",") + key.Length + 1
        Return ini.Substring(s, ini.IndexOf("\,", s) + 1 - s).Replace(",", "-")
    End Function

    Private Sub btnBrowseInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseInput.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then loadInput(OpenFileDialog1.FileName)
    End Sub

    ''' <summary>
    ''' The module joins Tag and Text, so Tag is the folder ending in "\" and Text the file name.
    ''' A .txt file's lines go into ListBox1; an .rtf file goes into RichTextBox1.
    ''' </summary>
    Friend Sub loadInput(ByVal fileName As String)
        lblInputFile.Tag = IO.Path.GetDirectoryName(fileName) & "\"
        lblInputFile.Text = IO.Path.GetFileName(fileName)
        ListBox1.Items.Clear()
        If fileName.ToLower.EndsWith(".rtf") Then
            RichTextBox1.LoadFile(fileName)
        Else
            For Each textLine As String In IO.File.ReadAllLines(fileName)
                ListBox1.Items.Add(convertCurly(textLine))
            Next
        End If
    End Sub

    Private Sub btnBrowseCSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseCSS.Click
        OpenFileDialog2.InitialDirectory = Application.StartupPath & "\css\"
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            lblCSS.Tag = IO.Path.GetDirectoryName(OpenFileDialog2.FileName) & "\"
            lblCSS.Text = IO.Path.GetFileName(OpenFileDialog2.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Create writes the page into the output folder and Preview into the temp folder, which the
    ''' module opens in frmPreview. With no input the module gives its own message.
    ''' </summary>
    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click, btnPreview.Click
        Dim outputFile As String = lblOutputFile.Tag
        If sender Is btnPreview Then outputFile = Application.StartupPath & "\temp\"
        If lblInputFile.Tag <> "" Then outputFile = outputFile & getTitle(lblInputFile.Text) & ".html"
        If lblInputFile.Text.ToLower.EndsWith(".rtf") Then
            createHTMLfromRTF(outputFile)
        Else
            createHTMLfromText(outputFile)
        End If
    End Sub

    Private Sub btnCancelRTF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelRTF.Click
        btnCancelRTF.Tag = "cancel"
    End Sub

    ''' <summary>
    ''' frmCSS starts from the rules in files\build.css.
    ''' </summary>
    Private Sub btnNewCSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewCSS.Click
        createDefaultCss(Application.StartupPath & "\files\build.css")
        frmCSS.Show()
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        readSettings()
        frmSettings.Location = Me.Location
        frmSettings.Show()
    End Sub

    Private Sub TestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestToolStripMenuItem.Click
        Frmtest.Show()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        frmPreview.lblPre_Click(sender, e)
    End Sub
End Class
