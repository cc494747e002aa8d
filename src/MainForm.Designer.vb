<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Open = New System.Windows.Forms.OpenFileDialog()
        Me.Save = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdDone = New System.Windows.Forms.Button()
        Me.ComboVer = New System.Windows.Forms.ComboBox()
        Me.btn_EditDone = New System.Windows.Forms.Button()
        Me.datapackVersion = New System.Windows.Forms.ComboBox()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.DT0Fimg = New System.Windows.Forms.GroupBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DT0FimgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EDITbinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutOFChanger12ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WinsarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModdingwayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyFaceBookFanPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThanksToWldNeogeo64ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbl_Statusver = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.EDITbin = New System.Windows.Forms.GroupBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DT0Fimg.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.EDITbin.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(5, 26)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(144, 153)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Open
        '
        Me.Open.Filter = "dt0f.img | dt0f.img"
        Me.Open.Title = "Open EDIT.bin 2012"
        '
        'Save
        '
        Me.Save.Filter = "dt0f.img | dt0f.img"
        Me.Save.Title = "Save Changed OF"
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "OF Changer 12"
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(6, 45)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(150, 25)
        Me.cmdDone.TabIndex = 8
        Me.cmdDone.Text = "Done !"
        Me.ToolTip1.SetToolTip(Me.cmdDone, "Click For Submit Changes ")
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'ComboVer
        '
        Me.ComboVer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboVer.FormattingEnabled = True
        Me.ComboVer.Items.AddRange(New Object() {"DataPack v1.00", "DataPack v2.00"})
        Me.ComboVer.Location = New System.Drawing.Point(6, 19)
        Me.ComboVer.Name = "ComboVer"
        Me.ComboVer.Size = New System.Drawing.Size(150, 21)
        Me.ComboVer.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.ComboVer, "Click For Change The Version !")
        '
        'btn_EditDone
        '
        Me.btn_EditDone.Location = New System.Drawing.Point(6, 45)
        Me.btn_EditDone.Name = "btn_EditDone"
        Me.btn_EditDone.Size = New System.Drawing.Size(150, 25)
        Me.btn_EditDone.TabIndex = 8
        Me.btn_EditDone.Text = "Done !"
        Me.ToolTip1.SetToolTip(Me.btn_EditDone, "Click For Submit Changes ")
        Me.btn_EditDone.UseVisualStyleBackColor = True
        '
        'datapackVersion
        '
        Me.datapackVersion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.datapackVersion.FormattingEnabled = True
        Me.datapackVersion.Items.AddRange(New Object() {"Unknown", "OF - DataPack 1.00", "OF - DataPack 2.00"})
        Me.datapackVersion.Location = New System.Drawing.Point(6, 19)
        Me.datapackVersion.Name = "datapackVersion"
        Me.datapackVersion.Size = New System.Drawing.Size(150, 21)
        Me.datapackVersion.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.datapackVersion, "Click For Change The Version !")
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'DT0Fimg
        '
        Me.DT0Fimg.Controls.Add(Me.cmdDone)
        Me.DT0Fimg.Controls.Add(Me.ComboVer)
        Me.DT0Fimg.Enabled = False
        Me.DT0Fimg.Location = New System.Drawing.Point(153, 27)
        Me.DT0Fimg.Name = "DT0Fimg"
        Me.DT0Fimg.Size = New System.Drawing.Size(163, 77)
        Me.DT0Fimg.TabIndex = 7
        Me.DT0Fimg.TabStop = False
        Me.DT0Fimg.Text = "DT0F.img"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ThanksToWldNeogeo64ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(324, 24)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DT0FimgToolStripMenuItem, Me.EDITbinToolStripMenuItem})
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(168, 38)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'DT0FimgToolStripMenuItem
        '
        Me.DT0FimgToolStripMenuItem.Name = "DT0FimgToolStripMenuItem"
        Me.DT0FimgToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DT0FimgToolStripMenuItem.Text = "DT0F.img"
        '
        'EDITbinToolStripMenuItem
        '
        Me.EDITbinToolStripMenuItem.Name = "EDITbinToolStripMenuItem"
        Me.EDITbinToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.EDITbinToolStripMenuItem.Text = "EDIT.bin"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(168, 38)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutOFChanger12ToolStripMenuItem, Me.WinsarToolStripMenuItem, Me.ModdingwayToolStripMenuItem, Me.MyFaceBookFanPageToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'AboutOFChanger12ToolStripMenuItem
        '
        Me.AboutOFChanger12ToolStripMenuItem.Image = CType(resources.GetObject("AboutOFChanger12ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutOFChanger12ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AboutOFChanger12ToolStripMenuItem.Name = "AboutOFChanger12ToolStripMenuItem"
        Me.AboutOFChanger12ToolStripMenuItem.Size = New System.Drawing.Size(212, 38)
        Me.AboutOFChanger12ToolStripMenuItem.Text = "About OF Changer 12"
        '
        'WinsarToolStripMenuItem
        '
        Me.WinsarToolStripMenuItem.Image = CType(resources.GetObject("WinsarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WinsarToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WinsarToolStripMenuItem.Name = "WinsarToolStripMenuItem"
        Me.WinsarToolStripMenuItem.Size = New System.Drawing.Size(212, 38)
        Me.WinsarToolStripMenuItem.Text = "Winsar"
        '
        'ModdingwayToolStripMenuItem
        '
        Me.ModdingwayToolStripMenuItem.Image = CType(resources.GetObject("ModdingwayToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ModdingwayToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ModdingwayToolStripMenuItem.Name = "ModdingwayToolStripMenuItem"
        Me.ModdingwayToolStripMenuItem.Size = New System.Drawing.Size(212, 38)
        Me.ModdingwayToolStripMenuItem.Text = "Moddingway"
        '
        'MyFaceBookFanPageToolStripMenuItem
        '
        Me.MyFaceBookFanPageToolStripMenuItem.Image = CType(resources.GetObject("MyFaceBookFanPageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MyFaceBookFanPageToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MyFaceBookFanPageToolStripMenuItem.Name = "MyFaceBookFanPageToolStripMenuItem"
        Me.MyFaceBookFanPageToolStripMenuItem.Size = New System.Drawing.Size(212, 38)
        Me.MyFaceBookFanPageToolStripMenuItem.Text = "My FaceBook Fan Page"
        '
        'ThanksToWldNeogeo64ToolStripMenuItem
        '
        Me.ThanksToWldNeogeo64ToolStripMenuItem.Enabled = False
        Me.ThanksToWldNeogeo64ToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThanksToWldNeogeo64ToolStripMenuItem.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ThanksToWldNeogeo64ToolStripMenuItem.Name = "ThanksToWldNeogeo64ToolStripMenuItem"
        Me.ThanksToWldNeogeo64ToolStripMenuItem.Size = New System.Drawing.Size(216, 20)
        Me.ThanksToWldNeogeo64ToolStripMenuItem.Text = "Thanks To : Helper1-Helper2-Helper3"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(87, 17)
        Me.ToolStripStatusLabel1.Text = "File Version Is : "
        '
        'lbl_Statusver
        '
        Me.lbl_Statusver.Name = "lbl_Statusver"
        Me.lbl_Statusver.Size = New System.Drawing.Size(86, 17)
        Me.lbl_Statusver.Text = "DataPack v1.00"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lbl_Statusver, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 183)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(324, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.IsLink = True
        Me.ToolStripStatusLabel2.LinkColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 17)
        '
        'EDITbin
        '
        Me.EDITbin.Controls.Add(Me.btn_EditDone)
        Me.EDITbin.Controls.Add(Me.datapackVersion)
        Me.EDITbin.Enabled = False
        Me.EDITbin.Location = New System.Drawing.Point(153, 103)
        Me.EDITbin.Name = "EDITbin"
        Me.EDITbin.Size = New System.Drawing.Size(163, 77)
        Me.EDITbin.TabIndex = 9
        Me.EDITbin.TabStop = False
        Me.EDITbin.Text = "EDIT.bin"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 205)
        Me.Controls.Add(Me.EDITbin)
        Me.Controls.Add(Me.DT0Fimg)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(340, 243)
        Me.MinimumSize = New System.Drawing.Size(340, 243)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OF Changer 12  v1.2 By LanreLin"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DT0Fimg.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.EDITbin.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Open As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Save As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents DT0Fimg As System.Windows.Forms.GroupBox
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents ComboVer As System.Windows.Forms.ComboBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutOFChanger12ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WinsarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModdingwayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyFaceBookFanPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl_Statusver As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ThanksToWldNeogeo64ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EDITbin As System.Windows.Forms.GroupBox
    Friend WithEvents btn_EditDone As System.Windows.Forms.Button
    Friend WithEvents datapackVersion As System.Windows.Forms.ComboBox
    Friend WithEvents DT0FimgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EDITbinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
