' Turns an input file into a single HTML page, either from the plain-text lines held in
' frmmain.ListBox1 or from the formatted contents of frmmain.RichTextBox1. For the rich text it
' walks the box one character at a time and emits span, strike, u, strong and i tags. Paths come
' from Tag and Text pairs on frmmain's labels. The page embeds a stylesheet read by getCSS, such
' as the one createDefaultCss writes. For RTF input, getIm first saves each embedded picture as a
' numbered .jpg, and the generated img tags point to those files. Output whose path contains
' "\temp\" is opened in frmPreview.
Imports Net.Sgoliver.NRtfTree.Core
Imports Net.Sgoliver.NRtfTree.Util
Imports System.IO


Module syvatorMobule
	Public curPosition As Integer = 1

	''' <summary>
	''' Replaces a set of fixed character sequences with an apostrophe, a double quote or nothing,
	''' one sequence at a time in the order written.
	''' </summary>
	Function convertCurly(ByVal data As String) As String
		If data.Contains("â„¢") Then
			data = data.Replace("â„¢", "'")
		End If
		If data.Contains("â€™") Then
			data = data.Replace("â€™", "'")
		End If

		If data.Contains("Ã¢â‚¬â„¢") Then
			data = data.Replace("Ã¢â‚¬â„¢", "'")
		End If
		If data.Contains("â€¦") Then
			data = data.Replace("â€¦", """")
		End If
		If data.Contains("â€œ") Then
			data = data.Replace("â€œ", """")
		End If
		' This sequence is the start of the two longer ones replaced above, so it must run after
		' them; moved earlier, it would leave their last character behind.
		If data.Contains("â€") Then
			data = data.Replace("â€", """")
		End If


		If data.Contains("Â¦") Then
			data = data.Replace("Â¦", "")
		End If
		' Runs after the removal just above because that sequence begins with this character.
		If data.Contains("Â") Then
			data = data.Replace("Â", """")
		End If

		If data.Contains("""""") Then
			data = data.Replace("Â", """")
		End If

		If data.Contains("Ã¢â‚¬") Then
			data = data.Replace("Ã¢â‚¬", "")
		End If

		If data.Contains("Å") Then
			data = data.Replace("Å", "")
		End If
		If data.Contains("Ëœ") Then
			data = data.Replace("Ëœ", "")
		End If
		Return data
	End Function

	''' <summary>
	''' Overwrites the file with a fixed stylesheet; its title and main classes match the td classes
	''' that both page builders emit.
	''' </summary>
	Sub createDefaultCss(ByVal outFile As String)
		Using outPutStream As New StreamWriter(outFile)

			outPutStream.Write("body" & vbCrLf)
			outPutStream.Write("{" & vbCrLf)
			outPutStream.Write("background-color:#C0C0C0" & ";" & vbCrLf)
			outPutStream.Write("}" & vbCrLf)

			outPutStream.Write("h1" & vbCrLf)
			outPutStream.Write("{" & vbCrLf)
			outPutStream.Write("color:#000000;" & vbCrLf)
			outPutStream.Write("background-color:#808081;" & vbCrLf)
			outPutStream.Write("font-family:Microsoft Sans Serif;" & vbCrLf)
			outPutStream.Write("font-size:1.2em;" & vbCrLf)
			outPutStream.Write("text-align:center;" & vbCrLf)
			outPutStream.Write("}" & vbCrLf)

			outPutStream.Write("p" & vbCrLf)
			outPutStream.Write("{" & vbCrLf)
			outPutStream.Write("color:#000000;" & vbCrLf)
			outPutStream.Write("background-color:#FFFFFF;" & vbCrLf)
			outPutStream.Write("font-family:Microsoft Sans Serif;" & vbCrLf)
			outPutStream.Write("font-size:0.7em;" & vbCrLf)
			outPutStream.Write("}" & vbCrLf)

			outPutStream.Write("table, td" & vbCrLf)
			outPutStream.Write("{" & vbCrLf)
			outPutStream.Write("margin-left:5%;" & vbCrLf)
			outPutStream.Write("margin-right:5%;" & vbCrLf)
			outPutStream.Write("width:90%;" & vbCrLf)
			outPutStream.Write("border: 1 solid black;" & vbCrLf)
			outPutStream.Write("}" & vbCrLf)

			outPutStream.Write(".title" & vbCrLf)
			outPutStream.Write("{" & vbCrLf)
			outPutStream.Write("background-color:#808081;" & vbCrLf)
			outPutStream.Write("}" & vbCrLf)

			outPutStream.Write(".main" & vbCrLf)
			outPutStream.Write("{" & vbCrLf)
			outPutStream.Write("background-color:#FFFFFF;" & vbCrLf)
			outPutStream.Write("}" & vbCrLf)

			outPutStream.Flush()
			outPutStream.Close()
		End Using

	End Sub

	Function getCSS(ByVal fileName As String) As String
		Dim returnCSS As String = ""
		' An empty name means no stylesheet and yields an empty string; otherwise the whole file
		' is returned unchanged for the style element.
		If fileName = "" Then Return returnCSS
		Using passageStream As New StreamReader(fileName)
			returnCSS = passageStream.ReadToEnd()
		End Using
		Return returnCSS
	End Function


	''' <summary>
	''' Takes the text between the last backslash and the last dot, e.g. "C:\docs\my.tale.txt" gives
	''' "my.tale". A name with no dot after the last backslash makes the length negative, and
	''' Substring throws.
	''' </summary>
	Function getTitle(ByVal fileName As String) As String
		Dim s As Integer = fileName.LastIndexOf("\") + 1
		Dim e As Integer = fileName.LastIndexOf(".")

		Return fileName.Substring(s, e - s)
	End Function

	Function getBody(ByVal filename As String) As String
		Dim Body As String = ""
		Return Body
	End Function

	''' <summary>
	''' Writes one page from the lines already loaded into ListBox1, driven by the blank-removal,
	''' line-break and indent check boxes. The input path is lblInputFile's Tag and Text joined with
	''' nothing between them.
	''' </summary>
	Sub createHTMLfromText(ByVal outPutfileName As String)
		Dim cssFile As String = ""
		If frmmain.lblInputFile.Tag = "" Then
			MessageBox.Show("No File")
			Return
		End If

		' A checked box means no stylesheet. cssFile stays empty, so getCSS returns an empty
		' string.
		If Not frmmain.chkCSS.Checked Then
			cssFile = frmmain.lblCSS.Tag + frmmain.lblCSS.Text
		End If

		Dim inputFile As String = frmmain.lblInputFile.Tag + frmmain.lblInputFile.Text

		Dim t As String = getTitle(inputFile)
		' Capitalises the title's first letter; an empty title would make Substring(0, 1) throw.
		Dim f As String = t.Substring(0, 1)
		f = f.ToUpper
		t = f + t.Substring(1)

		Dim css As String = getCSS(cssFile)
		Dim data As String = ""

		Dim removeblanks As Boolean = False
		If frmmain.chkRemoveBlanks.Checked Then removeblanks = True

		Dim ignoreLineBreaks As Boolean = False
		If frmmain.chkIgnoreLineBreak.Checked Then ignoreLineBreaks = True

		Dim addIndents As Boolean = False
		If frmmain.chkIndent.Checked Then addIndents = True

		' Six non-breaking spaces, added after escaping so the entities reach the page intact.
		Dim indentSpaces As String = "&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;"
		' One less than the item count, so an empty list gives -1, a zero-length array and a loop
		' that never runs.
		Dim lastLine As Integer = frmmain.ListBox1.Items.Count - 1
		Dim firstFind As Boolean = True

		Using outPutStream As New StreamWriter(outPutfileName)

			outPutStream.Write("<html>" + vbCrLf)
			outPutStream.Write("<head>" + vbCrLf)
			outPutStream.Write("<meta http-equiv='Content-Type' content='text/html; charset=UTF-8'>" + vbCrLf)
			outPutStream.Write("<style type='text/css'>" + vbCrLf)
			outPutStream.Write(css)
			outPutStream.Write("</style>" + vbCrLf)

			outPutStream.Write("<body>" + vbCrLf)
			outPutStream.Write("<table>" + vbCrLf)

			outPutStream.Write("<tr><td class='title'><h1>" + t + "</h1></td></tr>" + vbCrLf)
			outPutStream.Write("<tr><td class='main'>" + vbCrLf)

			outPutStream.Write("<p>")
			frmmain.lblProgress.Visible = True
			Dim lines(lastLine) As Object
			frmmain.ListBox1.Items.CopyTo(lines, 0)
			For p As Integer = 0 To lastLine
				' Lets the form handle input and repaint the progress label during long files.
				System.Windows.Forms.Application.DoEvents()
				frmmain.lblProgress.Text = p.ToString + " of " + lastLine.ToString + Space(10)
				frmmain.lblProgress.Refresh()
				' The ampersand is escaped first so the entities made by the later replacements
				' are not escaped twice.
				data = lines(p).Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;")


				' firstFind marks a paragraph start: the file's first non-empty line and the first
				' one after each blank line get the indent. With indents on, "One", "Two", "",
				' "Three" gives indent+"One<br>", "Two<br>", "<p>", indent+"Three<br>".
				If addIndents And firstFind And data <> "" Then
					data = indentSpaces & data
					firstFind = False
				End If
				' A blank line becomes a paragraph break and re-arms the indent for the next text
				' line.
				If data = "" Then
					data = "<p>"
					firstFind = True
				End If

				If data <> "<p>" Then data += "<br>"

				' Strips the break just added, so consecutive lines run together within a
				' paragraph.
				If ignoreLineBreaks Then
					data = data.Replace("<br>", "")
				End If

				' With both options set, a blank line becomes a single break instead of a new
				' paragraph.
				If removeblanks And ignoreLineBreaks And data = "<p>" Then
					data = "<br>"
				End If
				' With blank removal on but line breaks kept, a blank line writes nothing, yet it
				' still re-arms the indent.
				If removeblanks And Not ignoreLineBreaks And data = "<p>" Then
					firstFind = True

				Else
					outPutStream.Write(data + vbCrLf)
				End If

			Next p

			outPutStream.Write("</td></tr>" + vbCrLf)
			outPutStream.Write("</table>" + vbCrLf)
			outPutStream.Write("</body>" + vbCrLf)
			outPutStream.Write("</html>" + vbCrLf)

		End Using
		frmmain.lblProgress.Text = outPutfileName + " conmpleted"
		frmmain.LinkLabel1.Text = outPutfileName
		' Only output written under a temp folder is previewed; other paths just report
		' completion.
		If outPutfileName.Contains("\temp\") Then
			frmmain.lblProgress.Visible = False
			frmPreview.lblPreview.Text = "Preview: " & outPutfileName
			frmPreview.WebBrowser1.Navigate(outPutfileName)
			frmPreview.Show()
		End If
	End Sub

	''' <summary>
	''' Writes one page from RichTextBox1. Unlike the text version, it puts a backslash between
	''' lblInputFile's Tag and Text. It also reads the stylesheet first and then discards its text
	''' when chkCSS is checked.
	''' </summary>
	Sub createHTMLfromRTF(ByVal outputfile As String)

		If frmmain.lblInputFile.Tag = "" Then
			MessageBox.Show("I don't have a File")
			Return
		End If

		Dim cssFile As String = frmmain.lblCSS.Tag + frmmain.lblCSS.Text
		Dim inputFile As String = frmmain.lblInputFile.Tag + "\" + frmmain.lblInputFile.Text

		Dim t As String = getTitle(inputFile)
		Dim f As String = t.Substring(0, 1)
		f = f.ToUpper
		t = f + t.Substring(1)

		Dim css As String = getCSS(cssFile)
		If frmmain.chkCSS.Checked Then css = ""

		' "Cancelled" stops here with no file written; any other result, including the message for
		' an empty box, is written into the page.
		Dim data As String = createHTMLfromRTFBox(frmmain.RichTextBox1)
		If data = "Cancelled" Then Return
		Using outPutStream As New StreamWriter(outputfile)

			outPutStream.Write("<html>" + vbCrLf)
			outPutStream.Write("<head>" + vbCrLf)
			outPutStream.Write("<meta http-equiv='Content-Type' content='text/html; charset=UTF-8'>" + vbCrLf)
			outPutStream.Write("<style type='text/css'>" + vbCrLf)
			outPutStream.Write(css)
			outPutStream.Write("</style>" + vbCrLf)

			outPutStream.Write("<body>" + vbCrLf)
			outPutStream.Write("<table>" + vbCrLf)

			outPutStream.Write("<tr><td class='title'><h1>" + t + "</h1></td></tr>" + vbCrLf)
			outPutStream.Write("<tr><td class='main'><p>" + vbCrLf)
			outPutStream.Write(data)
			outPutStream.Write("</td></tr>" + vbCrLf)
			outPutStream.Write("</table>" + vbCrLf)
			outPutStream.Write("</body>" + vbCrLf)
			outPutStream.Write("</html>" + vbCrLf)

		End Using
		frmmain.lblProgress.Text = outputfile + " conmpleted"
		frmmain.LinkLabel1.Text = outputfile
		If outputfile.Contains("\temp\") Then
			frmmain.lblProgress.Visible = False
			frmPreview.Show()
			frmPreview.lblPreview.Text = "Preview " + outputfile
			frmPreview.WebBrowser1.Navigate(outputfile)
		End If
	End Sub

	''' <summary>
	''' Saves each picture in the RTF file twice, once in the output folder and once in the temp
	''' folder beside the executable. Both the written page and a preview can then resolve the same
	''' relative img names. Names are the input file name with dots turned to underscores plus a
	''' counter from 1, e.g. "story.rtf" gives "story_rtf1.jpg", "story_rtf2.jpg".
	''' </summary>
	Sub getIm(ByVal inputFile As String, ByVal inputLocation As String, ByVal outputLocation As String)
		Dim rtfTree As New RtfTree()
		frmmain.lblProgress.Visible = True
		frmmain.lblProgress.Text = "Checking for and extracting images ...."
		frmmain.lblProgress.Refresh()

		rtfTree.LoadRtfFile(inputLocation + inputFile)
		inputFile = inputFile.Replace(".", "_")
		Dim pictnodes As RtfNodeCollection = rtfTree.RootNode.SelectNodes("pict")


		Dim picNo As Integer = 1
		For Each dataNode As RtfTreeNode In pictnodes

			' ImageNode is built from the parent of each pict keyword node, the group that holds
			' that picture's data.
			Dim inode As New ImageNode(dataNode.ParentNode)

			Dim filename As String = outputLocation + inputFile + picNo.ToString + ".jpg"
			Dim tempFilename As String = Application.StartupPath + "\temp\" + inputFile + picNo.ToString + ".jpg"

			inode.SaveImage(filename)
			inode.SaveImage(tempFilename)
			picNo = picNo + 1

		Next

	End Sub

	''' <summary>
	''' Builds HTML by selecting each character in turn and comparing its font, size, colour and
	''' style flags with those of the previous character. Markup is emitted only where something
	''' changes. The first character is handled before the loop to seed that state. The selection is
	''' restored at the end, and the buttons stay locked from the start until each return path
	''' unlocks them.
	''' </summary>
	Function createHTMLfromRTFBox(ByVal Box As RichTextBox) As String
		turnOffButtons()

		Dim IsBold, IsItalic, IsUnderline, IsStrikethru As Boolean
		Dim I As Integer
		Dim StartPosition As Long
		Dim StartLength As Long

		Dim inputfile As String = frmmain.lblInputFile.Text
		Dim inputlocation As Object = frmmain.lblInputFile.Tag
		Dim outputLocation As Object = frmmain.lblOutputFile.Tag
		' Images are extracted before the walk so the numbered files exist for the img tags built
		' below.
		getIm(inputfile, inputlocation, outputLocation)

		Dim oldColor As String
		Dim strCSS As String = ""


		If Box.Text.Length = 0 Then turnOnButtons() : Return "Er... I have nothing to do"

		StartPosition = 0
		StartLength = Box.TextLength

		Box.Select(0, 1)
		Dim fontname As String
		Dim HTML As String = ""
		inputfile = inputfile.Replace(".", "_")

		Dim PictureNo As Integer = 1
		Dim rgb As System.Drawing.Color = Box.SelectionColor
		' ToKnownColor is 0 for a colour matching no named colour; such colours are written as
		' hex, others by name, e.g. "Black".
		oldColor = If(rgb.ToKnownColor = 0, ConvertRGBToHTMLColor(rgb.R, rgb.G, rgb.B), rgb.ToKnownColor.ToString)
		IsBold = Box.SelectionFont.Bold
		IsItalic = Box.SelectionFont.Italic
		IsUnderline = Box.SelectionFont.Underline
		IsStrikethru = Box.SelectionFont.Strikeout
		fontname = Box.SelectionFont.FontFamily.Name
		' The size is rounded to a whole number for the opening span and for the later
		' comparisons.
		Dim fontsize As Int16 = CInt(Box.SelectionFont.Size)
		HTML += "<span style=""" & _
				"font-family: " & fontname & "; " & _
				"font-size: " & CStr(fontsize) & "pt; " & _
				"color: " & oldColor & """>"

		If IsStrikethru Then HTML += "<strike>"
		If IsUnderline Then HTML += "<u>"
		If IsBold Then HTML += "<strong>"
		If IsItalic Then HTML += "<i>"
		HTML += Box.Text.Substring(0, 1).Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;")

		frmmain.btnCancelRTF.Visible = True
		For I = 2 To Box.Text.Length
			frmmain.lblProgress.Text = I.ToString + " of " + Box.Text.Length.ToString + Space(10)
			frmmain.lblProgress.Refresh()
			System.Windows.Forms.Application.DoEvents()
			' The Tag is cleared when the run starts, so only a value set during this run, seen
			' after DoEvents, stops the walk; it is cleared again for the next run.
			If frmmain.btnCancelRTF.Tag <> "" Then
				turnOnButtons()
				frmmain.btnCancelRTF.Tag = ""
				frmmain.lblProgress.Visible = False
				Return "Cancelled"
			End If

			Box.Select(I - 1, 1)
			' A line feed adds a br, and the character itself is still appended below.
			If Box.Text.Substring(I - 1, 1) = vbLf Then
				HTML += "<br>"
			End If

			' An embedded object here becomes an img naming the next numbered file, so the nth
			' object in the box points at the nth picture getIm saved.
			If Box.SelectionType = RichTextBoxSelectionTypes.Object Then

				Dim w As Double = 0
				Dim h As Double = 0

				' Takes the goal keyword plus the five characters after it, then collects their
				' digits, e.g. "\picwgoal2880\" gives w = 2880 twips, which is 192 pixels at 96
				' dots per inch (15 twips per pixel). Only up to five digits are read.
				Dim widthText As String = Box.SelectedRtf.Substring(Box.SelectedRtf.IndexOf("\picwgoal"), 14)
				Dim heightText As String = Box.SelectedRtf.Substring(Box.SelectedRtf.IndexOf("\pichgoal"), 14)

				For Each c As Char In widthText
					If Char.IsDigit(c) Then w = (w * 10) + CInt(Char.GetNumericValue(c))
				Next
				For Each c As Char In heightText
					If Char.IsDigit(c) Then h = (h * 10) + CInt(Char.GetNumericValue(c))
				Next

				Dim imageWidth As Integer = CInt(Compatibility.VB6.TwipsToPixelsX(w))
				Dim imageHeight As Integer = CInt(Compatibility.VB6.TwipsToPixelsY(h))

				HTML += "<img src='" & inputfile & CStr(PictureNo) & ".jpg' width='" & imageWidth.ToString & "' height='" & imageHeight.ToString & "'>"
				PictureNo = PictureNo + 1

			End If


			rgb = Box.SelectionColor
			' A new span starts when the colour, font name or rounded size differs from the
			' previous character's.
			If Not If(rgb.ToKnownColor = 0, ConvertRGBToHTMLColor(rgb.R, rgb.G, rgb.B), rgb.ToKnownColor.ToString) = oldColor Or _
				Not Box.SelectionFont.FontFamily.Name = fontname Or _
				Not Box.SelectionFont.Size = fontsize Then

				' Named colours go into the span by name; a colour with no name is rebuilt below
				' with its hex value.
				strCSS = "</span><span style=""" & _
					  "font-family: " & Box.SelectionFont.FontFamily.Name & "; " & _
					  "font-size: " & Box.SelectionFont.Size.ToString(Globalization.CultureInfo.InvariantCulture) & "pt; " & _
					  "color: " & Box.SelectionColor.ToKnownColor.ToString() & """>"


				If Box.SelectionColor.ToKnownColor = 0 Then


					rgb = Box.SelectionColor
					Dim r As Integer = rgb.R
					Dim g As Integer = Box.SelectionColor.G
					Dim b As Integer = Box.SelectionColor.B
					Dim hexcolour As String = ConvertRGBToHTMLColor(r, g, b)
					strCSS = "</span><span style=""" & _
					"font-family: " & Box.SelectionFont.FontFamily.Name & "; " & _
					"font-size: " & Box.SelectionFont.Size.ToString(Globalization.CultureInfo.InvariantCulture) & "pt; " & _
					"color: " & hexcolour & """>"
				End If
				HTML += strCSS

			End If

			' Each flag is compared with the previous character's: a change from off to on opens
			' its tag, and a change from on to off closes it.
			If Not Box.SelectionFont.Strikeout = IsStrikethru Then
				If Not Box.SelectionFont.Strikeout = True Then
					HTML += "</strike>"
				Else
					HTML += "<strike>"
				End If
			End If
			If Not Box.SelectionFont.Underline = IsUnderline Then
				If Not Box.SelectionFont.Underline = True Then
					HTML += "</u>"
				Else
					HTML += "<u>"
				End If
			End If
			If Not Box.SelectionFont.Bold = IsBold Then
				If Not Box.SelectionFont.Bold = True Then
					HTML += "</strong>"
				Else
					HTML += "<strong>"
				End If
			End If
			If Not Box.SelectionFont.Italic = IsItalic Then
				If Not Box.SelectionFont.Italic = True Then
					HTML += "</i>"
				Else
					HTML += "<i>"
				End If
			End If
			HTML += Mid(Box.Text, I, 1).Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;")

			' Stores this character's state for the next comparison; rgb was read from this
			' character above.
			oldColor = If(rgb.ToKnownColor = 0, ConvertRGBToHTMLColor(rgb.R, rgb.G, rgb.B), rgb.ToKnownColor.ToString)
			IsBold = Box.SelectionFont.Bold
			IsItalic = Box.SelectionFont.Italic
			IsUnderline = Box.SelectionFont.Underline
			IsStrikethru = Box.SelectionFont.Strikeout
			fontname = Box.SelectionFont.FontFamily.Name
			fontsize = CInt(Box.SelectionFont.Size)

		Next

		' Closes the span opened for the first character or for the last colour or font change.
		HTML += "</span>"
		Box.Select(StartPosition, StartLength)
		frmmain.lblProgress.Text = ""
		frmmain.lblProgress.Visible = False
		turnOnButtons()
		Return HTML
	End Function

	''' <summary>
	''' Builds "#RRGGBB" from 0–255 components and pads single hex digits, e.g. (255, 8, 0) gives
	''' "#FF0800".
	''' </summary>
	Function ConvertRGBToHTMLColor(ByVal iRedColor As Integer, _
	ByVal iGreenColor As Integer, ByVal iBlueColor As Integer) As String
		' Convert the color value passed in into its hexadecimal equivalent
		' and format it to be the proper length.
		Dim iRedColorHex As String = iRedColor.ToString("X")
		Dim iGreenColorHex As String = iGreenColor.ToString("X")
		Dim iBlueColorHex As String = iBlueColor.ToString("X")
		If iRedColorHex.Length < 2 Then
			iRedColorHex = "0" + (iRedColorHex)
		End If
		If iGreenColorHex.Length < 2 Then
			iGreenColorHex = "0" + (iGreenColorHex)
		End If
		If iBlueColorHex.Length < 2 Then
			iBlueColorHex = "0" + (iBlueColorHex)
		End If

		' Create and return the HTML color code.
		Dim sHTMLColor As String = "#" + iRedColorHex + iGreenColorHex + iBlueColorHex
		Return sHTMLColor
	End Function
	''' <summary>
	''' Counts lines as one more than the number of carriage returns, e.g. "a{CR}{LF}b" gives 2 and
	''' an empty string gives 1.
	''' </summary>
	Function lengthofCSS(ByVal text As String) As Integer
		Dim lines As Integer = 1
		Try
			Dim l As Integer = text.Length - 1
			For counter As Integer = 0 To l
				If text.Substring(counter, 1) = vbCr Then lines = lines + 1
			Next counter

		Catch ex As Exception
			lengthofCSS = 0
		End Try
		Return lines
	End Function

	''' <summary>
	''' Reads the settings file beside the executable and joins its lines with commas, then turns
	''' each hyphen into a comma. The "KEY-path" lines written by writeDefaultIni thus become a flat
	''' list such as "TXTIN,path,RTFIN,path,". A missing file throws from the StreamReader, outside
	''' the Try.
	''' </summary>
	Function getIni() As String
		Dim settings As String = ""
		Dim textLine As String
		Dim fileName As String = Application.StartupPath + "\files\syvator.nqd"

		Using textLines As New StreamReader(fileName)
			Try
				While textLines.Peek <> -1
					textLine = textLines.ReadLine
					settings += textLine + ","
				End While
			Catch
			End Try
		End Using

		Return settings.Replace("-", ",")
	End Function

	''' <summary>
	''' Writes the default folders beside the executable, one "KEY-path" line each. The first start
	''' and frmSettings' reset both use it.
	''' </summary>
	Sub writeDefaultIni(ByVal strSetUpFile As String)
		' Overwrites the file; each line pairs a key with a folder path that ends in a backslash.
		Using s As New System.IO.StreamWriter(strSetUpFile)
			s.Write("TXTIN-" & Application.StartupPath & "\documents\" & vbNewLine)
			s.Write("RTFIN-" & Application.StartupPath & "\documents\" & vbNewLine)
			s.Write("DOCIN-" & Application.StartupPath & "\documents\" & vbNewLine)
			s.Write("HTMOUT-" & Application.StartupPath & "\html\" & vbNewLine)
			s.Write("EXPORT-" & Application.StartupPath & "\html\" & vbNewLine)
		End Using
	End Sub

	''' <summary>
	''' Clears the cancel flag so an old click cannot stop the new run. It then disables the browse,
	''' preview, create and CSS buttons and covers the menu with a blocking panel.
	''' </summary>
	Private Sub turnOffButtons()
		frmmain.btnCancelRTF.Tag = ""
		frmmain.btnBrowseInput.Enabled = False
		frmmain.btnPreview.Enabled = False
		frmmain.btnCreate.Enabled = False
		frmmain.btnBrowseCSS.Enabled = False
		frmmain.btnNewCSS.Enabled = False
		frmmain.MenuStrip1.Visible = False
		frmmain.pnlMenuBlock.Visible = True

	End Sub

	''' <summary>
	''' Reverses turnOffButtons and hides the cancel button, which createHTMLfromRTFBox shows only
	''' during its loop.
	''' </summary>
	Private Sub turnOnButtons()
		frmmain.btnCancelRTF.Tag = ""
		frmmain.btnBrowseInput.Enabled = True
		frmmain.btnPreview.Enabled = True
		frmmain.btnCreate.Enabled = True
		frmmain.btnBrowseCSS.Enabled = True
		frmmain.btnNewCSS.Enabled = True
		frmmain.MenuStrip1.Visible = True
		frmmain.btnCancelRTF.Visible = False
		frmmain.pnlMenuBlock.Visible = False
	End Sub

End Module
