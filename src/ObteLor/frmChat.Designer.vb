Namespace ObteLor
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChat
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChat))
        Me.grpChat = New System.Windows.Forms.GroupBox
        Me.lstChat = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkSilent = New System.Windows.Forms.CheckBox
        Me.txtTargetIP = New System.Windows.Forms.TextBox
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.lblMyHost = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.OptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionOption = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionCode = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpPurchase = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitTorlavoChat = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblFileName = New System.Windows.Forms.Label
        Me.btnSend = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.picMin = New System.Windows.Forms.PictureBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolMember = New System.Windows.Forms.ToolStripButton
        Me.ToolOption = New System.Windows.Forms.ToolStripButton
        Me.ToolHelp = New System.Windows.Forms.ToolStripButton
        Me.ToolExit = New System.Windows.Forms.ToolStripButton
        Me.imgLst = New System.Windows.Forms.ImageList(Me.components)
        Me.ofd = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.LBox = New System.Windows.Forms.ListBox
        Me.LinkTorlavo = New System.Windows.Forms.LinkLabel
        Me.grpChat.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.picMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpChat
        '
        Me.grpChat.Controls.Add(Me.lstChat)
        Me.grpChat.Controls.Add(Me.GroupBox1)
        Me.grpChat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpChat.Location = New System.Drawing.Point(0, 55)
        Me.grpChat.Name = "grpChat"
        Me.grpChat.Size = New System.Drawing.Size(381, 295)
        Me.grpChat.TabIndex = 9
        Me.grpChat.TabStop = False
        '
        'lstChat
        '
        Me.lstChat.BackColor = System.Drawing.Color.Black
        Me.lstChat.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lstChat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstChat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstChat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lstChat.FullRowSelect = True
        Me.lstChat.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstChat.Location = New System.Drawing.Point(3, 16)
        Me.lstChat.MultiSelect = False
        Me.lstChat.Name = "lstChat"
        Me.lstChat.Size = New System.Drawing.Size(375, 209)
        Me.lstChat.TabIndex = 7
        Me.lstChat.TabStop = False
        Me.lstChat.UseCompatibleStateImageBehavior = False
        Me.lstChat.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 370
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.chkSilent)
        Me.GroupBox1.Controls.Add(Me.txtTargetIP)
        Me.GroupBox1.Controls.Add(Me.txtMessage)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(3, 225)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(375, 67)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "To:"
        '
        'chkSilent
        '
        Me.chkSilent.AutoSize = True
        Me.chkSilent.Location = New System.Drawing.Point(308, 14)
        Me.chkSilent.Name = "chkSilent"
        Me.chkSilent.Size = New System.Drawing.Size(52, 17)
        Me.chkSilent.TabIndex = 12
        Me.chkSilent.Text = "Silent"
        Me.chkSilent.UseVisualStyleBackColor = True
        '
        'txtTargetIP
        '
        Me.txtTargetIP.BackColor = System.Drawing.SystemColors.Control
        Me.txtTargetIP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTargetIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTargetIP.ForeColor = System.Drawing.Color.RoyalBlue
        Me.txtTargetIP.Location = New System.Drawing.Point(35, 16)
        Me.txtTargetIP.Name = "txtTargetIP"
        Me.txtTargetIP.Size = New System.Drawing.Size(150, 13)
        Me.txtTargetIP.TabIndex = 21
        '
        'txtMessage
        '
        Me.txtMessage.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(3, 42)
        Me.txtMessage.MaxLength = 50
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(369, 22)
        Me.txtMessage.TabIndex = 10
        '
        'lblMyHost
        '
        Me.lblMyHost.AutoSize = True
        Me.lblMyHost.Location = New System.Drawing.Point(12, 20)
        Me.lblMyHost.Name = "lblMyHost"
        Me.lblMyHost.Size = New System.Drawing.Size(43, 13)
        Me.lblMyHost.TabIndex = 11
        Me.lblMyHost.Text = "MyHost"
        Me.lblMyHost.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Wgroup.ico")
        Me.ImageList1.Images.SetKeyName(1, "Client.ico")
        Me.ImageList1.Images.SetKeyName(2, "POINT14.ICO")
        Me.ImageList1.Images.SetKeyName(3, "App.ico")
        Me.ImageList1.Images.SetKeyName(4, "REFRESH.ICO")
        Me.ImageList1.Images.SetKeyName(5, "Cmp.ico")
        Me.ImageList1.Images.SetKeyName(6, "save_16x16.ico")
        Me.ImageList1.Images.SetKeyName(7, "MYCOMP.ICO")
        Me.ImageList1.Images.SetKeyName(8, "pan.ico")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(509, 24)
        Me.MenuStrip1.TabIndex = 17
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OptionToolStripMenuItem
        '
        Me.OptionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionRefresh, Me.OptionOption, Me.OptionCode})
        Me.OptionToolStripMenuItem.Name = "OptionToolStripMenuItem"
        Me.OptionToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.OptionToolStripMenuItem.Text = "Option"
        '
        'OptionRefresh
        '
        Me.OptionRefresh.Name = "OptionRefresh"
        Me.OptionRefresh.Size = New System.Drawing.Size(189, 22)
        Me.OptionRefresh.Text = "Refresh Listing"
        '
        'OptionOption
        '
        Me.OptionOption.Name = "OptionOption"
        Me.OptionOption.Size = New System.Drawing.Size(189, 22)
        Me.OptionOption.Text = "Option"
        '
        'OptionCode
        '
        Me.OptionCode.Name = "OptionCode"
        Me.OptionCode.Size = New System.Drawing.Size(189, 22)
        Me.OptionCode.Text = "Enter Activation Code"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpAbout, Me.HelpHelp, Me.HelpPurchase})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'HelpAbout
        '
        Me.HelpAbout.Name = "HelpAbout"
        Me.HelpAbout.Size = New System.Drawing.Size(127, 22)
        Me.HelpAbout.Text = "About Me"
        '
        'HelpHelp
        '
        Me.HelpHelp.Name = "HelpHelp"
        Me.HelpHelp.Size = New System.Drawing.Size(127, 22)
        Me.HelpHelp.Text = "Help Me"
        '
        'HelpPurchase
        '
        Me.HelpPurchase.Name = "HelpPurchase"
        Me.HelpPurchase.Size = New System.Drawing.Size(127, 22)
        Me.HelpPurchase.Text = "Purchase"
        Me.HelpPurchase.Visible = False
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitTorlavoChat})
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ExitTorlavoChat
        '
        Me.ExitTorlavoChat.Name = "ExitTorlavoChat"
        Me.ExitTorlavoChat.Size = New System.Drawing.Size(153, 22)
        Me.ExitTorlavoChat.Text = "Exit TorlavoChat"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblFileName)
        Me.GroupBox2.Controls.Add(Me.btnSend)
        Me.GroupBox2.Controls.Add(Me.lblMyHost)
        Me.GroupBox2.Controls.Add(Me.btnExit)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 350)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(509, 44)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        '
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.Location = New System.Drawing.Point(75, 20)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(54, 13)
        Me.lblFileName.TabIndex = 22
        Me.lblFileName.Text = "File Name"
        Me.lblFileName.Visible = False
        '
        'btnSend
        '
        Me.btnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSend.Location = New System.Drawing.Point(276, 15)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(99, 23)
        Me.btnSend.TabIndex = 19
        Me.btnSend.Text = "Send Message"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(381, 15)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 20
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'picMin
        '
        Me.picMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picMin.Image = CType(resources.GetObject("picMin.Image"), System.Drawing.Image)
        Me.picMin.Location = New System.Drawing.Point(476, 0)
        Me.picMin.Name = "picMin"
        Me.picMin.Size = New System.Drawing.Size(31, 24)
        Me.picMin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMin.TabIndex = 20
        Me.picMin.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolMember, Me.ToolOption, Me.ToolHelp, Me.ToolExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(509, 31)
        Me.ToolStrip1.TabIndex = 21
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolMember
        '
        Me.ToolMember.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolMember.Image = CType(resources.GetObject("ToolMember.Image"), System.Drawing.Image)
        Me.ToolMember.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolMember.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolMember.Name = "ToolMember"
        Me.ToolMember.Size = New System.Drawing.Size(28, 28)
        Me.ToolMember.Text = "Load Computer Name"
        '
        'ToolOption
        '
        Me.ToolOption.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolOption.Image = CType(resources.GetObject("ToolOption.Image"), System.Drawing.Image)
        Me.ToolOption.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolOption.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolOption.Name = "ToolOption"
        Me.ToolOption.Size = New System.Drawing.Size(28, 28)
        Me.ToolOption.Text = "Options"
        '
        'ToolHelp
        '
        Me.ToolHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolHelp.Image = CType(resources.GetObject("ToolHelp.Image"), System.Drawing.Image)
        Me.ToolHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolHelp.Name = "ToolHelp"
        Me.ToolHelp.Size = New System.Drawing.Size(28, 28)
        Me.ToolHelp.Text = "Help Me"
        '
        'ToolExit
        '
        Me.ToolExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolExit.Image = CType(resources.GetObject("ToolExit.Image"), System.Drawing.Image)
        Me.ToolExit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolExit.Name = "ToolExit"
        Me.ToolExit.Size = New System.Drawing.Size(28, 28)
        Me.ToolExit.Text = "Exit"
        '
        'imgLst
        '
        Me.imgLst.ImageStream = CType(resources.GetObject("imgLst.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgLst.TransparentColor = System.Drawing.Color.Transparent
        Me.imgLst.Images.SetKeyName(0, "Wgroup.ico")
        Me.imgLst.Images.SetKeyName(1, "Client.ico")
        Me.imgLst.Images.SetKeyName(2, "POINT14.ICO")
        Me.imgLst.Images.SetKeyName(3, "App.ico")
        Me.imgLst.Images.SetKeyName(4, "REFRESH.ICO")
        Me.imgLst.Images.SetKeyName(5, "Cmp.ico")
        Me.imgLst.Images.SetKeyName(6, "save_16x16.ico")
        Me.imgLst.Images.SetKeyName(7, "MYCOMP.ICO")
        Me.imgLst.Images.SetKeyName(8, "pan.ico")
        Me.imgLst.Images.SetKeyName(9, "smiley4.jpg")
        Me.imgLst.Images.SetKeyName(10, "smiley3.jpg")
        '
        'ofd
        '
        Me.ofd.FileName = "OpenFileDialog1"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LBox)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox3.Location = New System.Drawing.Point(381, 55)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(128, 295)
        Me.GroupBox3.TabIndex = 24
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Computer Listing"
        '
        'LBox
        '
        Me.LBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBox.FormattingEnabled = True
        Me.LBox.Location = New System.Drawing.Point(3, 16)
        Me.LBox.Name = "LBox"
        Me.LBox.Size = New System.Drawing.Size(122, 264)
        Me.LBox.TabIndex = 0
        '
        'LinkTorlavo
        '
        Me.LinkTorlavo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkTorlavo.AutoSize = True
        Me.LinkTorlavo.Location = New System.Drawing.Point(350, 31)
        Me.LinkTorlavo.Name = "LinkTorlavo"
        Me.LinkTorlavo.Size = New System.Drawing.Size(145, 13)
        Me.LinkTorlavo.TabIndex = 25
        Me.LinkTorlavo.TabStop = True
        Me.LinkTorlavo.Text = "http://www.chatvendor.example"
        '
        'frmChat
        '
        Me.AcceptButton = Me.btnSend
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 394)
        Me.ControlBox = False
        Me.Controls.Add(Me.LinkTorlavo)
        Me.Controls.Add(Me.grpChat)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.picMin)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmChat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ObteLor"
        Me.grpChat.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.picMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpChat As System.Windows.Forms.GroupBox
    Friend WithEvents lstChat As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitTorlavoChat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSilent As System.Windows.Forms.CheckBox
    Friend WithEvents lblMyHost As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTargetIP As System.Windows.Forms.TextBox
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents picMin As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolMember As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolOption As System.Windows.Forms.ToolStripButton
    Friend WithEvents HelpHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents imgLst As System.Windows.Forms.ImageList
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LBox As System.Windows.Forms.ListBox
    Friend WithEvents HelpPurchase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkTorlavo As System.Windows.Forms.LinkLabel

End Class
End Namespace
