' Saves a picture from a rich text box as a JPEG. On form load, the box is filled from an RTF file
' in the documents folder under the startup path. A button click copies the current selection to
' the clipboard and reads back any enhanced metafile from it. That metafile is saved as a JPEG in
' the same folder.
Imports System.Resources
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging

Public Class Frmtest
    Const CF_ENHMETAFILE As Integer = 14

    <DllImport("user32.dll", EntryPoint:="OpenClipboard", CharSet:=CharSet.Auto, SetLastError:=True)> Private Shared Function OpenClipboard(ByVal hwnd As IntPtr) As Boolean
    End Function

    <DllImport("user32.dll", EntryPoint:="GetClipboardData", CharSet:=CharSet.Auto, SetLastError:=True)> Private Shared Function GetClipboardData(ByVal uFormat As Integer) As IntPtr
    End Function

    <DllImport("user32.dll", EntryPoint:="CloseClipboard", SetLastError:=True)> Private Shared Function CloseClipboard() As Boolean
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        RichTextBox1.Copy()

        ' If another window holds the clipboard, this call fails and the click silently saves
        ' nothing.
        If OpenClipboard(Me.Handle) Then
            Try
                ' A selection without a picture leaves no enhanced metafile, and a zero handle.
                Dim hEmf As IntPtr = GetClipboardData(CF_ENHMETAFILE)
                If hEmf <> IntPtr.Zero Then
                    ' The clipboard keeps the handle, so False stops the Metafile deleting it.
                    Dim m As New Metafile(hEmf, False)
                    ' Every click writes to this same path, so each save replaces the previous
                    ' picture.
                    m.Save(Application.StartupPath + "\documents\sim1.jpg", ImageFormat.Jpeg)
                End If
            Finally
                ' Closing in Finally releases the clipboard even when the save throws.
                CloseClipboard()
            End Try
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RichTextBox1.LoadFile(Application.StartupPath + "\documents\sim1.rtf")
    End Sub
End Class
