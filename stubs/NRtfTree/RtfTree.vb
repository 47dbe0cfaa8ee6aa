' Stand-in for the NRtfTree library, which no package registry here serves. Written from the calls in
' src/syvatorMobule.vb (getIm): it parses an RTF file into groups, control words and text, and saves
' the pictures that {\pict ...} groups hold as hex data.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Text

Namespace Net.Sgoliver.NRtfTree.Core

    Public Class RtfTree
        Private root As New RtfTreeNode()

        Public ReadOnly Property RootNode As RtfTreeNode
            Get
                Return root
            End Get
        End Property

        ''' <summary>
        ''' "{" opens a group and "}" closes it. "\word-12 " is a control word with its parameter;
        ''' \\, \{, \} and \'hh are text, and any other "\x" is kept as the control word "x".
        ''' </summary>
        Public Sub LoadRtfFile(ByVal path As String)
            Dim rtf As String = File.ReadAllText(path, Encoding.GetEncoding(28591))
            Dim current As RtfTreeNode = New RtfTreeNode()
            root = current
            Dim i As Integer = 0
            While i < rtf.Length
                Dim c As Char = rtf(i)
                If c = "{"c Then
                    current = current.Add(New RtfTreeNode())
                    i += 1
                ElseIf c = "}"c Then
                    If current.ParentNode IsNot Nothing Then current = current.ParentNode
                    i += 1
                ElseIf c = vbCr OrElse c = vbLf Then
                    i += 1
                ElseIf c <> "\"c Then
                    Dim e As Integer = rtf.IndexOfAny("{}\" & vbCr & vbLf, i)
                    If e < 0 Then e = rtf.Length
                    current.AddText(rtf.Substring(i, e - i))
                    i = e
                ElseIf i + 1 < rtf.Length AndAlso Char.IsLetter(rtf(i + 1)) Then
                    Dim e As Integer = i + 1
                    While e < rtf.Length AndAlso Char.IsLetter(rtf(e))
                        e += 1
                    End While
                    Dim p As Integer = e
                    If p < rtf.Length AndAlso rtf(p) = "-"c Then p += 1
                    While p < rtf.Length AndAlso Char.IsDigit(rtf(p))
                        p += 1
                    End While
                    current.Add(New RtfTreeNode(rtf.Substring(i + 1, e - i - 1), rtf.Substring(e, p - e)))
                    If p < rtf.Length AndAlso rtf(p) = " "c Then p += 1
                    i = p
                ElseIf i + 3 < rtf.Length AndAlso rtf(i + 1) = "'"c Then
                    current.AddText(ChrW(Convert.ToInt32(rtf.Substring(i + 2, 2), 16)))
                    i += 4
                ElseIf i + 1 < rtf.Length AndAlso "\{}".IndexOf(rtf(i + 1)) >= 0 Then
                    current.AddText(rtf(i + 1))
                    i += 2
                Else
                    If i + 1 < rtf.Length Then current.Add(New RtfTreeNode(rtf(i + 1), ""))
                    i += 2
                End If
            End While
        End Sub
    End Class

    ''' <summary>A group, a control word (Keyword), or a run of text (Text).</summary>
    Public Class RtfTreeNode
        Friend ReadOnly Keyword As String
        Friend ReadOnly Parameter As String
        Friend Text As StringBuilder
        Friend ReadOnly ChildNodes As New List(Of RtfTreeNode)
        Private parent As RtfTreeNode

        Friend Sub New()
        End Sub

        Friend Sub New(ByVal keyword As String, ByVal parameter As String)
            Me.Keyword = keyword
            Me.Parameter = parameter
        End Sub

        Public ReadOnly Property ParentNode As RtfTreeNode
            Get
                Return parent
            End Get
        End Property

        Friend Function Add(ByVal node As RtfTreeNode) As RtfTreeNode
            node.parent = Me
            ChildNodes.Add(node)
            Return node
        End Function

        ''' <summary>Text next to text is joined into one node.</summary>
        Friend Sub AddText(ByVal value As String)
            Dim last As RtfTreeNode = If(ChildNodes.Count > 0, ChildNodes(ChildNodes.Count - 1), Nothing)
            If last Is Nothing OrElse last.Text Is Nothing Then last = Add(New RtfTreeNode() With {.Text = New StringBuilder()})
            last.Text.Append(value)
        End Sub

        ''' <summary>Every control word with this name anywhere below this node, in document order.</summary>
        Public Function SelectNodes(ByVal keyword As String) As RtfNodeCollection
            Dim found As New RtfNodeCollection()
            For Each child As RtfTreeNode In ChildNodes
                If child.Keyword = keyword Then found.Add(child)
                found.AddRange(child.SelectNodes(keyword))
            Next
            Return found
        End Function
    End Class

    Public Class RtfNodeCollection
        Inherits List(Of RtfTreeNode)
    End Class

End Namespace

Namespace Net.Sgoliver.NRtfTree.Util

    ''' <summary>The picture of a {\pict ...} group: its size from \picw and \pich, its bytes from the hex text.</summary>
    Public Class ImageNode
        Private ReadOnly data As Byte()
        Private ReadOnly pixelWidth As Integer
        Private ReadOnly pixelHeight As Integer

        Public Sub New(ByVal pictGroup As Core.RtfTreeNode)
            Dim hex As New StringBuilder()
            For Each child As Core.RtfTreeNode In pictGroup.ChildNodes
                If child.Keyword = "picw" Then pixelWidth = CInt(child.Parameter)
                If child.Keyword = "pich" Then pixelHeight = CInt(child.Parameter)
                If child.Text IsNot Nothing Then hex.Append(child.Text)
            Next
            hex.Replace(" ", "").Replace(vbTab, "")
            data = New Byte(hex.Length \ 2 - 1) {}
            For b As Integer = 0 To data.Length - 1
                data(b) = Convert.ToByte(hex.ToString(b * 2, 2), 16)
            Next
        End Sub

        Public ReadOnly Property Width As Integer
            Get
                Return pixelWidth
            End Get
        End Property

        Public ReadOnly Property Height As Integer
            Get
                Return pixelHeight
            End Get
        End Property

        ''' <summary>Saves in the format that the file name's extension asks for, JPEG unless .png, .gif or .bmp.</summary>
        Public Sub SaveImage(ByVal fileName As String)
            Dim format As ImageFormat = ImageFormat.Jpeg
            Select Case Path.GetExtension(fileName).ToLowerInvariant()
                Case ".png" : format = ImageFormat.Png
                Case ".gif" : format = ImageFormat.Gif
                Case ".bmp" : format = ImageFormat.Bmp
            End Select
            ' The picture is decoded from its own bytes and written through a FileStream, so the
            ' file name takes the same path rules as the rest of the program's files.
            Using picture As Image = Image.FromStream(New MemoryStream(data)), output As New FileStream(fileName, FileMode.Create)
                picture.Save(output, format)
            End Using
        End Sub
    End Class

End Namespace
