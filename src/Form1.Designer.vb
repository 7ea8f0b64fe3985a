<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.picBottomAd = New System.Windows.Forms.PictureBox()
        Me.picRightAd = New System.Windows.Forms.PictureBox()
        Me.picLeftAd = New System.Windows.Forms.PictureBox()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.txtCustom = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.radWrapInQuotes = New System.Windows.Forms.RadioButton()
        Me.radWrapInBrackets = New System.Windows.Forms.RadioButton()
        Me.radWrapInNothing = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.radSeperatorSpace = New System.Windows.Forms.RadioButton()
        Me.radSeperatorMinus = New System.Windows.Forms.RadioButton()
        Me.radSeperatorPlus = New System.Windows.Forms.RadioButton()
        Me.radSeperatorCustom = New System.Windows.Forms.RadioButton()
        Me.radSeperatorNothing = New System.Windows.Forms.RadioButton()
        Me.txtWords3 = New System.Windows.Forms.TextBox()
        Me.txtWords2 = New System.Windows.Forms.TextBox()
        Me.txtWords1 = New System.Windows.Forms.TextBox()
        Me.txtCombinations = New System.Windows.Forms.TextBox()
        Me.lblTotalCombinations = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDummy = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.picBottomAd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRightAd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLeftAd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnGenerate
        '
        Me.btnGenerate.BackColor = System.Drawing.Color.LightGreen
        Me.btnGenerate.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.btnGenerate.Location = New System.Drawing.Point(298, 295)
        Me.btnGenerate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(133, 36)
        Me.btnGenerate.TabIndex = 5
        Me.btnGenerate.Text = "GENERATE"
        Me.btnGenerate.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1089, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'picBottomAd
        '
        Me.picBottomAd.Location = New System.Drawing.Point(181, 545)
        Me.picBottomAd.Name = "picBottomAd"
        Me.picBottomAd.Size = New System.Drawing.Size(728, 90)
        Me.picBottomAd.TabIndex = 438
        Me.picBottomAd.TabStop = False
        '
        'picRightAd
        '
        Me.picRightAd.Location = New System.Drawing.Point(919, 35)
        Me.picRightAd.Name = "picRightAd"
        Me.picRightAd.Size = New System.Drawing.Size(160, 600)
        Me.picRightAd.TabIndex = 439
        Me.picRightAd.TabStop = False
        '
        'picLeftAd
        '
        Me.picLeftAd.Location = New System.Drawing.Point(11, 35)
        Me.picLeftAd.Name = "picLeftAd"
        Me.picLeftAd.Size = New System.Drawing.Size(160, 600)
        Me.picLeftAd.TabIndex = 440
        Me.picLeftAd.TabStop = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtCustom)
        Me.pnlMain.Controls.Add(Me.Panel1)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.radSeperatorSpace)
        Me.pnlMain.Controls.Add(Me.radSeperatorMinus)
        Me.pnlMain.Controls.Add(Me.radSeperatorPlus)
        Me.pnlMain.Controls.Add(Me.radSeperatorCustom)
        Me.pnlMain.Controls.Add(Me.radSeperatorNothing)
        Me.pnlMain.Controls.Add(Me.txtWords3)
        Me.pnlMain.Controls.Add(Me.txtWords2)
        Me.pnlMain.Controls.Add(Me.txtWords1)
        Me.pnlMain.Controls.Add(Me.txtCombinations)
        Me.pnlMain.Controls.Add(Me.lblTotalCombinations)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.btnGenerate)
        Me.pnlMain.Controls.Add(Me.txtDummy)
        Me.pnlMain.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlMain.Location = New System.Drawing.Point(181, 34)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(728, 510)
        Me.pnlMain.TabIndex = 441
        '
        'txtCustom
        '
        Me.txtCustom.Location = New System.Drawing.Point(395, 214)
        Me.txtCustom.Name = "txtCustom"
        Me.txtCustom.Size = New System.Drawing.Size(24, 25)
        Me.txtCustom.TabIndex = 58
        Me.txtCustom.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.radWrapInQuotes)
        Me.Panel1.Controls.Add(Me.radWrapInBrackets)
        Me.Panel1.Controls.Add(Me.radWrapInNothing)
        Me.Panel1.Location = New System.Drawing.Point(519, 202)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(198, 52)
        Me.Panel1.TabIndex = 57
        '
        'radWrapInQuotes
        '
        Me.radWrapInQuotes.Appearance = System.Windows.Forms.Appearance.Button
        Me.radWrapInQuotes.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.radWrapInQuotes.FlatAppearance.BorderSize = 0
        Me.radWrapInQuotes.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightGray
        Me.radWrapInQuotes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.radWrapInQuotes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radWrapInQuotes.Location = New System.Drawing.Point(66, 11)
        Me.radWrapInQuotes.Name = "radWrapInQuotes"
        Me.radWrapInQuotes.Size = New System.Drawing.Size(60, 27)
        Me.radWrapInQuotes.TabIndex = 56
        Me.radWrapInQuotes.Text = """ """
        Me.radWrapInQuotes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.radWrapInQuotes.UseVisualStyleBackColor = False
        '
        'radWrapInBrackets
        '
        Me.radWrapInBrackets.Appearance = System.Windows.Forms.Appearance.Button
        Me.radWrapInBrackets.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.radWrapInBrackets.FlatAppearance.BorderSize = 0
        Me.radWrapInBrackets.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightGray
        Me.radWrapInBrackets.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.radWrapInBrackets.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radWrapInBrackets.Location = New System.Drawing.Point(125, 11)
        Me.radWrapInBrackets.Name = "radWrapInBrackets"
        Me.radWrapInBrackets.Size = New System.Drawing.Size(60, 27)
        Me.radWrapInBrackets.TabIndex = 55
        Me.radWrapInBrackets.Text = "[ ]"
        Me.radWrapInBrackets.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.radWrapInBrackets.UseVisualStyleBackColor = False
        '
        'radWrapInNothing
        '
        Me.radWrapInNothing.Appearance = System.Windows.Forms.Appearance.Button
        Me.radWrapInNothing.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.radWrapInNothing.Checked = True
        Me.radWrapInNothing.FlatAppearance.BorderSize = 0
        Me.radWrapInNothing.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightGray
        Me.radWrapInNothing.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.radWrapInNothing.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radWrapInNothing.Location = New System.Drawing.Point(7, 11)
        Me.radWrapInNothing.Name = "radWrapInNothing"
        Me.radWrapInNothing.Size = New System.Drawing.Size(60, 27)
        Me.radWrapInNothing.TabIndex = 54
        Me.radWrapInNothing.TabStop = True
        Me.radWrapInNothing.Text = "Nothing"
        Me.radWrapInNothing.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.radWrapInNothing.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(466, 219)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Wrap in:"
        '
        'radSeperatorSpace
        '
        Me.radSeperatorSpace.Appearance = System.Windows.Forms.Appearance.Button
        Me.radSeperatorSpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.radSeperatorSpace.Checked = True
        Me.radSeperatorSpace.FlatAppearance.BorderSize = 0
        Me.radSeperatorSpace.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightGray
        Me.radSeperatorSpace.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.radSeperatorSpace.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radSeperatorSpace.Location = New System.Drawing.Point(153, 213)
        Me.radSeperatorSpace.Name = "radSeperatorSpace"
        Me.radSeperatorSpace.Size = New System.Drawing.Size(60, 27)
        Me.radSeperatorSpace.TabIndex = 52
        Me.radSeperatorSpace.TabStop = True
        Me.radSeperatorSpace.Text = "Space"
        Me.radSeperatorSpace.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.radSeperatorSpace.UseVisualStyleBackColor = False
        '
        'radSeperatorMinus
        '
        Me.radSeperatorMinus.Appearance = System.Windows.Forms.Appearance.Button
        Me.radSeperatorMinus.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.radSeperatorMinus.FlatAppearance.BorderSize = 0
        Me.radSeperatorMinus.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightGray
        Me.radSeperatorMinus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.radSeperatorMinus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radSeperatorMinus.Location = New System.Drawing.Point(212, 213)
        Me.radSeperatorMinus.Name = "radSeperatorMinus"
        Me.radSeperatorMinus.Size = New System.Drawing.Size(60, 27)
        Me.radSeperatorMinus.TabIndex = 51
        Me.radSeperatorMinus.Text = "Minus"
        Me.radSeperatorMinus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.radSeperatorMinus.UseVisualStyleBackColor = False
        '
        'radSeperatorPlus
        '
        Me.radSeperatorPlus.Appearance = System.Windows.Forms.Appearance.Button
        Me.radSeperatorPlus.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.radSeperatorPlus.FlatAppearance.BorderSize = 0
        Me.radSeperatorPlus.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightGray
        Me.radSeperatorPlus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.radSeperatorPlus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radSeperatorPlus.Location = New System.Drawing.Point(271, 213)
        Me.radSeperatorPlus.Name = "radSeperatorPlus"
        Me.radSeperatorPlus.Size = New System.Drawing.Size(60, 27)
        Me.radSeperatorPlus.TabIndex = 50
        Me.radSeperatorPlus.Text = "Plus"
        Me.radSeperatorPlus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.radSeperatorPlus.UseVisualStyleBackColor = False
        '
        'radSeperatorCustom
        '
        Me.radSeperatorCustom.Appearance = System.Windows.Forms.Appearance.Button
        Me.radSeperatorCustom.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.radSeperatorCustom.FlatAppearance.BorderSize = 0
        Me.radSeperatorCustom.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightGray
        Me.radSeperatorCustom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.radSeperatorCustom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radSeperatorCustom.Location = New System.Drawing.Point(330, 213)
        Me.radSeperatorCustom.Name = "radSeperatorCustom"
        Me.radSeperatorCustom.Size = New System.Drawing.Size(60, 27)
        Me.radSeperatorCustom.TabIndex = 49
        Me.radSeperatorCustom.Text = "Custom"
        Me.radSeperatorCustom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.radSeperatorCustom.UseVisualStyleBackColor = False
        '
        'radSeperatorNothing
        '
        Me.radSeperatorNothing.Appearance = System.Windows.Forms.Appearance.Button
        Me.radSeperatorNothing.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.radSeperatorNothing.FlatAppearance.BorderSize = 0
        Me.radSeperatorNothing.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightGray
        Me.radSeperatorNothing.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.radSeperatorNothing.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radSeperatorNothing.Location = New System.Drawing.Point(94, 213)
        Me.radSeperatorNothing.Name = "radSeperatorNothing"
        Me.radSeperatorNothing.Size = New System.Drawing.Size(60, 27)
        Me.radSeperatorNothing.TabIndex = 48
        Me.radSeperatorNothing.Text = "Nothing"
        Me.radSeperatorNothing.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.radSeperatorNothing.UseVisualStyleBackColor = False
        '
        'txtWords3
        '
        Me.txtWords3.ForeColor = System.Drawing.Color.DarkGray
        Me.txtWords3.Location = New System.Drawing.Point(501, 25)
        Me.txtWords3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtWords3.Multiline = True
        Me.txtWords3.Name = "txtWords3"
        Me.txtWords3.Size = New System.Drawing.Size(203, 168)
        Me.txtWords3.TabIndex = 35
        Me.txtWords3.Text = "Enter keywords here"
        '
        'txtWords2
        '
        Me.txtWords2.ForeColor = System.Drawing.Color.DarkGray
        Me.txtWords2.Location = New System.Drawing.Point(264, 25)
        Me.txtWords2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtWords2.Multiline = True
        Me.txtWords2.Name = "txtWords2"
        Me.txtWords2.Size = New System.Drawing.Size(203, 168)
        Me.txtWords2.TabIndex = 34
        Me.txtWords2.Text = "Enter keywords here"
        '
        'txtWords1
        '
        Me.txtWords1.ForeColor = System.Drawing.Color.DarkGray
        Me.txtWords1.Location = New System.Drawing.Point(27, 25)
        Me.txtWords1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtWords1.Multiline = True
        Me.txtWords1.Name = "txtWords1"
        Me.txtWords1.Size = New System.Drawing.Size(203, 168)
        Me.txtWords1.TabIndex = 33
        Me.txtWords1.Text = "Enter keywords here"
        '
        'txtCombinations
        '
        Me.txtCombinations.Location = New System.Drawing.Point(116, 349)
        Me.txtCombinations.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCombinations.Multiline = True
        Me.txtCombinations.Name = "txtCombinations"
        Me.txtCombinations.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCombinations.Size = New System.Drawing.Size(497, 143)
        Me.txtCombinations.TabIndex = 4
        '
        'lblTotalCombinations
        '
        Me.lblTotalCombinations.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCombinations.Location = New System.Drawing.Point(166, 255)
        Me.lblTotalCombinations.Name = "lblTotalCombinations"
        Me.lblTotalCombinations.Size = New System.Drawing.Size(397, 30)
        Me.lblTotalCombinations.TabIndex = 27
        Me.lblTotalCombinations.Text = "0 total combinations"
        Me.lblTotalCombinations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 219)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 15)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Separator:"
        '
        'txtDummy
        '
        Me.txtDummy.Location = New System.Drawing.Point(519, 382)
        Me.txtDummy.Name = "txtDummy"
        Me.txtDummy.Size = New System.Drawing.Size(34, 25)
        Me.txtDummy.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1089, 645)
        Me.Controls.Add(Me.picLeftAd)
        Me.Controls.Add(Me.picRightAd)
        Me.Controls.Add(Me.picBottomAd)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.pnlMain)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Keyword Tool"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.picBottomAd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRightAd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLeftAd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents picBottomAd As System.Windows.Forms.PictureBox
    Friend WithEvents picRightAd As System.Windows.Forms.PictureBox
    Friend WithEvents picLeftAd As System.Windows.Forms.PictureBox
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtCombinations As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalCombinations As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDummy As System.Windows.Forms.TextBox
    Friend WithEvents txtWords1 As System.Windows.Forms.TextBox
    Friend WithEvents txtWords3 As System.Windows.Forms.TextBox
    Friend WithEvents txtWords2 As System.Windows.Forms.TextBox
    Friend WithEvents radSeperatorSpace As System.Windows.Forms.RadioButton
    Friend WithEvents radSeperatorMinus As System.Windows.Forms.RadioButton
    Friend WithEvents radSeperatorPlus As System.Windows.Forms.RadioButton
    Friend WithEvents radSeperatorCustom As System.Windows.Forms.RadioButton
    Friend WithEvents radSeperatorNothing As System.Windows.Forms.RadioButton
    Friend WithEvents radWrapInQuotes As System.Windows.Forms.RadioButton
    Friend WithEvents radWrapInBrackets As System.Windows.Forms.RadioButton
    Friend WithEvents radWrapInNothing As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtCustom As System.Windows.Forms.TextBox
End Class
