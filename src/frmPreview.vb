' A form that the user can drag by its body, that ignores title-bar double-clicks, that hides
' itself on close, and that opens the main form's link text.
Imports System.IO.Path
Imports System.Security
Imports Microsoft.VisualBasic
Imports System.Drawing.Printing
Public Class frmPreview
    ' Let the form be dragged by its client area and ignore caption double-clicks
    Const WM_NCHITTEST As Integer = 132
    Const HTCLIENT As Integer = 1
    Const HTCAPTION As Integer = 2

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Because the body now reports itself as caption, a double-click there would trigger the
        ' caption's default action, so the message is dropped before the base handler.
        If m.Msg = WM_NCLBUTTONDBLCLK Then Exit Sub
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                ' Reporting client hits as caption hits lets Windows move the window when the body
                ' is dragged.
                If m.Result = HTCLIENT Then m.Result = HTCAPTION

            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub
    Public Const WM_NCLBUTTONDBLCLK = &HA3
    ' Message pump : pump/dump double click
   
    Private Sub lblClose_Click(sender As System.Object, e As System.EventArgs) Handles lblClose.Click
        ' Hide keeps the form undisposed rather than closing it.
        Me.Hide()
    End Sub

    Friend Sub lblPre_Click(sender As System.Object, e As System.EventArgs) Handles lblPre.Click
        Try
            Dim sURL As String = frmmain.LinkLabel1.Text

            ' Any exception from starting the process falls to the Catch below.
            Process.Start(sURL)
        Catch ex As Exception
            MessageBox.Show("No browser found - How strange", "Syvator, cannot do")
        End Try

    End Sub


End Class
