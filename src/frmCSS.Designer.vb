<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCSS
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCSS))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.lblClose = New System.Windows.Forms.Label()
        Me.cDialog = New System.Windows.Forms.ColorDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTitleFont = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblTitleColour = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblTitleBackColour = New System.Windows.Forms.Label()
        Me.lblTextbackgroundColour = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTextColour = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblTextFont = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtBorderSize = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblBorderColour = New System.Windows.Forms.Label()
        Me.lblCurrecntCSS = New System.Windows.Forms.Label()
        Me.btnSaveCSS = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Panel1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Gray
        Me.MenuStrip1.BackgroundImage = CType(resources.GetObject("MenuStrip1.BackgroundImage"), System.Drawing.Image)
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(863, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 541)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(863, 42)
        Me.Panel1.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(43, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(292, 17)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "View the last preview/created in your browser"
        Me.Label3.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Location = New System.Drawing.Point(46, 20)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(77, 17)
        Me.LinkLabel1.TabIndex = 24
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "LinkLabel1"
        Me.LinkLabel1.Visible = False
        '
        'lblClose
        '
        Me.lblClose.AutoSize = True
        Me.lblClose.BackColor = System.Drawing.Color.Transparent
        Me.lblClose.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClose.ForeColor = System.Drawing.Color.White
        Me.lblClose.Image = CType(resources.GetObject("lblClose.Image"), System.Drawing.Image)
        Me.lblClose.Location = New System.Drawing.Point(824, 2)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(19, 19)
        Me.lblClose.TabIndex = 17
        Me.lblClose.Text = "X"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(41, 191)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(777, 333)
        Me.WebBrowser1.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(70, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 19)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Title Font"
        '
        'lblTitleFont
        '
        Me.lblTitleFont.AutoSize = True
        Me.lblTitleFont.BackColor = System.Drawing.Color.Transparent
        Me.lblTitleFont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitleFont.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTitleFont.Location = New System.Drawing.Point(159, 53)
        Me.lblTitleFont.Name = "lblTitleFont"
        Me.lblTitleFont.Size = New System.Drawing.Size(69, 19)
        Me.lblTitleFont.TabIndex = 20
        Me.lblTitleFont.Text = "Title Font"
        Me.lblTitleFont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(70, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 19)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Title Colour"
        '
        'lblTitleColour
        '
        Me.lblTitleColour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitleColour.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTitleColour.Location = New System.Drawing.Point(245, 80)
        Me.lblTitleColour.Name = "lblTitleColour"
        Me.lblTitleColour.Size = New System.Drawing.Size(30, 23)
        Me.lblTitleColour.TabIndex = 22
        Me.lblTitleColour.Text = "   "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(70, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 19)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Title Background Colour"
        '
        'lblTitleBackColour
        '
        Me.lblTitleBackColour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitleBackColour.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTitleBackColour.Location = New System.Drawing.Point(245, 109)
        Me.lblTitleBackColour.Name = "lblTitleBackColour"
        Me.lblTitleBackColour.Size = New System.Drawing.Size(30, 23)
        Me.lblTitleBackColour.TabIndex = 24
        Me.lblTitleBackColour.Text = "   "
        '
        'lblTextbackgroundColour
        '
        Me.lblTextbackgroundColour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTextbackgroundColour.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTextbackgroundColour.Location = New System.Drawing.Point(747, 109)
        Me.lblTextbackgroundColour.Name = "lblTextbackgroundColour"
        Me.lblTextbackgroundColour.Size = New System.Drawing.Size(30, 23)
        Me.lblTextbackgroundColour.TabIndex = 30
        Me.lblTextbackgroundColour.Text = "   "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(572, 110)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(170, 19)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Text Background Colour"
        '
        'lblTextColour
        '
        Me.lblTextColour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTextColour.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTextColour.Location = New System.Drawing.Point(747, 80)
        Me.lblTextColour.Name = "lblTextColour"
        Me.lblTextColour.Size = New System.Drawing.Size(30, 23)
        Me.lblTextColour.TabIndex = 28
        Me.lblTextColour.Text = "   "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(572, 81)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 19)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Text Colour"
        '
        'lblTextFont
        '
        Me.lblTextFont.AutoSize = True
        Me.lblTextFont.BackColor = System.Drawing.Color.Transparent
        Me.lblTextFont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTextFont.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTextFont.Location = New System.Drawing.Point(655, 53)
        Me.lblTextFont.Name = "lblTextFont"
        Me.lblTextFont.Size = New System.Drawing.Size(79, 19)
        Me.lblTextFont.TabIndex = 26
        Me.lblTextFont.Text = "lblTextFont"
        Me.lblTextFont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(572, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 19)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Text Font"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(375, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 19)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Border size"
        '
        'txtBorderSize
        '
        Me.txtBorderSize.Location = New System.Drawing.Point(532, 154)
        Me.txtBorderSize.Name = "txtBorderSize"
        Me.txtBorderSize.Size = New System.Drawing.Size(43, 22)
        Me.txtBorderSize.TabIndex = 32
        Me.txtBorderSize.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(371, 113)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 19)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "Border colour"
        '
        'lblBorderColour
        '
        Me.lblBorderColour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBorderColour.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBorderColour.Location = New System.Drawing.Point(482, 111)
        Me.lblBorderColour.Name = "lblBorderColour"
        Me.lblBorderColour.Size = New System.Drawing.Size(30, 23)
        Me.lblBorderColour.TabIndex = 34
        Me.lblBorderColour.Text = "   "
        '
        'lblCurrecntCSS
        '
        Me.lblCurrecntCSS.AutoSize = True
        Me.lblCurrecntCSS.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrecntCSS.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrecntCSS.Location = New System.Drawing.Point(178, 159)
        Me.lblCurrecntCSS.Name = "lblCurrecntCSS"
        Me.lblCurrecntCSS.Size = New System.Drawing.Size(106, 19)
        Me.lblCurrecntCSS.TabIndex = 35
        Me.lblCurrecntCSS.Text = "lblCurrentCSS"
        Me.lblCurrecntCSS.Visible = False
        '
        'btnSaveCSS
        '
        Me.btnSaveCSS.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSaveCSS.BackgroundImage = CType(resources.GetObject("btnSaveCSS.BackgroundImage"), System.Drawing.Image)
        Me.btnSaveCSS.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveCSS.Location = New System.Drawing.Point(743, 154)
        Me.btnSaveCSS.Name = "btnSaveCSS"
        Me.btnSaveCSS.Size = New System.Drawing.Size(75, 31)
        Me.btnSaveCSS.TabIndex = 36
        Me.btnSaveCSS.Text = "Save"
        Me.btnSaveCSS.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(70, 160)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 19)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = "Current CSS"
        Me.Label12.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(370, 81)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox1.Size = New System.Drawing.Size(142, 23)
        Me.CheckBox1.TabIndex = 38
        Me.CheckBox1.Text = " Use border line"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown1.Location = New System.Drawing.Point(477, 49)
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NumericUpDown1.Size = New System.Drawing.Size(39, 22)
        Me.NumericUpDown1.TabIndex = 39
        Me.NumericUpDown1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(522, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 19)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "%"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(875, 84)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 31)
        Me.Button1.TabIndex = 41
        Me.Button1.TabStop = False
        Me.Button1.Text = "Review"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(864, 191)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(216, 260)
        Me.ListBox1.TabIndex = 42
        '
        'frmCSS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(863, 583)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.btnSaveCSS)
        Me.Controls.Add(Me.lblCurrecntCSS)
        Me.Controls.Add(Me.lblBorderColour)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtBorderSize)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblTextbackgroundColour)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblTextColour)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblTextFont)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblTitleBackColour)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblTitleColour)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblTitleFont)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.lblClose)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCSS"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmCSS"
        Me.TransparencyKey = System.Drawing.Color.Gray
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents cDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTitleFont As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblTitleColour As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblTitleBackColour As System.Windows.Forms.Label
    Friend WithEvents lblTextbackgroundColour As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblTextColour As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblTextFont As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBorderSize As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblBorderColour As System.Windows.Forms.Label
    Friend WithEvents lblCurrecntCSS As System.Windows.Forms.Label
    Friend WithEvents btnSaveCSS As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
End Class
