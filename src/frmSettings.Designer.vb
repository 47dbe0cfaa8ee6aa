<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lblClose = New System.Windows.Forms.Label()
        Me.lblTxtIn = New System.Windows.Forms.Label()
        Me.lblRtfIn = New System.Windows.Forms.Label()
        Me.lblDocIn = New System.Windows.Forms.Label()
        Me.lblOutput = New System.Windows.Forms.Label()
        Me.btnChangeTxt = New System.Windows.Forms.Button()
        Me.btnChangeRtf = New System.Windows.Forms.Button()
        Me.btnChangeDoc = New System.Windows.Forms.Button()
        Me.btnChangeOut = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.lblExport = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btmExportFiles = New System.Windows.Forms.Button()
        Me.btnKillHTML = New System.Windows.Forms.Button()
        Me.chkRft = New System.Windows.Forms.CheckBox()
        Me.chkTxt = New System.Windows.Forms.CheckBox()
        Me.chkDoc = New System.Windows.Forms.CheckBox()
        Me.chkHtml = New System.Windows.Forms.CheckBox()
        Me.chkCSS = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblCopiedSoFar = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MyListBox1 = New syvator.MyListBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 549)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(650, 45)
        Me.Panel1.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImage = CType(resources.GetObject("MenuStrip1.BackgroundImage"), System.Drawing.Image)
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(650, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(159, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(167, 19)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "Input Location for .txt"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(159, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(166, 19)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Input Location for .rtf"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(159, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(167, 19)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Input Location for .doc"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(159, 197)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(192, 19)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Outnput Location for .html"
        '
        'lblClose
        '
        Me.lblClose.AutoSize = True
        Me.lblClose.BackColor = System.Drawing.Color.Transparent
        Me.lblClose.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClose.ForeColor = System.Drawing.Color.White
        Me.lblClose.Image = CType(resources.GetObject("lblClose.Image"), System.Drawing.Image)
        Me.lblClose.Location = New System.Drawing.Point(612, 2)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(19, 19)
        Me.lblClose.TabIndex = 46
        Me.lblClose.Text = "X"
        '
        'lblTxtIn
        '
        Me.lblTxtIn.AutoSize = True
        Me.lblTxtIn.BackColor = System.Drawing.Color.Transparent
        Me.lblTxtIn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtIn.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTxtIn.Location = New System.Drawing.Point(159, 63)
        Me.lblTxtIn.Name = "lblTxtIn"
        Me.lblTxtIn.Size = New System.Drawing.Size(23, 21)
        Me.lblTxtIn.TabIndex = 47
        Me.lblTxtIn.Text = "  "
        '
        'lblRtfIn
        '
        Me.lblRtfIn.AutoSize = True
        Me.lblRtfIn.BackColor = System.Drawing.Color.Transparent
        Me.lblRtfIn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRtfIn.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRtfIn.Location = New System.Drawing.Point(159, 114)
        Me.lblRtfIn.Name = "lblRtfIn"
        Me.lblRtfIn.Size = New System.Drawing.Size(23, 21)
        Me.lblRtfIn.TabIndex = 48
        Me.lblRtfIn.Text = "  "
        '
        'lblDocIn
        '
        Me.lblDocIn.AutoSize = True
        Me.lblDocIn.BackColor = System.Drawing.Color.Transparent
        Me.lblDocIn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDocIn.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocIn.Location = New System.Drawing.Point(159, 167)
        Me.lblDocIn.Name = "lblDocIn"
        Me.lblDocIn.Size = New System.Drawing.Size(23, 21)
        Me.lblDocIn.TabIndex = 49
        Me.lblDocIn.Text = "  "
        '
        'lblOutput
        '
        Me.lblOutput.AutoSize = True
        Me.lblOutput.BackColor = System.Drawing.Color.Transparent
        Me.lblOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOutput.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutput.Location = New System.Drawing.Point(159, 222)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(23, 21)
        Me.lblOutput.TabIndex = 50
        Me.lblOutput.Text = "  "
        '
        'btnChangeTxt
        '
        Me.btnChangeTxt.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnChangeTxt.BackgroundImage = CType(resources.GetObject("btnChangeTxt.BackgroundImage"), System.Drawing.Image)
        Me.btnChangeTxt.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeTxt.Location = New System.Drawing.Point(76, 58)
        Me.btnChangeTxt.Name = "btnChangeTxt"
        Me.btnChangeTxt.Size = New System.Drawing.Size(75, 31)
        Me.btnChangeTxt.TabIndex = 51
        Me.btnChangeTxt.Text = "Change"
        Me.btnChangeTxt.UseVisualStyleBackColor = False
        '
        'btnChangeRtf
        '
        Me.btnChangeRtf.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnChangeRtf.BackgroundImage = CType(resources.GetObject("btnChangeRtf.BackgroundImage"), System.Drawing.Image)
        Me.btnChangeRtf.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeRtf.Location = New System.Drawing.Point(76, 110)
        Me.btnChangeRtf.Name = "btnChangeRtf"
        Me.btnChangeRtf.Size = New System.Drawing.Size(75, 31)
        Me.btnChangeRtf.TabIndex = 52
        Me.btnChangeRtf.Text = "Change"
        Me.btnChangeRtf.UseVisualStyleBackColor = False
        '
        'btnChangeDoc
        '
        Me.btnChangeDoc.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnChangeDoc.BackgroundImage = CType(resources.GetObject("btnChangeDoc.BackgroundImage"), System.Drawing.Image)
        Me.btnChangeDoc.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeDoc.Location = New System.Drawing.Point(76, 163)
        Me.btnChangeDoc.Name = "btnChangeDoc"
        Me.btnChangeDoc.Size = New System.Drawing.Size(75, 31)
        Me.btnChangeDoc.TabIndex = 53
        Me.btnChangeDoc.Text = "Change"
        Me.btnChangeDoc.UseVisualStyleBackColor = False
        '
        'btnChangeOut
        '
        Me.btnChangeOut.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnChangeOut.BackgroundImage = CType(resources.GetObject("btnChangeOut.BackgroundImage"), System.Drawing.Image)
        Me.btnChangeOut.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeOut.Location = New System.Drawing.Point(76, 216)
        Me.btnChangeOut.Name = "btnChangeOut"
        Me.btnChangeOut.Size = New System.Drawing.Size(75, 31)
        Me.btnChangeOut.TabIndex = 54
        Me.btnChangeOut.Text = "Change"
        Me.btnChangeOut.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Location = New System.Drawing.Point(242, 366)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(175, 21)
        Me.CheckBox1.TabIndex = 55
        Me.CheckBox1.Text = "Rest to defaults please"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'btnExport
        '
        Me.btnExport.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExport.BackgroundImage = CType(resources.GetObject("btnExport.BackgroundImage"), System.Drawing.Image)
        Me.btnExport.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.Location = New System.Drawing.Point(76, 279)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 31)
        Me.btnExport.TabIndex = 56
        Me.btnExport.Text = "Change"
        Me.btnExport.UseVisualStyleBackColor = False
        '
        'lblExport
        '
        Me.lblExport.AutoSize = True
        Me.lblExport.BackColor = System.Drawing.Color.Transparent
        Me.lblExport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblExport.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExport.Location = New System.Drawing.Point(159, 282)
        Me.lblExport.Name = "lblExport"
        Me.lblExport.Size = New System.Drawing.Size(23, 21)
        Me.lblExport.TabIndex = 58
        Me.lblExport.Text = "  "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(159, 257)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(223, 19)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "EXPORT HTML FILES Location"
        '
        'btmExportFiles
        '
        Me.btmExportFiles.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btmExportFiles.BackgroundImage = CType(resources.GetObject("btmExportFiles.BackgroundImage"), System.Drawing.Image)
        Me.btmExportFiles.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btmExportFiles.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btmExportFiles.Location = New System.Drawing.Point(74, 313)
        Me.btmExportFiles.Name = "btmExportFiles"
        Me.btmExportFiles.Size = New System.Drawing.Size(168, 31)
        Me.btmExportFiles.TabIndex = 59
        Me.btmExportFiles.Text = "Export all HTML files"
        Me.btmExportFiles.UseVisualStyleBackColor = False
        '
        'btnKillHTML
        '
        Me.btnKillHTML.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnKillHTML.BackgroundImage = CType(resources.GetObject("btnKillHTML.BackgroundImage"), System.Drawing.Image)
        Me.btnKillHTML.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnKillHTML.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKillHTML.Location = New System.Drawing.Point(157, 55)
        Me.btnKillHTML.Name = "btnKillHTML"
        Me.btnKillHTML.Size = New System.Drawing.Size(168, 31)
        Me.btnKillHTML.TabIndex = 60
        Me.btnKillHTML.Text = "Delete files"
        Me.btnKillHTML.UseVisualStyleBackColor = False
        '
        'chkRft
        '
        Me.chkRft.AutoSize = True
        Me.chkRft.BackColor = System.Drawing.Color.Transparent
        Me.chkRft.Location = New System.Drawing.Point(21, 28)
        Me.chkRft.Name = "chkRft"
        Me.chkRft.Size = New System.Drawing.Size(47, 21)
        Me.chkRft.TabIndex = 61
        Me.chkRft.Text = ".rtf"
        Me.chkRft.UseVisualStyleBackColor = False
        '
        'chkTxt
        '
        Me.chkTxt.AutoSize = True
        Me.chkTxt.BackColor = System.Drawing.Color.Transparent
        Me.chkTxt.Location = New System.Drawing.Point(83, 28)
        Me.chkTxt.Name = "chkTxt"
        Me.chkTxt.Size = New System.Drawing.Size(48, 21)
        Me.chkTxt.TabIndex = 62
        Me.chkTxt.Text = ".txt"
        Me.chkTxt.UseVisualStyleBackColor = False
        '
        'chkDoc
        '
        Me.chkDoc.AutoSize = True
        Me.chkDoc.BackColor = System.Drawing.Color.Transparent
        Me.chkDoc.Location = New System.Drawing.Point(21, 55)
        Me.chkDoc.Name = "chkDoc"
        Me.chkDoc.Size = New System.Drawing.Size(57, 21)
        Me.chkDoc.TabIndex = 63
        Me.chkDoc.Text = ".doc"
        Me.chkDoc.UseVisualStyleBackColor = False
        '
        'chkHtml
        '
        Me.chkHtml.AutoSize = True
        Me.chkHtml.BackColor = System.Drawing.Color.Transparent
        Me.chkHtml.Location = New System.Drawing.Point(83, 55)
        Me.chkHtml.Name = "chkHtml"
        Me.chkHtml.Size = New System.Drawing.Size(60, 21)
        Me.chkHtml.TabIndex = 64
        Me.chkHtml.Text = ".html"
        Me.chkHtml.UseVisualStyleBackColor = False
        '
        'chkCSS
        '
        Me.chkCSS.AutoSize = True
        Me.chkCSS.BackColor = System.Drawing.Color.Transparent
        Me.chkCSS.Location = New System.Drawing.Point(157, 28)
        Me.chkCSS.Name = "chkCSS"
        Me.chkCSS.Size = New System.Drawing.Size(55, 21)
        Me.chkCSS.TabIndex = 65
        Me.chkCSS.Text = ".css"
        Me.chkCSS.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btnKillHTML)
        Me.GroupBox1.Controls.Add(Me.chkCSS)
        Me.GroupBox1.Controls.Add(Me.chkRft)
        Me.GroupBox1.Controls.Add(Me.chkHtml)
        Me.GroupBox1.Controls.Add(Me.chkTxt)
        Me.GroupBox1.Controls.Add(Me.chkDoc)
        Me.GroupBox1.Location = New System.Drawing.Point(159, 393)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(332, 97)
        Me.GroupBox1.TabIndex = 66
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cleanup"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(472, 91)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 50)
        Me.PictureBox1.TabIndex = 68
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(472, 22)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 50)
        Me.PictureBox2.TabIndex = 69
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(388, 143)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(228, 164)
        Me.ListBox1.TabIndex = 70
        Me.ListBox1.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(150, 495)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(358, 47)
        Me.Label4.TabIndex = 71
        Me.Label4.Text = "Might add a single file delete in here at some point, although you can right clic" & _
            "k/delete when you 'browse'"
        '
        'lblCopiedSoFar
        '
        Me.lblCopiedSoFar.AutoSize = True
        Me.lblCopiedSoFar.BackColor = System.Drawing.Color.Transparent
        Me.lblCopiedSoFar.Location = New System.Drawing.Point(73, 347)
        Me.lblCopiedSoFar.Name = "lblCopiedSoFar"
        Me.lblCopiedSoFar.Size = New System.Drawing.Size(72, 17)
        Me.lblCopiedSoFar.TabIndex = 72
        Me.lblCopiedSoFar.Text = "                "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(248, 321)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 17)
        Me.Label7.TabIndex = 73
        Me.Label7.Text = "Also exports "
        '
        'MyListBox1
        '
        Me.MyListBox1.FormattingEnabled = True
        Me.MyListBox1.ItemHeight = 16
        Me.MyListBox1.Location = New System.Drawing.Point(556, 393)
        Me.MyListBox1.Name = "MyListBox1"
        Me.MyListBox1.Size = New System.Drawing.Size(91, 68)
        Me.MyListBox1.TabIndex = 67
        Me.MyListBox1.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(331, 321)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 17)
        Me.Label8.TabIndex = 74
        Me.Label8.Text = "contents.php"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(422, 322)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 17)
        Me.Label9.TabIndex = 75
        Me.Label9.Text = "as an index file"
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(650, 594)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblCopiedSoFar)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MyListBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btmExportFiles)
        Me.Controls.Add(Me.lblExport)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.btnChangeOut)
        Me.Controls.Add(Me.btnChangeDoc)
        Me.Controls.Add(Me.btnChangeRtf)
        Me.Controls.Add(Me.btnChangeTxt)
        Me.Controls.Add(Me.lblOutput)
        Me.Controls.Add(Me.lblDocIn)
        Me.Controls.Add(Me.lblRtfIn)
        Me.Controls.Add(Me.lblTxtIn)
        Me.Controls.Add(Me.lblClose)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmSettings"
        Me.TransparencyKey = System.Drawing.Color.Gray
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents lblTxtIn As System.Windows.Forms.Label
    Friend WithEvents lblRtfIn As System.Windows.Forms.Label
    Friend WithEvents lblDocIn As System.Windows.Forms.Label
    Friend WithEvents lblOutput As System.Windows.Forms.Label
    Friend WithEvents btnChangeTxt As System.Windows.Forms.Button
    Friend WithEvents btnChangeRtf As System.Windows.Forms.Button
    Friend WithEvents btnChangeDoc As System.Windows.Forms.Button
    Friend WithEvents btnChangeOut As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents lblExport As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btmExportFiles As System.Windows.Forms.Button
    Friend WithEvents btnKillHTML As System.Windows.Forms.Button
    Friend WithEvents chkRft As System.Windows.Forms.CheckBox
    Friend WithEvents chkTxt As System.Windows.Forms.CheckBox
    Friend WithEvents chkDoc As System.Windows.Forms.CheckBox
    Friend WithEvents chkHtml As System.Windows.Forms.CheckBox
    Friend WithEvents chkCSS As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MyListBox1 As syvator.MyListBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblCopiedSoFar As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
