' Turns the user's picks for colours, fonts, table margin and border into a small stylesheet and
' shows it in the embedded browser. At load, updateBrowser reads files\build.css line by line. It
' copies each line into files\build.html and ListBox1, and sets the picker controls from the
' declarations it recognises. After that it sets Tag to "loaded". Each later change clicks
' Button1, which calls writeCSS("Review") to rebuild build.html from the controls and refill
' ListBox1 with the same CSS tokens. btnSaveCSS writes ListBox1 out, so the list is the shared
' copy of the current stylesheet.
Imports System.Text.RegularExpressions
Imports System.IO

Public Class frmCSS

#Region "api"
    ''' <summary>
    ''' Window message and hit-test codes that WndProc uses to change how the frameless form reacts
    ''' to the mouse.
    ''' </summary>
    Const WM_NCHITTEST As Integer = &H84
    Const HTCLIENT As Integer = 1
    Const HTCAPTION As Integer = 2
    Public Const WM_NCLBUTTONDBLCLK As Integer = &HA3
    ''' <summary>
    ''' Double-clicks in the non-client area are swallowed before the base handler sees them. Every
    ''' other message goes to the base handler first.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)

        If m.Msg = WM_NCLBUTTONDBLCLK Then
            'disable maximized by clicking in caption
            Exit Sub

        End If

        Select Case m.Msg

            Case WM_NCHITTEST
                MyBase.WndProc(m)

                ' The base handler has already worked out the hit-test. A press on the bare client
                ' surface is reported as a caption hit, so Windows lets the user drag the form by
                ' its body. Child controls get their own messages and are not affected.
                If m.Result = HTCLIENT Then

                    m.Result = HTCAPTION

                End If

            Case Else
                MyBase.WndProc(m)

        End Select

    End Sub
#End Region

    Private Sub lblClose_Click(sender As System.Object, e As System.EventArgs) Handles lblClose.Click
        ' Disposing the form closes it and releases its controls and dialogs.
        Me.Dispose()
    End Sub

    Private Sub frmCSS_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'use this location to save the files
        Dim CSSFolder As String = System.Windows.Forms.Application.StartupPath & "\css\"

        ' The save dialog is limited to .css files before updateBrowser loads the stored settings
        ' and builds the first preview.
        SaveFileDialog1.Filter = "CSS (*.css)|*.css"
        SaveFileDialog1.InitialDirectory = CSSFolder
        updateBrowser()

    End Sub

#Region "Routines"
    ''' <summary>
    ''' ToArgb gives AARRGGBB, "X8" prints it as eight hex digits, and Substring(2, 6) drops the
    ''' alpha pair. Example: Color.Red is FFFF0000, which becomes "#FF0000". Any transparency is
    ''' lost.
    ''' </summary>
    Private Function colorToHtmlCode(ByVal col As Color) As String
        Return "#" & col.ToArgb().ToString("X8").Substring(2, 6)
    End Function

    ''' <summary>
    ''' Joins every run of digits (with an optional decimal part) found in the text. "Demo {size 12,
    ''' BOLD}" gives "12", but digits elsewhere in the text would be glued on. Text with no digits
    ''' gives an empty string, which Val turns into 0.
    ''' </summary>
    Private Shared Function Strip(ByVal value As String) As String

        Dim result As String
        Dim matches As MatchCollection
        result = String.Empty
        matches = Regex.Matches(value, "\d+\.?\d*")
        For Each found As Match In matches
            result += found.ToString
        Next
        Return result

    End Function

    ''' <summary>
    ''' Builds the stylesheet from the controls. Each write is paired with a ListBox1 add, so the
    ''' list always holds exactly the CSS tokens in file order, one per item, without the HTML
    ''' wrapper. "Review" is redirected to the preview page. Any path containing ".html" gets the
    ''' wrapper and demo markup; other paths get bare CSS. The file itself has no line breaks.
    ''' </summary>
    Private Sub writeCSS(ByVal location As String)

        ListBox1.Items.Clear()

        If location = "Review" Then location = Application.StartupPath & "\files\build.html"
        ' body
        Dim backColour As String   'outline colour
        Dim BackBothColour As String

        ' h1
        Dim h1Size As String
        Dim h1Bold As String
        Dim h1Font As String
        Dim h1BackColour As String
        Dim h1Colour As String
        Dim h1Family As String

        ' p
        Dim pSize As String
        Dim pBold As String
        Dim pFont As String
        Dim pColour As String
        Dim pFamily As String

        'table size and margin
        Dim tableBorder As String
        Dim tableTDWidthPer As Double
        Dim tableMargin As Double
        Dim tableMarginString As String

        Dim fSize As Double
        Dim size As Long
        Dim rounded As Double

        'get the values
        BackBothColour = colorToHtmlCode(Me.lblTextbackgroundColour.BackColor)
        pColour = colorToHtmlCode(Me.lblTextColour.BackColor)
        h1Colour = colorToHtmlCode(Me.lblTitleColour.BackColor)
        h1BackColour = colorToHtmlCode(Me.lblTitleBackColour.BackColor)
        backColour = colorToHtmlCode(Me.lblBorderColour.BackColor)

        tableBorder = "0"
        ' The checkbox maps to border width 1 or 0 in the table,td rule.
        If Me.CheckBox1.Checked = True Then tableBorder = "1"

        'set the size of table attached to margin by width equal to  margins
        tableTDWidthPer = Me.NumericUpDown1.Value
        ' The spinner holds the total side margin in percent, split evenly, and the table width is
        ' what remains. Example: 20 gives 10% on each side and width 80%. tableMarginString holds
        ' that width, not a margin.
        tableMargin = tableTDWidthPer / 2
        tableTDWidthPer = 100 - tableTDWidthPer
        tableMarginString = tableTDWidthPer.ToString

        h1Family = Me.lblTitleFont.Font.Name
        pFamily = Me.lblTextFont.Font.Name

        h1Font = Me.lblTitleFont.Text
        pFont = Me.lblTextFont.Text

        'set the font family weight
        h1Bold = "Regular"
        ' The test is case-sensitive. It matches the upper-case "BOLD" that the font click
        ' handlers and updateBrowser put in the label text. Anything else yields "Regular".
        If h1Font.Contains("BOLD") Then h1Bold = "bold"
        pBold = "Regular"
        If pFont.Contains("BOLD") Then pBold = "bold"

        'get the font sizes
        Dim S As String = Strip(h1Font)
        ' The point size is taken from the label text, not from the label's Font, because the
        ' label font is always set to 8pt.
        size = CLng(Val(S))

        ' Sizes are turned into em assuming a 16px base and rounded to one decimal. Example: 12
        ' gives 0.75, which rounds to 0.8 and becomes "0.8em". InvariantCulture keeps a dot as the
        ' decimal mark.
        fSize = size / 16
        rounded = Math.Round(fSize, 1)
        h1Size = rounded.ToString(Globalization.CultureInfo.InvariantCulture) & "em"

        S = Strip(pFont)
        size = CLng(Val(S))

        fSize = size / 16
        rounded = Math.Round(fSize, 1)
        pSize = rounded.ToString(Globalization.CultureInfo.InvariantCulture) & "em"

        'write out the new css files
        Try
            ' Overwrites any existing file at the location.
            Using sw As StreamWriter = New StreamWriter(location)

                If location.Contains(".html") Then
                    sw.Write("<html><head><meta http-equiv='Content-Type' content='text/html; charset=UTF-8'><style type='text/css'>" & vbCrLf)
                End If

                sw.Write("body") : ListBox1.Items.Add("body")
                sw.Write("{") : ListBox1.Items.Add("{")
                sw.Write("background-color:" & backColour & ";") : ListBox1.Items.Add("background-color:" & backColour & ";")
                sw.Write("}") : ListBox1.Items.Add("}")

                sw.Write("h1") : ListBox1.Items.Add("h1")
                sw.Write("{") : ListBox1.Items.Add("{")
                sw.Write("color:" & h1Colour & ";") : ListBox1.Items.Add("color:" & h1Colour & ";")
                sw.Write("background-color:" & h1BackColour & ";") : ListBox1.Items.Add("background-color:" & h1BackColour & ";")
                sw.Write("font-family:" & h1Family & ";") : ListBox1.Items.Add("font-family:" & h1Family & ";")
                sw.Write("font-size:" & h1Size & ";") : ListBox1.Items.Add("font-size:" & h1Size & ";")
                sw.Write("text-align:center;") : ListBox1.Items.Add("text-align:center;")
                sw.Write("font-weight:" & h1Bold & ";") : ListBox1.Items.Add("font-weight:" & h1Bold & ";")
                sw.Write("}") : ListBox1.Items.Add("}")


                sw.Write("p") : ListBox1.Items.Add("p")
                sw.Write("{") : ListBox1.Items.Add("{")
                sw.Write("color:" & pColour & ";") : ListBox1.Items.Add("color:" & pColour & ";")
                sw.Write("background-color:" & BackBothColour & ";") : ListBox1.Items.Add("background-color:" & BackBothColour & ";")
                sw.Write("font-family:" & pFamily & ";") : ListBox1.Items.Add("font-family:" & pFamily & ";")
                sw.Write("font-size:" & pSize & ";") : ListBox1.Items.Add("font-size:" & pSize & ";")
                sw.Write("font-weight:" & pBold & ";") : ListBox1.Items.Add("font-weight:" & pBold & ";")
                sw.Write("}") : ListBox1.Items.Add("}")

                sw.Write("table,td") : ListBox1.Items.Add("table,td")
                sw.Write("{") : ListBox1.Items.Add("{")
                sw.Write("margin-Left:" & tableMargin.ToString & "%;") : ListBox1.Items.Add("margin-Left:" & tableMargin.ToString & "%;")
                sw.Write("margin-right:" & tableMargin.ToString & "%;") : ListBox1.Items.Add("margin-right:" & tableMargin.ToString & "%;")
                sw.Write("width:" & tableMarginString & "%;") : ListBox1.Items.Add("width:" & tableMarginString & "%;")
                sw.Write("border:" & tableBorder & " solid black;") : ListBox1.Items.Add("border:" & tableBorder & " solid black;")
                sw.Write("}") : ListBox1.Items.Add("}")

                sw.Write(".title") : ListBox1.Items.Add(".title")
                sw.Write("{") : ListBox1.Items.Add("{")
                sw.Write("background-color:" & h1BackColour & ";") : ListBox1.Items.Add("background-color:" & h1BackColour & ";")
                sw.Write("}") : ListBox1.Items.Add("}")

                sw.Write(".main") : ListBox1.Items.Add(".main")
                sw.Write("{") : ListBox1.Items.Add("{")
                sw.Write("background-color:" & BackBothColour & ";") : ListBox1.Items.Add("background-color:" & BackBothColour & ";")
                sw.Write("}") : ListBox1.Items.Add("}")

                ' The demo table puts the h1 in a cell of class title and the paragraph in a cell
                ' of class main, so every rule above shows in the preview.
                If location.Contains(".html") Then

                    sw.Write("</style><body><table><tr><td class='title'><h1>Demo</h1></td></tr><tr><td class='main'>")
                    sw.Write("<p>this is a standard text document.. Enter =1<br>this should be line 2 enter=2<br><br>this should be line 4<br></td></tr></table>")
                    sw.Write("</body></html>")

                End If

            End Using
        Catch ex As Exception
            ' Any failure to open or write the file is only reported. ListBox1 may then hold a
            ' partial list.
            MessageBox.Show(ex.Message, "Preview not written")
        End Try

        ' Navigate runs even if writing failed, after the message above.
        WebBrowser1.Navigate(location)

    End Sub

    ''' <summary>
    ''' Seeds the controls from build.css and rebuilds build.html from it. Each file line is copied
    ''' unchanged to the preview and to ListBox1. editStyle remembers the last selector line seen,
    ''' and declarations are parsed by fixed character offsets. This expects one token per line, as
    ''' btnSaveCSS writes, in the order writeCSS uses: family, then size, then weight. build.css
    ''' must exist, because opening the reader is outside the Try.
    ''' </summary>
    Private Sub updateBrowser()

        'This routine places the existing css into the html position for review 
        'it allows the current css to be used/edited

        Dim previewLocation As String = Application.StartupPath & "\files\build.html"
        Dim cssLocation As String = Application.StartupPath & "\files\build.css" ' only used to store current settings at load

        Dim currentLine As String
        Dim aLine As String
        Dim editStyle As String
        Dim family As String

        ' Shows the user which file the current settings came from.
        lblCurrecntCSS.Text = cssLocation

        ' No selector has been seen yet, so lines before the first recognised selector change no
        ' control.
        editStyle = "nowt"
        'start at top and try to redefine each style

        family = ""
        aLine = ""
        ListBox1.Items.Clear()

        Using sw As StreamWriter = New StreamWriter(previewLocation)

            sw.Write("<html><head><meta http-equiv='Content-Type' content='text/html; charset=UTF-8'><style type='text/css'>" & vbCrLf)

            Using sr As StreamReader = New StreamReader(cssLocation)

                Try
                    ' The loop has no exit of its own. At end of file ReadLine returns Nothing and
                    ' aLine.Contains throws, which the Catch turns into a jump to nextLine. A bad
                    ' colour or offset on any line ends reading at that point in the same way.
                    While True

                        aLine = sr.ReadLine

                        'determine the style selected
                        If aLine = "body" Then editStyle = "body"
                        If aLine = "h1" Then editStyle = "h1"
                        If aLine = "p" Then editStyle = "p"
                        ' Contains rather than equality, so the combined "table,td" selector
                        ' matches.
                        If aLine.Contains("table") Then editStyle = "table"
                        If aLine = ".title" Then editStyle = "title"
                        If aLine = ".main" Then editStyle = "main"

                        'enter reqd details for body
                        currentLine = aLine

                        ' "background-color:" is 17 characters, so the next seven are the
                        ' "#RRGGBB" value.
                        If editStyle = "body" And currentLine.Contains("backg") Then Me.lblBorderColour.BackColor = System.Drawing.ColorTranslator.FromHtml(currentLine.Substring(17, 7))
                        'enter reqd details for h1
                        If editStyle = "h1" And currentLine.Length > 5 Then
                            ' The Length > 5 guard keeps Substring(0, 5) in range. "color:" is 6
                            ' characters, so Substring(6, 7) is the hex value.
                            If currentLine.Substring(0, 5) = "color" Then Me.lblTitleColour.BackColor = System.Drawing.ColorTranslator.FromHtml(currentLine.Substring(6, 7))
                            If currentLine.Contains("background") Then Me.lblTitleBackColour.BackColor = System.Drawing.ColorTranslator.FromHtml(currentLine.Substring(17, 7))
                            ' "font-family:" is 12 characters. The label text is reset to "Demo"
                            ' here, and the size and weight lines that follow append to it. The
                            ' label keeps its current size and style and takes only the family.
                            If currentLine.Contains("family") Then family = currentLine.Substring(12) : family = family.Replace(";", "") : Me.lblTitleFont.Text = "Demo" : Me.lblTitleFont.Font = New Font(family, Me.lblTitleFont.Font.Size, Me.lblTitleFont.Font.Style)

                            If currentLine.Contains("font-size") Then
                                Dim Line As String
                                Dim rounded As Long
                                Dim fsize As Double
                                ' The discarded Replace leaves the ";" in place. Val stops at the
                                ' first non-numeric character anyway, so "0.8em;" reads as 0.8.
                                Line = currentLine.Substring(10) : Line.Replace(";", "")
                                fsize = Val(Line) * 16
                                ' rounded is a Long, so the result is rounded to a whole point
                                ' size. Example: 0.8em gives 12.8, which is stored as 13. A 12pt
                                ' font saved and reloaded therefore comes back as 13.
                                rounded = Math.Round(fsize, 2)
                                Me.lblTitleFont.Text = "Demo {size " & rounded.ToString
                            End If

                            If currentLine.Contains("font-weight") Then
                                Dim Line As String
                                Line = currentLine.Substring(12) : Line.Replace(";", "")

                                If Line.ToLower.Contains("bold") Then
                                    ' Completes the label text, e.g. "Demo {size 13 BOLD}", in the
                                    ' form writeCSS later reads with Strip and Contains("BOLD").
                                    Me.lblTitleFont.Text = Me.lblTitleFont.Text & " BOLD}"
                                Else
                                    Me.lblTitleFont.Text = Me.lblTitleFont.Text & " Regular}"
                                End If
                            End If

                        End If
                        'enter reqd details for p
                        If editStyle = "p" And currentLine.Length > 5 Then
                            If currentLine.Substring(0, 5) = "color" Then Me.lblTextColour.BackColor = System.Drawing.ColorTranslator.FromHtml(currentLine.Substring(6, 7))
                            If currentLine.Contains("background") Then Me.lblTextbackgroundColour.BackColor = System.Drawing.ColorTranslator.FromHtml(currentLine.Substring(17, 7))
                            ' Same parsing as the h1 block, except that the paragraph label always
                            ' gets FontStyle.Regular.
                            If currentLine.Contains("family") Then family = currentLine.Substring(12) : family = family.Replace(";", "") : Me.lblTextFont.Text = "The text" : Me.lblTextFont.Font = New Font(family, Me.lblTextFont.Font.Size, FontStyle.Regular)

                            If currentLine.Contains("font-size") Then
                                Dim Line As String
                                Dim rounded As Long
                                Dim fsize As Double
                                Line = currentLine.Substring(10) : Line.Replace(";", "")
                                fsize = Val(Line) * 16
                                rounded = Math.Round(fsize, 2)
                                Me.lblTextFont.Text = "The text {size " & rounded.ToString
                            End If

                            If currentLine.Contains("font-weight") Then
                                Dim Line As String
                                Line = currentLine.Substring(12) : Line.Replace(";", "")

                                If Line.ToLower.Contains("bold") Then
                                    Me.lblTextFont.Text = Me.lblTextFont.Text & " BOLD}"
                                Else
                                    Me.lblTextFont.Text = Me.lblTextFont.Text & " Regular}"
                                End If
                            End If
                        End If
                        'enter reqd details for table margin
                        If editStyle = "table" And currentLine.Length > 5 Then
                            If currentLine.Contains("width") Then
                                Dim Line As String
                                Dim Widthper As Double
                                ' "width:" is 6 characters, and the next three are taken, e.g.
                                ' "80%" gives "80". Subtracting from 100 recovers the spinner's
                                ' margin value, 20. Tag is not yet "loaded", so setting Value here
                                ' does not trigger a rebuild.
                                Line = currentLine.Substring(6, 3) : Line = Line.Replace("%", "")
                                Widthper = 100 - Val(Line)
                                Me.NumericUpDown1.Value = Widthper
                            End If
                            If currentLine.Contains("border") Then
                                Dim Line As String
                                Me.CheckBox1.Checked = False
                                ' "border:" is 7 characters. The next two characters, trimmed,
                                ' hold the width digit written by writeCSS.
                                Line = currentLine.Substring(7, 2).Trim
                                If Line = "1" Then Me.CheckBox1.Checked = True

                            End If

                        End If
                        ' Lines are written without breaks, so the preview stylesheet runs
                        ' together, which CSS allows.
                        sw.Write(currentLine)
                        Me.ListBox1.Items.Add(currentLine)

                    End While

                Catch ex As Exception
                    GoTo nextLine

                End Try
            End Using
        End Using

' Reached only through the Catch, because the loop never ends normally. Leaving the Using blocks
' by GoTo still disposes them, so build.html is closed before it is reopened.
nextLine:
        ' Opens in append mode so the closing markup follows the copied CSS.
        Using sw As StreamWriter = New StreamWriter(previewLocation, True)
            sw.Write("</style><body><table><tr><td class='title'><h1>Demo</h1></td></tr><tr><td class='main'>" & vbCrLf)
            sw.Write("<p>this is a standard text document.. Enter =1<br>this should be line 2 enter=2<br><br>this should be line 4<br></td></tr></table>" & vbCrLf)
            sw.Write("</body></html>")

        End Using

        ' Set only now, so that the values read from build.css above do not rebuild the preview
        ' and clear ListBox1 while it is being filled.
        Me.Tag = "loaded"
        ' Tag was set just above, so change handlers now rebuild the preview on each edit.
        WebBrowser1.Navigate(previewLocation)

    End Sub

#End Region

#Region "events"
    ''' <summary>
    ''' The label shows the chosen family at a fixed 8pt bold so it stays readable. Its text carries
    ''' the real size and weight for writeCSS. Example: 10.5pt regular gives "Demo {size 10.5,
    ''' Regular}". CLng rounds that to 10, and writeCSS writes 0.6em.
    ''' </summary>
    Private Sub lblTitleFont_Click(sender As Object, e As System.EventArgs) Handles lblTitleFont.Click
        Dim fs As Single
        Dim bb As Boolean
        Dim ff As FontFamily
        Dim anyFont As String

        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            fs = FontDialog1.Font.Size
            ff = FontDialog1.Font.FontFamily
            bb = FontDialog1.Font.Bold

            Me.lblTitleFont.Font = New Font(ff, 8, FontStyle.Bold)

            anyFont = "Demo {size " & fs.ToString(Globalization.CultureInfo.InvariantCulture) & ", "

            If bb = True Then
                anyFont = anyFont & "BOLD}"
            End If
            If bb = False Then
                anyFont = anyFont & "Regular}"
            End If

            Me.lblTitleFont.Text = anyFont
            ' Rebuilds the preview at once through Button1_Click.
            Me.Button1.PerformClick()

        End If

    End Sub

    Private Sub txtBorderSize_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtBorderSize.KeyPress
        ' Every typed character is discarded.
        e.Handled = True
    End Sub

    Private Sub NumericUpDown1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles NumericUpDown1.KeyPress
        ' Typed characters are discarded, so the margin changes only through the spin controls.
        e.Handled = True
    End Sub

    Private Sub lblTextFont_Click(sender As System.Object, e As System.EventArgs) Handles lblTextFont.Click
        Dim fs As Single
        Dim bb As Boolean
        Dim ff As FontFamily
        Dim anyFont As String

        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            fs = FontDialog1.Font.Size
            ff = FontDialog1.Font.FontFamily
            bb = FontDialog1.Font.Bold

            Me.lblTextFont.Font = New Font(ff, 8, FontStyle.Bold)

            ' Same encoding as the title label. Only the digits and the "BOLD" marker matter to
            ' writeCSS.
            anyFont = "Text {size " & fs.ToString(Globalization.CultureInfo.InvariantCulture) & ", "

            If bb = True Then
                anyFont = anyFont & "BOLD}"
            End If
            If bb = False Then
                anyFont = anyFont & "Regular}"
            End If

            Me.lblTextFont.Text = anyFont
            Me.Button1.PerformClick()
        End If
    End Sub


    Private Sub lblTitleColour_Click(sender As System.Object, e As System.EventArgs) Handles lblTitleColour.Click
        Dim backColour As System.Drawing.Color

        If cDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.lblTitleColour.BackColor = cDialog.Color

            ' When the dialog returns a colour equal to Color.Gray, #808081 is stored instead. The
            ' same swap appears in every colour handler below.
            If cDialog.Color = Color.Gray Then
                backColour = System.Drawing.ColorTranslator.FromHtml("#808081")
                Me.lblTitleColour.BackColor = backColour
            End If
            Me.Button1.PerformClick()

        End If
    End Sub

    Private Sub lblTitleBackColour_Click(sender As System.Object, e As System.EventArgs) Handles lblTitleBackColour.Click
        Dim backColour As System.Drawing.Color

        If cDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.lblTitleBackColour.BackColor = cDialog.Color

            If cDialog.Color = Color.Gray Then
                backColour = System.Drawing.ColorTranslator.FromHtml("#808081")
                Me.lblTitleBackColour.BackColor = backColour
            End If

            ' The new title background also feeds the .title rule, because writeCSS uses it for
            ' both.
            Me.Button1.PerformClick()
        End If
    End Sub

    Private Sub lblBorderColour_Click(sender As System.Object, e As System.EventArgs) Handles lblBorderColour.Click
        Dim backColour As System.Drawing.Color

        If cDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' This colour becomes the body background in writeCSS.
            Me.lblBorderColour.BackColor = cDialog.Color

            If cDialog.Color = Color.Gray Then
                backColour = System.Drawing.ColorTranslator.FromHtml("#808081")
                Me.lblBorderColour.BackColor = backColour
            End If
            Me.Button1.PerformClick()
        End If
    End Sub

    Private Sub lblTextColour_Click(sender As System.Object, e As System.EventArgs) Handles lblTextColour.Click
        Dim backColour As System.Drawing.Color

        If cDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.lblTextColour.BackColor = cDialog.Color

            If cDialog.Color = Color.Gray Then
                backColour = System.Drawing.ColorTranslator.FromHtml("#808081")
                Me.lblTextColour.BackColor = backColour

            End If
            Me.Button1.PerformClick()

        End If
    End Sub

    Private Sub lblTextbackgroundColour_Click(sender As System.Object, e As System.EventArgs) Handles lblTextbackgroundColour.Click
        Dim backColour As System.Drawing.Color

        If cDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The text background feeds both the p rule and the .main rule.
            Me.lblTextbackgroundColour.BackColor = cDialog.Color

            If cDialog.Color = Color.Gray Then
                backColour = System.Drawing.ColorTranslator.FromHtml("#808081")
                Me.lblTextbackgroundColour.BackColor = backColour

            End If
            Me.Button1.PerformClick()

        End If
    End Sub

    ''' <summary>
    ''' Every control change funnels through this button, so the preview and ListBox1 always reflect
    ''' the current controls.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles Button1.Click

        writeCSS("Review")

    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' Before updateBrowser finishes, Tag is not "loaded" and nothing is rebuilt.
        If Me.Tag = "loaded" Then Me.Button1.PerformClick()

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If Me.Tag = "loaded" Then Me.Button1.PerformClick()

    End Sub


    ''' <summary>
    ''' Writes ListBox1 item by item with a CRLF after each, so every selector, brace and
    ''' declaration sits on its own line. This is the layout updateBrowser parses. Disposing the
    ''' StreamWriter also closes the stream returned by OpenFile.
    ''' </summary>
    Private Sub btnSaveCSS_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveCSS.Click

        Dim ALine As String = ""

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim fs As IO.Stream = SaveFileDialog1.OpenFile()

            Using sw As StreamWriter = New StreamWriter(fs)

                For i As Integer = 0 To Me.ListBox1.Items.Count - 1
                    ' ListBox items are Objects, and they are converted to String implicitly here.
                    ALine = Me.ListBox1.Items(i)
                    sw.Write(ALine & vbCrLf)

                Next
            End Using
        End If

    End Sub

#End Region

End Class
