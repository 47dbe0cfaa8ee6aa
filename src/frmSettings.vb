' Settings window that lets the user pick the input, output and export folders, lists the files
' found in them, deletes chosen file types and copies generated .html files to the export folder.
' Picking a folder only updates a label and sets Me.Tag to "changed". Nothing is written until the
' close label is clicked, which saves the labels as KEY-path lines and restarts the application.
' Load and the delete button both rebuild ListBox1 from the labels through getFiles, and the
' delete and export buttons then work from that list. Me.Tag also decides whether moving this form
' drags frmmain along.
Partial Public Class frmSettings
    'This stops zooming using the top form.. trying it out.
    Const WM_NCHITTEST As Int32 = &H84
    Const HTCLIENT As Int32 = 1
    Const HTCAPTION As Int32 = 2
    Public Const WM_NCLBUTTONDBLCLK As Int32 = &HA3
    ''' <summary>
    ''' Non-client double-clicks are dropped before the base handler sees them. Client-area hits are
    ''' reported as caption hits, so the window can be dragged by any part of its body. The base
    ''' handler must run first so that m.Result holds the real hit-test answer before it is
    ''' replaced.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)

        If m.Msg = WM_NCLBUTTONDBLCLK Then
            'ignores the double click on the title bar, by cancelling the proc
            Exit Sub
        End If
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                If m.Result = HTCLIENT Then
                    m.Result = HTCAPTION
                End If
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    Private Sub lblClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblClose.Click
        ' Both the reset branch and the save branch below write this same file.
        Dim strSetUpFile As String = Application.StartupPath & "\files\syvator.nqd"
        ' A reset to defaults, requested through CheckBox1, is handled before any pending folder
        ' changes are checked.
        If CheckBox1.Checked = True Then
            Dim result = MessageBox.Show("Restore to default locations?" & vbNewLine & "Syvator will restart after data save", "Reset requested", MessageBoxButtons.YesNo)
            If result = DialogResult.Yes Then

                writeDefaultIni(strSetUpFile)
                ' Clearing Tag keeps the save check below from firing and writing the label paths
                ' over the defaults just written.
                Me.Tag = ""
                Application.Restart()
            End If
        End If

        If Me.Tag = "changed" Then
            Dim result = MessageBox.Show("Save alterations?" & vbNewLine & "Syvator will restart after data save", "Changed data", MessageBoxButtons.YesNo)
            If result = DialogResult.Yes Then
                ' A failed write is shown, and the form stays open with the changes.
                Try
                    ' Each setting goes on its own line as KEY-path, for example TXTIN-C:\in\.
                    ' Each path already ends with a backslash, added by the folder picker handler.
                    Using s As New System.IO.StreamWriter(strSetUpFile)
                        s.Write("TXTIN-" & lblTxtIn.Text & vbNewLine)
                        s.Write("RTFIN-" & lblRtfIn.Text & vbNewLine)
                        s.Write("DOCIN-" & lblDocIn.Text & vbNewLine)
                        s.Write("HTMOUT-" & lblOutput.Text & vbNewLine)
                        s.Write("EXPORT-" & lblExport.Text & vbNewLine)
                    End Using
                    Application.Restart()

                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Changed data")
                    Exit Sub
                End Try
            End If

        End If

        ' This is reached when nothing changed, when the user declined, or after the file was
        ' written. The form is disposed rather than hidden.
        Me.Dispose()
    End Sub

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblCopiedSoFar.Text = ""
        Me.Tag = ""
        ListBox1.Items.Clear()
        ' Each path is joined directly to a file name, so the label must end in a backslash. An
        ' empty label makes DirectoryInfo throw; a missing folder lists nothing.
        getFiles(lblTxtIn.Text, ".txt")
        getFiles(lblDocIn.Text, ".doc")
        getFiles(lblRtfIn.Text, ".rtf")
        getFiles(lblOutput.Text, ".html")
        getFiles(Application.StartupPath & "\css\", ".css")
        If IO.File.Exists(Application.StartupPath & "\files\contents.php") Then
            ListBox1.Items.Add(Application.StartupPath & "\files\contents.php")
        End If
    End Sub
    ''' <summary>
    ''' The extension match is a substring test anywhere in the file name, not a check of the final
    ''' extension.
    ''' </summary>
    Private Sub getFiles(ByVal folder As String, ByVal ext As String)   'add fle list to listbox
        Dim DI_1 As New IO.DirectoryInfo(folder)
        If Not DI_1.Exists Then Exit Sub
        Dim allFiles() As IO.FileInfo = DI_1.GetFiles
        For Each FI_1 As IO.FileInfo In allFiles
            If FI_1.Name.Contains(ext) Then 'gets file list for ext only
                ListBox1.Items.Add(folder & FI_1.Name)
            End If
        Next
    End Sub

    Private Sub frmSettings_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Once a folder has been changed, Tag is "changed" and this form no longer pulls frmmain
        ' along with it.
        If Me.Tag = "" Then
            'needed to stop flickering
            frmmain.Top = Me.Top
            frmmain.Left = Me.Left
        End If

    End Sub

    ''' <summary>
    ''' One handler serves all five folder buttons. The sender decides which label supplies the
    ''' current path and which label is later overwritten.
    ''' </summary>
    Private Sub btnChangeTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeRtf.Click, btnChangeOut.Click, btnChangeDoc.Click, btnChangeTxt.Click, btnExport.Click
        Dim strTemp As String = Application.StartupPath & "\temp"
        Dim strFiles As String = Application.StartupPath & "\files"
        Dim strAppPath As String = Application.StartupPath
        Dim lblToSet As Object = Nothing
        Dim strLabel As String
        Dim strInstruction As String = ""
        Dim strOldLocation As String = ""
        If sender Is btnChangeTxt Then
            strOldLocation = lblTxtIn.Text
            strInstruction = ".txt input"
            lblToSet = lblTxtIn
        End If
        If sender Is btnChangeOut Then
            strOldLocation = lblOutput.Text
            strInstruction = "html output"
            lblToSet = lblOutput
        End If
        If sender Is btnChangeDoc Then
            strOldLocation = lblDocIn.Text
            strInstruction = ".doc input"
            lblToSet = lblDocIn
        End If
        If sender Is btnChangeRtf Then
            strOldLocation = lblRtfIn.Text
            strInstruction = ".rft input"
            lblToSet = lblRtfIn
        End If
        If sender Is btnExport Then
            strOldLocation = lblExport.Text
            strInstruction = "EXPORT"
            lblToSet = lblExport
        End If
        ' The dialog opens at the folder currently shown in the chosen label.
        FolderBrowserDialog1.SelectedPath = strOldLocation
        FolderBrowserDialog1.Description = "Select a new " & strInstruction & " folder for " & vbNewLine & "Currently " & strOldLocation

        Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()
        If (result = DialogResult.OK) Then
            strLabel = FolderBrowserDialog1.SelectedPath
            ' The application folder and its temp and files subfolders are refused. A rejected
            ' pick leaves both the label and Tag unchanged.
            If strLabel = strTemp Or strLabel = strFiles Or strLabel = strAppPath Then
                MessageBox.Show("Oh yeah .... Very funny", "Reserved folder")
            Else
                ' The backslash is added so that getFiles and the export copy can append a file
                ' name directly.
                lblToSet.text = FolderBrowserDialog1.SelectedPath & "\"
                Me.Tag = "changed"  'a settings alteration has been made by user.
            End If
        End If

    End Sub

    ''' <summary>
    ''' Deletes every listed file whose path contains an extension whose checkbox is ticked, then
    ''' rebuilds the list from the labels. Unlike Load, this rebuild does not re-add contents.php.
    ''' </summary>
    Private Sub btnKillHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKillHTML.Click
        Dim str As Object
        'Code to delete various files
        For i = 0 To ListBox1.Items.Count - 1
            str = ListBox1.Items(i)
            If str.contains(".txt") And chkTxt.Checked = True Then
                System.IO.File.Delete(str)
            End If
            If str.contains(".doc") And chkDoc.Checked = True Then
                System.IO.File.Delete(str)
            End If
            If str.contains(".rtf") And chkRft.Checked = True Then
                System.IO.File.Delete(str)
            End If
            If str.contains(".css") And chkCSS.Checked = True Then
                System.IO.File.Delete(str)
            End If
            If str.contains(".html") And chkHtml.Checked = True Then
                System.IO.File.Delete(str)
            End If
        Next
        ' The list is rebuilt so it shows only what is still on disk.
        ListBox1.Items.Clear()
        getFiles(lblTxtIn.Text, ".txt")
        getFiles(lblDocIn.Text, ".doc")
        getFiles(lblRtfIn.Text, ".rtf")
        getFiles(lblOutput.Text, ".html")
        getFiles(Application.StartupPath & "\css\", ".css")
    End Sub

    ''' <summary>
    ''' Copies each listed .html file from the output folder to the export folder, overwriting
    ''' existing copies. It then copies contents.php from the files folder if that file exists.
    ''' </summary>
    Private Sub btmExportFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmExportFiles.Click
        Dim exportpath As String = lblExport.Text
        Dim outputpath As String = lblOutput.Text
        Dim provisionalCount As Integer
        Dim strFile As String
        Dim strPath As String
        lblCopiedSoFar.Text = ""
        'Code to export the html files to an alternative folder
        If exportpath = outputpath Then
            MessageBox.Show("Hmmm... Interesting.. Export to the same place.... Ner not doing it!", "User Error")
            Exit Sub
        End If
        strFile = ""
        strPath = ""

        provisionalCount = 0
        For i = 0 To ListBox1.Items.Count - 1
            strPath = ListBox1.Items(i)
            If strPath.Contains(".html") Then
                ' The substring keeps the leading backslash. For example, C:\out\page.html gives
                ' \page.html, which is then joined to both outputpath and exportpath.
                strFile = strPath.Substring(strPath.LastIndexOf("\"))
                Try
                    lblCopiedSoFar.Text = "Copying " & strFile
                    ' The Refresh call repaints the label at once, so each file name shows while
                    ' the loop is still running.
                    lblCopiedSoFar.Refresh()

                    ' The source path is rebuilt from outputpath rather than taken from the list
                    ' entry. A copy that fails is skipped silently and is not counted.
                    System.IO.File.Copy(outputpath & strFile, exportpath & strFile, True)
                    provisionalCount = provisionalCount + 1

                Catch ex As Exception

                End Try
            End If
        Next
        strFile = "contents.php"
        If System.IO.File.Exists(Application.StartupPath & "\files\" & strFile) Then
            ' exportpath already ends with a backslash from the folder picker, so the bare file
            ' name is appended directly.
            System.IO.File.Copy(Application.StartupPath & "\files\" & strFile, exportpath & strFile, True)
        End If
        ' The count covers only the .html copies that succeeded. The contents.php copy is not
        ' included.
        lblCopiedSoFar.Text = ("Export completed " & provisionalCount.ToString) & " file(s) copied"

    End Sub

    ''' <summary>
    ''' Shows fixed help text describing the contents.php index page and its sort and columns query
    ''' options.
    ''' </summary>
    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        Dim strInfo As String = "contents.php" & vbNewLine & vbNewLine
        strInfo = strInfo & "This acts as an index file once you have transfered the .html files and this " & vbNewLine & "file to the internet."
        strInfo = strInfo & " It has the facility to list the files by name or size, in either 1,2,3,4 or 5 columns. It also has a search facility to search article contents for a word or phrase." & vbNewLine
        strInfo = strInfo & vbNewLine & "Usage:" & vbNewLine
        strInfo = strInfo & "your_url/contents.php | list by name, 4 columns (default)" & vbNewLine
        strInfo = strInfo & "your_url/contents.php?columns=3 | list by name with 3 columns (or 4 or 2)" & vbNewLine
        strInfo = strInfo & "your_url/contents.php?sort=size | list by size (sort=name for sort by name)" & vbNewLine
        strInfo = strInfo & "or combined.." & vbNewLine
        strInfo = strInfo & "your_url/contents?sort=name&columns=3 " & vbNewLine

        MessageBox.Show(strInfo)
    End Sub
End Class
