''' <summary>
''' Keeps the background image in its own field rather than the base list box's. OnPaint draws only
''' that image at the top-left corner. RefreshItem just defers to the base, and SetItemsCore is
''' empty.
''' </summary>
Public Class MyListBox
    Inherits Windows.Forms.ListBox

    Private BGImage As Image
    Public Overrides Property BackgroundImage As Image
        Get
            Return BGImage
        End Get
        Set(value As Image)
            BGImage = value
        End Set
    End Property


    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
        Dim g As System.Drawing.Graphics = e.Graphics
        g.DrawImage(BGImage, New PointF(0.0F, 0.0F))
    End Sub

    Protected Overrides Sub RefreshItem(index As Integer)
        MyBase.RefreshItem(index)
    End Sub

    Protected Overrides Sub SetItemsCore(items As System.Collections.IList)
    End Sub
End Class
