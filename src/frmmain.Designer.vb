<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmmain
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlMenuBlock = New System.Windows.Forms.Panel()
        Me.btnBrowseInput = New System.Windows.Forms.Button()
        Me.lblInputFile = New System.Windows.Forms.Label()
        Me.btnBrowseCSS = New System.Windows.Forms.Button()
        Me.lblCSS = New System.Windows.Forms.Label()
        Me.chkCSS = New System.Windows.Forms.CheckBox()
        Me.btnNewCSS = New System.Windows.Forms.Button()
        Me.chkRemoveBlanks = New System.Windows.Forms.CheckBox()
        Me.chkIgnoreLineBreak = New System.Windows.Forms.CheckBox()
        Me.chkIndent = New System.Windows.Forms.CheckBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.lblOutputFile = New System.Windows.Forms.Label()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnCreate = New System.Windows.Forms.Button()
        Me.btnCancelRTF = New System.Windows.Forms.Button()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.TestToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(820, 28)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(76, 24)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New System.Drawing.Size(49, 24)
        Me.TestToolStripMenuItem.Text = "Test"
        '
        'pnlMenuBlock
        '
        Me.pnlMenuBlock.BackColor = System.Drawing.Color.Silver
        Me.pnlMenuBlock.Location = New System.Drawing.Point(0, 0)
        Me.pnlMenuBlock.Name = "pnlMenuBlock"
        Me.pnlMenuBlock.Size = New System.Drawing.Size(820, 28)
        Me.pnlMenuBlock.TabIndex = 1
        Me.pnlMenuBlock.Visible = False
        '
        'btnBrowseInput
        '
        Me.btnBrowseInput.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBrowseInput.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowseInput.ForeColor = System.Drawing.Color.White
        Me.btnBrowseInput.Location = New System.Drawing.Point(20, 40)
        Me.btnBrowseInput.Name = "btnBrowseInput"
        Me.btnBrowseInput.Size = New System.Drawing.Size(110, 31)
        Me.btnBrowseInput.TabIndex = 2
        Me.btnBrowseInput.Text = "Input file"
        Me.btnBrowseInput.UseVisualStyleBackColor = False
        '
        'lblInputFile
        '
        Me.lblInputFile.AutoSize = True
        Me.lblInputFile.BackColor = System.Drawing.Color.Transparent
        Me.lblInputFile.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputFile.Location = New System.Drawing.Point(140, 46)
        Me.lblInputFile.Name = "lblInputFile"
        Me.lblInputFile.Size = New System.Drawing.Size(12, 19)
        Me.lblInputFile.TabIndex = 3
        Me.lblInputFile.Text = ""
        '
        'btnBrowseCSS
        '
        Me.btnBrowseCSS.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBrowseCSS.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowseCSS.ForeColor = System.Drawing.Color.White
        Me.btnBrowseCSS.Location = New System.Drawing.Point(20, 80)
        Me.btnBrowseCSS.Name = "btnBrowseCSS"
        Me.btnBrowseCSS.Size = New System.Drawing.Size(110, 31)
        Me.btnBrowseCSS.TabIndex = 4
        Me.btnBrowseCSS.Text = "CSS file"
        Me.btnBrowseCSS.UseVisualStyleBackColor = False
        '
        'lblCSS
        '
        Me.lblCSS.AutoSize = True
        Me.lblCSS.BackColor = System.Drawing.Color.Transparent
        Me.lblCSS.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSS.Location = New System.Drawing.Point(140, 86)
        Me.lblCSS.Name = "lblCSS"
        Me.lblCSS.Size = New System.Drawing.Size(12, 19)
        Me.lblCSS.TabIndex = 5
        Me.lblCSS.Text = ""
        '
        'chkCSS
        '
        Me.chkCSS.AutoSize = True
        Me.chkCSS.BackColor = System.Drawing.Color.Transparent
        Me.chkCSS.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCSS.Location = New System.Drawing.Point(400, 84)
        Me.chkCSS.Name = "chkCSS"
        Me.chkCSS.Size = New System.Drawing.Size(90, 23)
        Me.chkCSS.TabIndex = 6
        Me.chkCSS.Text = "No CSS"
        Me.chkCSS.UseVisualStyleBackColor = False
        '
        'btnNewCSS
        '
        Me.btnNewCSS.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnNewCSS.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewCSS.ForeColor = System.Drawing.Color.White
        Me.btnNewCSS.Location = New System.Drawing.Point(520, 80)
        Me.btnNewCSS.Name = "btnNewCSS"
        Me.btnNewCSS.Size = New System.Drawing.Size(110, 31)
        Me.btnNewCSS.TabIndex = 7
        Me.btnNewCSS.Text = "New CSS"
        Me.btnNewCSS.UseVisualStyleBackColor = False
        '
        'chkRemoveBlanks
        '
        Me.chkRemoveBlanks.AutoSize = True
        Me.chkRemoveBlanks.BackColor = System.Drawing.Color.Transparent
        Me.chkRemoveBlanks.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRemoveBlanks.Location = New System.Drawing.Point(20, 120)
        Me.chkRemoveBlanks.Name = "chkRemoveBlanks"
        Me.chkRemoveBlanks.Size = New System.Drawing.Size(160, 23)
        Me.chkRemoveBlanks.TabIndex = 8
        Me.chkRemoveBlanks.Text = "Remove blank lines"
        Me.chkRemoveBlanks.UseVisualStyleBackColor = False
        '
        'chkIgnoreLineBreak
        '
        Me.chkIgnoreLineBreak.AutoSize = True
        Me.chkIgnoreLineBreak.BackColor = System.Drawing.Color.Transparent
        Me.chkIgnoreLineBreak.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIgnoreLineBreak.Location = New System.Drawing.Point(200, 120)
        Me.chkIgnoreLineBreak.Name = "chkIgnoreLineBreak"
        Me.chkIgnoreLineBreak.Size = New System.Drawing.Size(160, 23)
        Me.chkIgnoreLineBreak.TabIndex = 9
        Me.chkIgnoreLineBreak.Text = "Ignore line breaks"
        Me.chkIgnoreLineBreak.UseVisualStyleBackColor = False
        '
        'chkIndent
        '
        Me.chkIndent.AutoSize = True
        Me.chkIndent.BackColor = System.Drawing.Color.Transparent
        Me.chkIndent.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIndent.Location = New System.Drawing.Point(380, 120)
        Me.chkIndent.Name = "chkIndent"
        Me.chkIndent.Size = New System.Drawing.Size(150, 23)
        Me.chkIndent.TabIndex = 10
        Me.chkIndent.Text = "Indent paragraphs"
        Me.chkIndent.UseVisualStyleBackColor = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(20, 160)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(380, 324)
        Me.ListBox1.TabIndex = 11
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(420, 160)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(380, 324)
        Me.RichTextBox1.TabIndex = 12
        Me.RichTextBox1.Text = ""
        '
        'lblOutputFile
        '
        Me.lblOutputFile.AutoSize = True
        Me.lblOutputFile.BackColor = System.Drawing.Color.Transparent
        Me.lblOutputFile.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutputFile.Location = New System.Drawing.Point(20, 500)
        Me.lblOutputFile.Name = "lblOutputFile"
        Me.lblOutputFile.Size = New System.Drawing.Size(12, 19)
        Me.lblOutputFile.TabIndex = 13
        Me.lblOutputFile.Text = ""
        '
        'btnPreview
        '
        Me.btnPreview.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPreview.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreview.ForeColor = System.Drawing.Color.White
        Me.btnPreview.Location = New System.Drawing.Point(20, 530)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(110, 31)
        Me.btnPreview.TabIndex = 14
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.UseVisualStyleBackColor = False
        '
        'btnCreate
        '
        Me.btnCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCreate.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreate.ForeColor = System.Drawing.Color.White
        Me.btnCreate.Location = New System.Drawing.Point(140, 530)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(110, 31)
        Me.btnCreate.TabIndex = 15
        Me.btnCreate.Text = "Create"
        Me.btnCreate.UseVisualStyleBackColor = False
        '
        'btnCancelRTF
        '
        Me.btnCancelRTF.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCancelRTF.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelRTF.ForeColor = System.Drawing.Color.White
        Me.btnCancelRTF.Location = New System.Drawing.Point(260, 530)
        Me.btnCancelRTF.Name = "btnCancelRTF"
        Me.btnCancelRTF.Size = New System.Drawing.Size(110, 31)
        Me.btnCancelRTF.TabIndex = 16
        Me.btnCancelRTF.Text = "Cancel"
        Me.btnCancelRTF.UseVisualStyleBackColor = False
        Me.btnCancelRTF.Visible = False
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.BackColor = System.Drawing.Color.Transparent
        Me.lblProgress.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgress.Location = New System.Drawing.Point(400, 536)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(12, 19)
        Me.lblProgress.TabIndex = 17
        Me.lblProgress.Text = ""
        Me.lblProgress.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(20, 570)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(12, 19)
        Me.LinkLabel1.TabIndex = 18
        Me.LinkLabel1.Text = ""
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Text or RTF (*.txt;*.rtf)|*.txt;*.rtf"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = "CSS (*.css)|*.css"
        '
        'frmmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Tan
        Me.ClientSize = New System.Drawing.Size(820, 600)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.btnCancelRTF)
        Me.Controls.Add(Me.btnCreate)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.lblOutputFile)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.chkIndent)
        Me.Controls.Add(Me.chkIgnoreLineBreak)
        Me.Controls.Add(Me.chkRemoveBlanks)
        Me.Controls.Add(Me.btnNewCSS)
        Me.Controls.Add(Me.chkCSS)
        Me.Controls.Add(Me.lblCSS)
        Me.Controls.Add(Me.btnBrowseCSS)
        Me.Controls.Add(Me.lblInputFile)
        Me.Controls.Add(Me.btnBrowseInput)
        Me.Controls.Add(Me.pnlMenuBlock)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmmain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Syvator"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlMenuBlock As System.Windows.Forms.Panel
    Friend WithEvents btnBrowseInput As System.Windows.Forms.Button
    Friend WithEvents lblInputFile As System.Windows.Forms.Label
    Friend WithEvents btnBrowseCSS As System.Windows.Forms.Button
    Friend WithEvents lblCSS As System.Windows.Forms.Label
    Friend WithEvents chkCSS As System.Windows.Forms.CheckBox
    Friend WithEvents btnNewCSS As System.Windows.Forms.Button
    Friend WithEvents chkRemoveBlanks As System.Windows.Forms.CheckBox
    Friend WithEvents chkIgnoreLineBreak As System.Windows.Forms.CheckBox
    Friend WithEvents chkIndent As System.Windows.Forms.CheckBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblOutputFile As System.Windows.Forms.Label
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnCreate As System.Windows.Forms.Button
    Friend WithEvents btnCancelRTF As System.Windows.Forms.Button
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
End Class
