Partial Class frmFSUIPC
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFSUIPC))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripExit = New System.Windows.Forms.ToolStripButton
        Me.ToolStripHelp = New System.Windows.Forms.ToolStripDropDownButton
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RenrifenWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmailTechnicalSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegisterProductToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PurchaseFullVersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPageSettings = New System.Windows.Forms.TabPage
        Me.lblStatus = New System.Windows.Forms.Label
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripNew = New System.Windows.Forms.ToolStripButton
        Me.ToolStripOpen = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSave = New System.Windows.Forms.ToolStripButton
        Me.tbxBytes8 = New System.Windows.Forms.TextBox
        Me.tbxBytes7 = New System.Windows.Forms.TextBox
        Me.tbxBytes6 = New System.Windows.Forms.TextBox
        Me.tbxBytes5 = New System.Windows.Forms.TextBox
        Me.tbxBytes4 = New System.Windows.Forms.TextBox
        Me.tbxBytes3 = New System.Windows.Forms.TextBox
        Me.tbxBytes2 = New System.Windows.Forms.TextBox
        Me.tbxBytes1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbxType8 = New System.Windows.Forms.ComboBox
        Me.tbxCalc8 = New System.Windows.Forms.TextBox
        Me.cbxDescr8 = New System.Windows.Forms.ComboBox
        Me.cbxCat8 = New System.Windows.Forms.ComboBox
        Me.tbxOffset8 = New System.Windows.Forms.TextBox
        Me.lblNo8 = New System.Windows.Forms.Label
        Me.cbxType7 = New System.Windows.Forms.ComboBox
        Me.tbxCalc7 = New System.Windows.Forms.TextBox
        Me.cbxDescr7 = New System.Windows.Forms.ComboBox
        Me.cbxCat7 = New System.Windows.Forms.ComboBox
        Me.tbxOffset7 = New System.Windows.Forms.TextBox
        Me.lblNo7 = New System.Windows.Forms.Label
        Me.cbxType6 = New System.Windows.Forms.ComboBox
        Me.tbxCalc6 = New System.Windows.Forms.TextBox
        Me.cbxDescr6 = New System.Windows.Forms.ComboBox
        Me.cbxCat6 = New System.Windows.Forms.ComboBox
        Me.tbxOffset6 = New System.Windows.Forms.TextBox
        Me.lblNo6 = New System.Windows.Forms.Label
        Me.cbxType5 = New System.Windows.Forms.ComboBox
        Me.tbxCalc5 = New System.Windows.Forms.TextBox
        Me.cbxDescr5 = New System.Windows.Forms.ComboBox
        Me.cbxCat5 = New System.Windows.Forms.ComboBox
        Me.tbxOffset5 = New System.Windows.Forms.TextBox
        Me.lblNo5 = New System.Windows.Forms.Label
        Me.cbxType4 = New System.Windows.Forms.ComboBox
        Me.tbxCalc4 = New System.Windows.Forms.TextBox
        Me.cbxDescr4 = New System.Windows.Forms.ComboBox
        Me.cbxCat4 = New System.Windows.Forms.ComboBox
        Me.tbxOffset4 = New System.Windows.Forms.TextBox
        Me.lblNo4 = New System.Windows.Forms.Label
        Me.cbxType3 = New System.Windows.Forms.ComboBox
        Me.tbxCalc3 = New System.Windows.Forms.TextBox
        Me.cbxDescr3 = New System.Windows.Forms.ComboBox
        Me.cbxCat3 = New System.Windows.Forms.ComboBox
        Me.tbxOffset3 = New System.Windows.Forms.TextBox
        Me.lblNo3 = New System.Windows.Forms.Label
        Me.cbxType2 = New System.Windows.Forms.ComboBox
        Me.tbxCalc2 = New System.Windows.Forms.TextBox
        Me.cbxDescr2 = New System.Windows.Forms.ComboBox
        Me.cbxCat2 = New System.Windows.Forms.ComboBox
        Me.tbxOffset2 = New System.Windows.Forms.TextBox
        Me.lblNo2 = New System.Windows.Forms.Label
        Me.cbxType1 = New System.Windows.Forms.ComboBox
        Me.tbxCalc1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbxDescr1 = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cbxCat1 = New System.Windows.Forms.ComboBox
        Me.tbxOffset1 = New System.Windows.Forms.TextBox
        Me.lblNo1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabPageView = New System.Windows.Forms.TabPage
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.btnPlay = New System.Windows.Forms.Button
        Me.btnPause = New System.Windows.Forms.Button
        Me.lblOffset8 = New System.Windows.Forms.Label
        Me.lblCalc8 = New System.Windows.Forms.Label
        Me.lblRaw8 = New System.Windows.Forms.Label
        Me.lblDescr8 = New System.Windows.Forms.Label
        Me.lblOffset7 = New System.Windows.Forms.Label
        Me.lblCalc7 = New System.Windows.Forms.Label
        Me.lblRaw7 = New System.Windows.Forms.Label
        Me.lblDescr7 = New System.Windows.Forms.Label
        Me.lblOffset6 = New System.Windows.Forms.Label
        Me.lblCalc6 = New System.Windows.Forms.Label
        Me.lblRaw6 = New System.Windows.Forms.Label
        Me.lblDescr6 = New System.Windows.Forms.Label
        Me.lblOffset5 = New System.Windows.Forms.Label
        Me.lblCalc5 = New System.Windows.Forms.Label
        Me.lblRaw5 = New System.Windows.Forms.Label
        Me.lblDescr5 = New System.Windows.Forms.Label
        Me.lblOffset4 = New System.Windows.Forms.Label
        Me.lblCalc4 = New System.Windows.Forms.Label
        Me.lblRaw4 = New System.Windows.Forms.Label
        Me.lblDescr4 = New System.Windows.Forms.Label
        Me.lblOffset3 = New System.Windows.Forms.Label
        Me.lblCalc3 = New System.Windows.Forms.Label
        Me.lblRaw3 = New System.Windows.Forms.Label
        Me.lblDescr3 = New System.Windows.Forms.Label
        Me.lblOffset2 = New System.Windows.Forms.Label
        Me.lblCalc2 = New System.Windows.Forms.Label
        Me.lblRaw2 = New System.Windows.Forms.Label
        Me.lblDescr2 = New System.Windows.Forms.Label
        Me.lblOffset1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblCalc1 = New System.Windows.Forms.Label
        Me.lblRaw1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblDescr1 = New System.Windows.Forms.Label
        Me.TabPageSend = New System.Windows.Forms.TabPage
        Me.cbxCatSend2 = New System.Windows.Forms.ComboBox
        Me.cbxCatSend1 = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.tbxSendData2 = New System.Windows.Forms.TextBox
        Me.tbxBytesSend2 = New System.Windows.Forms.TextBox
        Me.lblBytesSend2 = New System.Windows.Forms.Label
        Me.cbxTypeSend2 = New System.Windows.Forms.ComboBox
        Me.tbxCalcSend2 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.cbxDescrSend2 = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.tbxOffsetSend2 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.tbxSendData = New System.Windows.Forms.TextBox
        Me.btnSend = New System.Windows.Forms.Button
        Me.tbxBytesSend1 = New System.Windows.Forms.TextBox
        Me.lblBytesSend1 = New System.Windows.Forms.Label
        Me.cbxTypeSend1 = New System.Windows.Forms.ComboBox
        Me.tbxCalcSend1 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cbxDescrSend1 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.tbxOffsetSend1 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.lblDemo = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageSettings.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TabPageView.SuspendLayout()
        Me.TabPageSend.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'ToolStrip1
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripExit, Me.ToolStripHelp})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(784, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        'ToolStripExit
        Me.ToolStripExit.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripExit.Image = CType(resources.GetObject("ToolStripExit.Image"), System.Drawing.Image)
        Me.ToolStripExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripExit.Name = "ToolStripExit"
        Me.ToolStripExit.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripExit.Text = "Exit"
        'ToolStripHelp
        Me.ToolStripHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.RenrifenWebsiteToolStripMenuItem, Me.EmailTechnicalSupportToolStripMenuItem, Me.AboutToolStripMenuItem, Me.RegisterProductToolStripMenuItem, Me.PurchaseFullVersionToolStripMenuItem})
        Me.ToolStripHelp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripHelp.Image = CType(resources.GetObject("ToolStripHelp.Image"), System.Drawing.Image)
        Me.ToolStripHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripHelp.Name = "ToolStripHelp"
        Me.ToolStripHelp.Size = New System.Drawing.Size(62, 22)
        Me.ToolStripHelp.Text = "Help"
        'ContentsToolStripMenuItem
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ContentsToolStripMenuItem.Text = "Contents"
        'RenrifenWebsiteToolStripMenuItem
        Me.RenrifenWebsiteToolStripMenuItem.Name = "RenrifenWebsiteToolStripMenuItem"
        Me.RenrifenWebsiteToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.RenrifenWebsiteToolStripMenuItem.Text = "Renrifen Website"
        'EmailTechnicalSupportToolStripMenuItem
        Me.EmailTechnicalSupportToolStripMenuItem.Name = "EmailTechnicalSupportToolStripMenuItem"
        Me.EmailTechnicalSupportToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.EmailTechnicalSupportToolStripMenuItem.Text = "Email Technical Support"
        'AboutToolStripMenuItem
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        'RegisterProductToolStripMenuItem
        Me.RegisterProductToolStripMenuItem.Name = "RegisterProductToolStripMenuItem"
        Me.RegisterProductToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.RegisterProductToolStripMenuItem.Text = "Register Product"
        'PurchaseFullVersionToolStripMenuItem
        Me.PurchaseFullVersionToolStripMenuItem.Name = "PurchaseFullVersionToolStripMenuItem"
        Me.PurchaseFullVersionToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.PurchaseFullVersionToolStripMenuItem.Text = "Purchase Full Version"
        Me.PurchaseFullVersionToolStripMenuItem.Visible = False
        'TabControl1
        Me.TabControl1.Controls.Add(Me.TabPageSettings)
        Me.TabControl1.Controls.Add(Me.TabPageView)
        Me.TabControl1.Controls.Add(Me.TabPageSend)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(7, 37)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(773, 336)
        Me.TabControl1.TabIndex = 1
        'TabPageSettings
        Me.TabPageSettings.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageSettings.Controls.Add(Me.lblStatus)
        Me.TabPageSettings.Controls.Add(Me.ToolStrip2)
        Me.TabPageSettings.Controls.Add(Me.tbxBytes8)
        Me.TabPageSettings.Controls.Add(Me.tbxBytes7)
        Me.TabPageSettings.Controls.Add(Me.tbxBytes6)
        Me.TabPageSettings.Controls.Add(Me.tbxBytes5)
        Me.TabPageSettings.Controls.Add(Me.tbxBytes4)
        Me.TabPageSettings.Controls.Add(Me.tbxBytes3)
        Me.TabPageSettings.Controls.Add(Me.tbxBytes2)
        Me.TabPageSettings.Controls.Add(Me.tbxBytes1)
        Me.TabPageSettings.Controls.Add(Me.Label5)
        Me.TabPageSettings.Controls.Add(Me.cbxType8)
        Me.TabPageSettings.Controls.Add(Me.tbxCalc8)
        Me.TabPageSettings.Controls.Add(Me.cbxDescr8)
        Me.TabPageSettings.Controls.Add(Me.cbxCat8)
        Me.TabPageSettings.Controls.Add(Me.tbxOffset8)
        Me.TabPageSettings.Controls.Add(Me.lblNo8)
        Me.TabPageSettings.Controls.Add(Me.cbxType7)
        Me.TabPageSettings.Controls.Add(Me.tbxCalc7)
        Me.TabPageSettings.Controls.Add(Me.cbxDescr7)
        Me.TabPageSettings.Controls.Add(Me.cbxCat7)
        Me.TabPageSettings.Controls.Add(Me.tbxOffset7)
        Me.TabPageSettings.Controls.Add(Me.lblNo7)
        Me.TabPageSettings.Controls.Add(Me.cbxType6)
        Me.TabPageSettings.Controls.Add(Me.tbxCalc6)
        Me.TabPageSettings.Controls.Add(Me.cbxDescr6)
        Me.TabPageSettings.Controls.Add(Me.cbxCat6)
        Me.TabPageSettings.Controls.Add(Me.tbxOffset6)
        Me.TabPageSettings.Controls.Add(Me.lblNo6)
        Me.TabPageSettings.Controls.Add(Me.cbxType5)
        Me.TabPageSettings.Controls.Add(Me.tbxCalc5)
        Me.TabPageSettings.Controls.Add(Me.cbxDescr5)
        Me.TabPageSettings.Controls.Add(Me.cbxCat5)
        Me.TabPageSettings.Controls.Add(Me.tbxOffset5)
        Me.TabPageSettings.Controls.Add(Me.lblNo5)
        Me.TabPageSettings.Controls.Add(Me.cbxType4)
        Me.TabPageSettings.Controls.Add(Me.tbxCalc4)
        Me.TabPageSettings.Controls.Add(Me.cbxDescr4)
        Me.TabPageSettings.Controls.Add(Me.cbxCat4)
        Me.TabPageSettings.Controls.Add(Me.tbxOffset4)
        Me.TabPageSettings.Controls.Add(Me.lblNo4)
        Me.TabPageSettings.Controls.Add(Me.cbxType3)
        Me.TabPageSettings.Controls.Add(Me.tbxCalc3)
        Me.TabPageSettings.Controls.Add(Me.cbxDescr3)
        Me.TabPageSettings.Controls.Add(Me.cbxCat3)
        Me.TabPageSettings.Controls.Add(Me.tbxOffset3)
        Me.TabPageSettings.Controls.Add(Me.lblNo3)
        Me.TabPageSettings.Controls.Add(Me.cbxType2)
        Me.TabPageSettings.Controls.Add(Me.tbxCalc2)
        Me.TabPageSettings.Controls.Add(Me.cbxDescr2)
        Me.TabPageSettings.Controls.Add(Me.cbxCat2)
        Me.TabPageSettings.Controls.Add(Me.tbxOffset2)
        Me.TabPageSettings.Controls.Add(Me.lblNo2)
        Me.TabPageSettings.Controls.Add(Me.cbxType1)
        Me.TabPageSettings.Controls.Add(Me.tbxCalc1)
        Me.TabPageSettings.Controls.Add(Me.Label1)
        Me.TabPageSettings.Controls.Add(Me.Label2)
        Me.TabPageSettings.Controls.Add(Me.cbxDescr1)
        Me.TabPageSettings.Controls.Add(Me.Label17)
        Me.TabPageSettings.Controls.Add(Me.cbxCat1)
        Me.TabPageSettings.Controls.Add(Me.tbxOffset1)
        Me.TabPageSettings.Controls.Add(Me.lblNo1)
        Me.TabPageSettings.Controls.Add(Me.Label4)
        Me.TabPageSettings.Controls.Add(Me.Label3)
        Me.TabPageSettings.Location = New System.Drawing.Point(4, 25)
        Me.TabPageSettings.Name = "TabPageSettings"
        Me.TabPageSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSettings.Size = New System.Drawing.Size(765, 307)
        Me.TabPageSettings.TabIndex = 0
        Me.TabPageSettings.Text = "Settings"
        'lblStatus
        Me.lblStatus.AutoSize = True
        Me.lblStatus.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Maroon
        Me.lblStatus.Location = New System.Drawing.Point(231, 29)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(172, 20)
        Me.lblStatus.TabIndex = 10
        Me.lblStatus.Text = "Configuration Saved"
        Me.lblStatus.Visible = False
        'ToolStrip2
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripNew, Me.ToolStripOpen, Me.ToolStripSave})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(759, 25)
        Me.ToolStrip2.TabIndex = 158
        Me.ToolStrip2.Text = "ToolStrip2"
        'ToolStripNew
        Me.ToolStripNew.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripNew.Image = CType(resources.GetObject("ToolStripNew.Image"), System.Drawing.Image)
        Me.ToolStripNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripNew.Name = "ToolStripNew"
        Me.ToolStripNew.Size = New System.Drawing.Size(53, 22)
        Me.ToolStripNew.Text = "New"
        'ToolStripOpen
        Me.ToolStripOpen.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripOpen.Image = CType(resources.GetObject("ToolStripOpen.Image"), System.Drawing.Image)
        Me.ToolStripOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripOpen.Name = "ToolStripOpen"
        Me.ToolStripOpen.Size = New System.Drawing.Size(58, 22)
        Me.ToolStripOpen.Text = "Open"
        'ToolStripSave
        Me.ToolStripSave.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripSave.Image = CType(resources.GetObject("ToolStripSave.Image"), System.Drawing.Image)
        Me.ToolStripSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSave.Name = "ToolStripSave"
        Me.ToolStripSave.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripSave.Text = "Save"
        'tbxBytes8
        Me.tbxBytes8.BackColor = System.Drawing.Color.White
        Me.tbxBytes8.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxBytes8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxBytes8.Location = New System.Drawing.Point(718, 278)
        Me.tbxBytes8.Name = "tbxBytes8"
        Me.tbxBytes8.Size = New System.Drawing.Size(44, 22)
        Me.tbxBytes8.TabIndex = 77
        Me.tbxBytes8.Visible = False
        'tbxBytes7
        Me.tbxBytes7.BackColor = System.Drawing.Color.White
        Me.tbxBytes7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxBytes7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxBytes7.Location = New System.Drawing.Point(718, 248)
        Me.tbxBytes7.Name = "tbxBytes7"
        Me.tbxBytes7.Size = New System.Drawing.Size(44, 22)
        Me.tbxBytes7.TabIndex = 67
        Me.tbxBytes7.Visible = False
        'tbxBytes6
        Me.tbxBytes6.BackColor = System.Drawing.Color.White
        Me.tbxBytes6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxBytes6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxBytes6.Location = New System.Drawing.Point(718, 218)
        Me.tbxBytes6.Name = "tbxBytes6"
        Me.tbxBytes6.Size = New System.Drawing.Size(44, 22)
        Me.tbxBytes6.TabIndex = 57
        Me.tbxBytes6.Visible = False
        'tbxBytes5
        Me.tbxBytes5.BackColor = System.Drawing.Color.White
        Me.tbxBytes5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxBytes5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxBytes5.Location = New System.Drawing.Point(718, 188)
        Me.tbxBytes5.Name = "tbxBytes5"
        Me.tbxBytes5.Size = New System.Drawing.Size(44, 22)
        Me.tbxBytes5.TabIndex = 47
        Me.tbxBytes5.Visible = False
        'tbxBytes4
        Me.tbxBytes4.BackColor = System.Drawing.Color.White
        Me.tbxBytes4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxBytes4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxBytes4.Location = New System.Drawing.Point(718, 158)
        Me.tbxBytes4.Name = "tbxBytes4"
        Me.tbxBytes4.Size = New System.Drawing.Size(44, 22)
        Me.tbxBytes4.TabIndex = 37
        Me.tbxBytes4.Visible = False
        'tbxBytes3
        Me.tbxBytes3.BackColor = System.Drawing.Color.White
        Me.tbxBytes3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxBytes3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxBytes3.Location = New System.Drawing.Point(718, 128)
        Me.tbxBytes3.Name = "tbxBytes3"
        Me.tbxBytes3.Size = New System.Drawing.Size(44, 22)
        Me.tbxBytes3.TabIndex = 27
        Me.tbxBytes3.Visible = False
        'tbxBytes2
        Me.tbxBytes2.BackColor = System.Drawing.Color.White
        Me.tbxBytes2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxBytes2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxBytes2.Location = New System.Drawing.Point(718, 98)
        Me.tbxBytes2.Name = "tbxBytes2"
        Me.tbxBytes2.Size = New System.Drawing.Size(44, 22)
        Me.tbxBytes2.TabIndex = 17
        Me.tbxBytes2.Visible = False
        'tbxBytes1
        Me.tbxBytes1.BackColor = System.Drawing.Color.White
        Me.tbxBytes1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxBytes1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxBytes1.Location = New System.Drawing.Point(718, 68)
        Me.tbxBytes1.Name = "tbxBytes1"
        Me.tbxBytes1.Size = New System.Drawing.Size(44, 22)
        Me.tbxBytes1.TabIndex = 7
        Me.tbxBytes1.Visible = False
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(715, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 16)
        Me.Label5.TabIndex = 157
        Me.Label5.Text = "Bytes"
        'cbxType8
        Me.cbxType8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxType8.FormattingEnabled = True
        Me.cbxType8.Location = New System.Drawing.Point(635, 278)
        Me.cbxType8.Name = "cbxType8"
        Me.cbxType8.Size = New System.Drawing.Size(74, 24)
        Me.cbxType8.TabIndex = 76
        'tbxCalc8
        Me.tbxCalc8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCalc8.Location = New System.Drawing.Point(474, 278)
        Me.tbxCalc8.Name = "tbxCalc8"
        Me.tbxCalc8.Size = New System.Drawing.Size(155, 22)
        Me.tbxCalc8.TabIndex = 75
        'cbxDescr8
        Me.cbxDescr8.DropDownWidth = 350
        Me.cbxDescr8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDescr8.FormattingEnabled = True
        Me.cbxDescr8.Location = New System.Drawing.Point(155, 278)
        Me.cbxDescr8.MaxDropDownItems = 12
        Me.cbxDescr8.Name = "cbxDescr8"
        Me.cbxDescr8.Size = New System.Drawing.Size(248, 24)
        Me.cbxDescr8.Sorted = True
        Me.cbxDescr8.TabIndex = 72
        'cbxCat8
        Me.cbxCat8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCat8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxCat8.FormattingEnabled = True
        Me.cbxCat8.Location = New System.Drawing.Point(19, 278)
        Me.cbxCat8.Name = "cbxCat8"
        Me.cbxCat8.Size = New System.Drawing.Size(130, 24)
        Me.cbxCat8.Sorted = True
        Me.cbxCat8.TabIndex = 71
        'tbxOffset8
        Me.tbxOffset8.BackColor = System.Drawing.Color.White
        Me.tbxOffset8.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxOffset8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOffset8.Location = New System.Drawing.Point(409, 278)
        Me.tbxOffset8.Name = "tbxOffset8"
        Me.tbxOffset8.Size = New System.Drawing.Size(59, 22)
        Me.tbxOffset8.TabIndex = 73
        'lblNo8
        Me.lblNo8.AutoSize = True
        Me.lblNo8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo8.Location = New System.Drawing.Point(4, 281)
        Me.lblNo8.Name = "lblNo8"
        Me.lblNo8.Size = New System.Drawing.Size(16, 16)
        Me.lblNo8.TabIndex = 148
        Me.lblNo8.Text = "8"
        'cbxType7
        Me.cbxType7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxType7.FormattingEnabled = True
        Me.cbxType7.Location = New System.Drawing.Point(635, 248)
        Me.cbxType7.Name = "cbxType7"
        Me.cbxType7.Size = New System.Drawing.Size(74, 24)
        Me.cbxType7.TabIndex = 66
        'tbxCalc7
        Me.tbxCalc7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCalc7.Location = New System.Drawing.Point(474, 248)
        Me.tbxCalc7.Name = "tbxCalc7"
        Me.tbxCalc7.Size = New System.Drawing.Size(155, 22)
        Me.tbxCalc7.TabIndex = 65
        'cbxDescr7
        Me.cbxDescr7.DropDownWidth = 350
        Me.cbxDescr7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDescr7.FormattingEnabled = True
        Me.cbxDescr7.Location = New System.Drawing.Point(155, 248)
        Me.cbxDescr7.MaxDropDownItems = 12
        Me.cbxDescr7.Name = "cbxDescr7"
        Me.cbxDescr7.Size = New System.Drawing.Size(248, 24)
        Me.cbxDescr7.Sorted = True
        Me.cbxDescr7.TabIndex = 62
        'cbxCat7
        Me.cbxCat7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCat7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxCat7.FormattingEnabled = True
        Me.cbxCat7.Location = New System.Drawing.Point(19, 248)
        Me.cbxCat7.Name = "cbxCat7"
        Me.cbxCat7.Size = New System.Drawing.Size(130, 24)
        Me.cbxCat7.Sorted = True
        Me.cbxCat7.TabIndex = 61
        'tbxOffset7
        Me.tbxOffset7.BackColor = System.Drawing.Color.White
        Me.tbxOffset7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxOffset7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOffset7.Location = New System.Drawing.Point(409, 248)
        Me.tbxOffset7.Name = "tbxOffset7"
        Me.tbxOffset7.Size = New System.Drawing.Size(59, 22)
        Me.tbxOffset7.TabIndex = 63
        'lblNo7
        Me.lblNo7.AutoSize = True
        Me.lblNo7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo7.Location = New System.Drawing.Point(4, 251)
        Me.lblNo7.Name = "lblNo7"
        Me.lblNo7.Size = New System.Drawing.Size(16, 16)
        Me.lblNo7.TabIndex = 141
        Me.lblNo7.Text = "7"
        'cbxType6
        Me.cbxType6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxType6.FormattingEnabled = True
        Me.cbxType6.Location = New System.Drawing.Point(635, 218)
        Me.cbxType6.Name = "cbxType6"
        Me.cbxType6.Size = New System.Drawing.Size(74, 24)
        Me.cbxType6.TabIndex = 56
        'tbxCalc6
        Me.tbxCalc6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCalc6.Location = New System.Drawing.Point(474, 218)
        Me.tbxCalc6.Name = "tbxCalc6"
        Me.tbxCalc6.Size = New System.Drawing.Size(155, 22)
        Me.tbxCalc6.TabIndex = 55
        'cbxDescr6
        Me.cbxDescr6.DropDownWidth = 350
        Me.cbxDescr6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDescr6.FormattingEnabled = True
        Me.cbxDescr6.Location = New System.Drawing.Point(155, 218)
        Me.cbxDescr6.MaxDropDownItems = 12
        Me.cbxDescr6.Name = "cbxDescr6"
        Me.cbxDescr6.Size = New System.Drawing.Size(248, 24)
        Me.cbxDescr6.Sorted = True
        Me.cbxDescr6.TabIndex = 52
        'cbxCat6
        Me.cbxCat6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCat6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxCat6.FormattingEnabled = True
        Me.cbxCat6.Location = New System.Drawing.Point(19, 218)
        Me.cbxCat6.Name = "cbxCat6"
        Me.cbxCat6.Size = New System.Drawing.Size(130, 24)
        Me.cbxCat6.Sorted = True
        Me.cbxCat6.TabIndex = 51
        'tbxOffset6
        Me.tbxOffset6.BackColor = System.Drawing.Color.White
        Me.tbxOffset6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxOffset6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOffset6.Location = New System.Drawing.Point(409, 218)
        Me.tbxOffset6.Name = "tbxOffset6"
        Me.tbxOffset6.Size = New System.Drawing.Size(59, 22)
        Me.tbxOffset6.TabIndex = 53
        'lblNo6
        Me.lblNo6.AutoSize = True
        Me.lblNo6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo6.Location = New System.Drawing.Point(4, 221)
        Me.lblNo6.Name = "lblNo6"
        Me.lblNo6.Size = New System.Drawing.Size(16, 16)
        Me.lblNo6.TabIndex = 134
        Me.lblNo6.Text = "6"
        'cbxType5
        Me.cbxType5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxType5.FormattingEnabled = True
        Me.cbxType5.Location = New System.Drawing.Point(635, 188)
        Me.cbxType5.Name = "cbxType5"
        Me.cbxType5.Size = New System.Drawing.Size(74, 24)
        Me.cbxType5.TabIndex = 46
        'tbxCalc5
        Me.tbxCalc5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCalc5.Location = New System.Drawing.Point(474, 188)
        Me.tbxCalc5.Name = "tbxCalc5"
        Me.tbxCalc5.Size = New System.Drawing.Size(155, 22)
        Me.tbxCalc5.TabIndex = 45
        'cbxDescr5
        Me.cbxDescr5.DropDownWidth = 350
        Me.cbxDescr5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDescr5.FormattingEnabled = True
        Me.cbxDescr5.Location = New System.Drawing.Point(155, 188)
        Me.cbxDescr5.MaxDropDownItems = 12
        Me.cbxDescr5.Name = "cbxDescr5"
        Me.cbxDescr5.Size = New System.Drawing.Size(248, 24)
        Me.cbxDescr5.Sorted = True
        Me.cbxDescr5.TabIndex = 42
        'cbxCat5
        Me.cbxCat5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCat5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxCat5.FormattingEnabled = True
        Me.cbxCat5.Location = New System.Drawing.Point(19, 188)
        Me.cbxCat5.Name = "cbxCat5"
        Me.cbxCat5.Size = New System.Drawing.Size(130, 24)
        Me.cbxCat5.Sorted = True
        Me.cbxCat5.TabIndex = 41
        'tbxOffset5
        Me.tbxOffset5.BackColor = System.Drawing.Color.White
        Me.tbxOffset5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxOffset5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOffset5.Location = New System.Drawing.Point(409, 188)
        Me.tbxOffset5.Name = "tbxOffset5"
        Me.tbxOffset5.Size = New System.Drawing.Size(59, 22)
        Me.tbxOffset5.TabIndex = 43
        'lblNo5
        Me.lblNo5.AutoSize = True
        Me.lblNo5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo5.Location = New System.Drawing.Point(4, 191)
        Me.lblNo5.Name = "lblNo5"
        Me.lblNo5.Size = New System.Drawing.Size(16, 16)
        Me.lblNo5.TabIndex = 127
        Me.lblNo5.Text = "5"
        'cbxType4
        Me.cbxType4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxType4.FormattingEnabled = True
        Me.cbxType4.Location = New System.Drawing.Point(635, 158)
        Me.cbxType4.Name = "cbxType4"
        Me.cbxType4.Size = New System.Drawing.Size(74, 24)
        Me.cbxType4.TabIndex = 36
        'tbxCalc4
        Me.tbxCalc4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCalc4.Location = New System.Drawing.Point(474, 158)
        Me.tbxCalc4.Name = "tbxCalc4"
        Me.tbxCalc4.Size = New System.Drawing.Size(155, 22)
        Me.tbxCalc4.TabIndex = 35
        'cbxDescr4
        Me.cbxDescr4.DropDownWidth = 350
        Me.cbxDescr4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDescr4.FormattingEnabled = True
        Me.cbxDescr4.Location = New System.Drawing.Point(155, 158)
        Me.cbxDescr4.MaxDropDownItems = 12
        Me.cbxDescr4.Name = "cbxDescr4"
        Me.cbxDescr4.Size = New System.Drawing.Size(248, 24)
        Me.cbxDescr4.Sorted = True
        Me.cbxDescr4.TabIndex = 32
        'cbxCat4
        Me.cbxCat4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCat4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxCat4.FormattingEnabled = True
        Me.cbxCat4.Location = New System.Drawing.Point(19, 158)
        Me.cbxCat4.Name = "cbxCat4"
        Me.cbxCat4.Size = New System.Drawing.Size(130, 24)
        Me.cbxCat4.Sorted = True
        Me.cbxCat4.TabIndex = 31
        'tbxOffset4
        Me.tbxOffset4.BackColor = System.Drawing.Color.White
        Me.tbxOffset4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxOffset4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOffset4.Location = New System.Drawing.Point(409, 158)
        Me.tbxOffset4.Name = "tbxOffset4"
        Me.tbxOffset4.Size = New System.Drawing.Size(59, 22)
        Me.tbxOffset4.TabIndex = 33
        'lblNo4
        Me.lblNo4.AutoSize = True
        Me.lblNo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo4.Location = New System.Drawing.Point(4, 161)
        Me.lblNo4.Name = "lblNo4"
        Me.lblNo4.Size = New System.Drawing.Size(16, 16)
        Me.lblNo4.TabIndex = 120
        Me.lblNo4.Text = "4"
        'cbxType3
        Me.cbxType3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxType3.FormattingEnabled = True
        Me.cbxType3.Location = New System.Drawing.Point(635, 128)
        Me.cbxType3.Name = "cbxType3"
        Me.cbxType3.Size = New System.Drawing.Size(74, 24)
        Me.cbxType3.TabIndex = 26
        'tbxCalc3
        Me.tbxCalc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCalc3.Location = New System.Drawing.Point(474, 128)
        Me.tbxCalc3.Name = "tbxCalc3"
        Me.tbxCalc3.Size = New System.Drawing.Size(155, 22)
        Me.tbxCalc3.TabIndex = 25
        'cbxDescr3
        Me.cbxDescr3.DropDownWidth = 350
        Me.cbxDescr3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDescr3.FormattingEnabled = True
        Me.cbxDescr3.Location = New System.Drawing.Point(155, 128)
        Me.cbxDescr3.MaxDropDownItems = 12
        Me.cbxDescr3.Name = "cbxDescr3"
        Me.cbxDescr3.Size = New System.Drawing.Size(248, 24)
        Me.cbxDescr3.Sorted = True
        Me.cbxDescr3.TabIndex = 22
        'cbxCat3
        Me.cbxCat3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCat3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxCat3.FormattingEnabled = True
        Me.cbxCat3.Location = New System.Drawing.Point(19, 128)
        Me.cbxCat3.Name = "cbxCat3"
        Me.cbxCat3.Size = New System.Drawing.Size(130, 24)
        Me.cbxCat3.Sorted = True
        Me.cbxCat3.TabIndex = 21
        'tbxOffset3
        Me.tbxOffset3.BackColor = System.Drawing.Color.White
        Me.tbxOffset3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxOffset3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOffset3.Location = New System.Drawing.Point(409, 128)
        Me.tbxOffset3.Name = "tbxOffset3"
        Me.tbxOffset3.Size = New System.Drawing.Size(59, 22)
        Me.tbxOffset3.TabIndex = 23
        'lblNo3
        Me.lblNo3.AutoSize = True
        Me.lblNo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo3.Location = New System.Drawing.Point(4, 131)
        Me.lblNo3.Name = "lblNo3"
        Me.lblNo3.Size = New System.Drawing.Size(16, 16)
        Me.lblNo3.TabIndex = 113
        Me.lblNo3.Text = "3"
        'cbxType2
        Me.cbxType2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxType2.FormattingEnabled = True
        Me.cbxType2.Location = New System.Drawing.Point(635, 98)
        Me.cbxType2.Name = "cbxType2"
        Me.cbxType2.Size = New System.Drawing.Size(74, 24)
        Me.cbxType2.TabIndex = 16
        'tbxCalc2
        Me.tbxCalc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCalc2.Location = New System.Drawing.Point(474, 98)
        Me.tbxCalc2.Name = "tbxCalc2"
        Me.tbxCalc2.Size = New System.Drawing.Size(155, 22)
        Me.tbxCalc2.TabIndex = 15
        'cbxDescr2
        Me.cbxDescr2.DropDownWidth = 350
        Me.cbxDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDescr2.FormattingEnabled = True
        Me.cbxDescr2.Location = New System.Drawing.Point(155, 98)
        Me.cbxDescr2.MaxDropDownItems = 12
        Me.cbxDescr2.Name = "cbxDescr2"
        Me.cbxDescr2.Size = New System.Drawing.Size(248, 24)
        Me.cbxDescr2.Sorted = True
        Me.cbxDescr2.TabIndex = 12
        'cbxCat2
        Me.cbxCat2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCat2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxCat2.FormattingEnabled = True
        Me.cbxCat2.Location = New System.Drawing.Point(19, 98)
        Me.cbxCat2.Name = "cbxCat2"
        Me.cbxCat2.Size = New System.Drawing.Size(130, 24)
        Me.cbxCat2.Sorted = True
        Me.cbxCat2.TabIndex = 11
        'tbxOffset2
        Me.tbxOffset2.BackColor = System.Drawing.Color.White
        Me.tbxOffset2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxOffset2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOffset2.Location = New System.Drawing.Point(409, 98)
        Me.tbxOffset2.Name = "tbxOffset2"
        Me.tbxOffset2.Size = New System.Drawing.Size(59, 22)
        Me.tbxOffset2.TabIndex = 13
        'lblNo2
        Me.lblNo2.AutoSize = True
        Me.lblNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo2.Location = New System.Drawing.Point(4, 101)
        Me.lblNo2.Name = "lblNo2"
        Me.lblNo2.Size = New System.Drawing.Size(16, 16)
        Me.lblNo2.TabIndex = 106
        Me.lblNo2.Text = "2"
        'cbxType1
        Me.cbxType1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxType1.FormattingEnabled = True
        Me.cbxType1.Location = New System.Drawing.Point(635, 68)
        Me.cbxType1.Name = "cbxType1"
        Me.cbxType1.Size = New System.Drawing.Size(74, 24)
        Me.cbxType1.TabIndex = 6
        'tbxCalc1
        Me.tbxCalc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCalc1.Location = New System.Drawing.Point(474, 68)
        Me.tbxCalc1.Name = "tbxCalc1"
        Me.tbxCalc1.Size = New System.Drawing.Size(155, 22)
        Me.tbxCalc1.TabIndex = 5
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(632, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 16)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "DataType"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(471, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 16)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "Calculation"
        'cbxDescr1
        Me.cbxDescr1.DropDownWidth = 350
        Me.cbxDescr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDescr1.FormattingEnabled = True
        Me.cbxDescr1.Location = New System.Drawing.Point(155, 68)
        Me.cbxDescr1.MaxDropDownItems = 12
        Me.cbxDescr1.Name = "cbxDescr1"
        Me.cbxDescr1.Size = New System.Drawing.Size(248, 24)
        Me.cbxDescr1.Sorted = True
        Me.cbxDescr1.TabIndex = 2
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(16, 49)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 16)
        Me.Label17.TabIndex = 97
        Me.Label17.Text = "Category"
        'cbxCat1
        Me.cbxCat1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCat1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxCat1.FormattingEnabled = True
        Me.cbxCat1.Location = New System.Drawing.Point(19, 68)
        Me.cbxCat1.Name = "cbxCat1"
        Me.cbxCat1.Size = New System.Drawing.Size(130, 24)
        Me.cbxCat1.Sorted = True
        Me.cbxCat1.TabIndex = 1
        'tbxOffset1
        Me.tbxOffset1.BackColor = System.Drawing.Color.White
        Me.tbxOffset1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxOffset1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOffset1.Location = New System.Drawing.Point(409, 68)
        Me.tbxOffset1.Name = "tbxOffset1"
        Me.tbxOffset1.Size = New System.Drawing.Size(59, 22)
        Me.tbxOffset1.TabIndex = 3
        'lblNo1
        Me.lblNo1.AutoSize = True
        Me.lblNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo1.Location = New System.Drawing.Point(4, 71)
        Me.lblNo1.Name = "lblNo1"
        Me.lblNo1.Size = New System.Drawing.Size(16, 16)
        Me.lblNo1.TabIndex = 96
        Me.lblNo1.Text = "1"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(406, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 90
        Me.Label4.Text = "Offset"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(152, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 16)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "Description"
        'TabPageView
        Me.TabPageView.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageView.Controls.Add(Me.btnRefresh)
        Me.TabPageView.Controls.Add(Me.btnPlay)
        Me.TabPageView.Controls.Add(Me.btnPause)
        Me.TabPageView.Controls.Add(Me.lblOffset8)
        Me.TabPageView.Controls.Add(Me.lblCalc8)
        Me.TabPageView.Controls.Add(Me.lblRaw8)
        Me.TabPageView.Controls.Add(Me.lblDescr8)
        Me.TabPageView.Controls.Add(Me.lblOffset7)
        Me.TabPageView.Controls.Add(Me.lblCalc7)
        Me.TabPageView.Controls.Add(Me.lblRaw7)
        Me.TabPageView.Controls.Add(Me.lblDescr7)
        Me.TabPageView.Controls.Add(Me.lblOffset6)
        Me.TabPageView.Controls.Add(Me.lblCalc6)
        Me.TabPageView.Controls.Add(Me.lblRaw6)
        Me.TabPageView.Controls.Add(Me.lblDescr6)
        Me.TabPageView.Controls.Add(Me.lblOffset5)
        Me.TabPageView.Controls.Add(Me.lblCalc5)
        Me.TabPageView.Controls.Add(Me.lblRaw5)
        Me.TabPageView.Controls.Add(Me.lblDescr5)
        Me.TabPageView.Controls.Add(Me.lblOffset4)
        Me.TabPageView.Controls.Add(Me.lblCalc4)
        Me.TabPageView.Controls.Add(Me.lblRaw4)
        Me.TabPageView.Controls.Add(Me.lblDescr4)
        Me.TabPageView.Controls.Add(Me.lblOffset3)
        Me.TabPageView.Controls.Add(Me.lblCalc3)
        Me.TabPageView.Controls.Add(Me.lblRaw3)
        Me.TabPageView.Controls.Add(Me.lblDescr3)
        Me.TabPageView.Controls.Add(Me.lblOffset2)
        Me.TabPageView.Controls.Add(Me.lblCalc2)
        Me.TabPageView.Controls.Add(Me.lblRaw2)
        Me.TabPageView.Controls.Add(Me.lblDescr2)
        Me.TabPageView.Controls.Add(Me.lblOffset1)
        Me.TabPageView.Controls.Add(Me.Label11)
        Me.TabPageView.Controls.Add(Me.lblCalc1)
        Me.TabPageView.Controls.Add(Me.lblRaw1)
        Me.TabPageView.Controls.Add(Me.Label8)
        Me.TabPageView.Controls.Add(Me.Label7)
        Me.TabPageView.Controls.Add(Me.Label6)
        Me.TabPageView.Controls.Add(Me.lblDescr1)
        Me.TabPageView.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageView.Location = New System.Drawing.Point(4, 25)
        Me.TabPageView.Name = "TabPageView"
        Me.TabPageView.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageView.Size = New System.Drawing.Size(765, 307)
        Me.TabPageView.TabIndex = 1
        Me.TabPageView.Text = "View Data"
        'btnRefresh
        Me.btnRefresh.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(618, 150)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(78, 74)
        Me.btnRefresh.TabIndex = 44
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnRefresh.UseVisualStyleBackColor = True
        Me.btnRefresh.Visible = False
        'btnPlay
        Me.btnPlay.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPlay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlay.Image = CType(resources.GetObject("btnPlay.Image"), System.Drawing.Image)
        Me.btnPlay.Location = New System.Drawing.Point(618, 21)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(78, 74)
        Me.btnPlay.TabIndex = 43
        Me.btnPlay.Text = "Capture"
        Me.btnPlay.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnPlay.UseVisualStyleBackColor = True
        Me.btnPlay.Visible = False
        'btnPause
        Me.btnPause.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPause.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnPause.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPause.Image = CType(resources.GetObject("btnPause.Image"), System.Drawing.Image)
        Me.btnPause.Location = New System.Drawing.Point(618, 20)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(78, 74)
        Me.btnPause.TabIndex = 42
        Me.btnPause.Text = "Pause"
        Me.btnPause.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnPause.UseVisualStyleBackColor = True
        'lblOffset8
        Me.lblOffset8.AutoEllipsis = True
        Me.lblOffset8.BackColor = System.Drawing.Color.Transparent
        Me.lblOffset8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOffset8.Location = New System.Drawing.Point(251, 217)
        Me.lblOffset8.Name = "lblOffset8"
        Me.lblOffset8.Size = New System.Drawing.Size(68, 18)
        Me.lblOffset8.TabIndex = 41
        'lblCalc8
        Me.lblCalc8.AutoEllipsis = True
        Me.lblCalc8.BackColor = System.Drawing.Color.Transparent
        Me.lblCalc8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCalc8.Location = New System.Drawing.Point(463, 217)
        Me.lblCalc8.Name = "lblCalc8"
        Me.lblCalc8.Size = New System.Drawing.Size(125, 18)
        Me.lblCalc8.TabIndex = 40
        'lblRaw8
        Me.lblRaw8.AutoEllipsis = True
        Me.lblRaw8.BackColor = System.Drawing.Color.Transparent
        Me.lblRaw8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRaw8.Location = New System.Drawing.Point(329, 217)
        Me.lblRaw8.Name = "lblRaw8"
        Me.lblRaw8.Size = New System.Drawing.Size(125, 18)
        Me.lblRaw8.TabIndex = 39
        'lblDescr8
        Me.lblDescr8.AutoEllipsis = True
        Me.lblDescr8.BackColor = System.Drawing.Color.Transparent
        Me.lblDescr8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescr8.Location = New System.Drawing.Point(9, 217)
        Me.lblDescr8.Name = "lblDescr8"
        Me.lblDescr8.Size = New System.Drawing.Size(229, 18)
        Me.lblDescr8.TabIndex = 38
        'lblOffset7
        Me.lblOffset7.AutoEllipsis = True
        Me.lblOffset7.BackColor = System.Drawing.Color.Transparent
        Me.lblOffset7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOffset7.Location = New System.Drawing.Point(251, 188)
        Me.lblOffset7.Name = "lblOffset7"
        Me.lblOffset7.Size = New System.Drawing.Size(68, 18)
        Me.lblOffset7.TabIndex = 37
        'lblCalc7
        Me.lblCalc7.AutoEllipsis = True
        Me.lblCalc7.BackColor = System.Drawing.Color.Transparent
        Me.lblCalc7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCalc7.Location = New System.Drawing.Point(463, 188)
        Me.lblCalc7.Name = "lblCalc7"
        Me.lblCalc7.Size = New System.Drawing.Size(125, 18)
        Me.lblCalc7.TabIndex = 36
        'lblRaw7
        Me.lblRaw7.AutoEllipsis = True
        Me.lblRaw7.BackColor = System.Drawing.Color.Transparent
        Me.lblRaw7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRaw7.Location = New System.Drawing.Point(329, 188)
        Me.lblRaw7.Name = "lblRaw7"
        Me.lblRaw7.Size = New System.Drawing.Size(125, 18)
        Me.lblRaw7.TabIndex = 35
        'lblDescr7
        Me.lblDescr7.AutoEllipsis = True
        Me.lblDescr7.BackColor = System.Drawing.Color.Transparent
        Me.lblDescr7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescr7.Location = New System.Drawing.Point(9, 188)
        Me.lblDescr7.Name = "lblDescr7"
        Me.lblDescr7.Size = New System.Drawing.Size(229, 18)
        Me.lblDescr7.TabIndex = 34
        'lblOffset6
        Me.lblOffset6.AutoEllipsis = True
        Me.lblOffset6.BackColor = System.Drawing.Color.Transparent
        Me.lblOffset6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOffset6.Location = New System.Drawing.Point(251, 161)
        Me.lblOffset6.Name = "lblOffset6"
        Me.lblOffset6.Size = New System.Drawing.Size(68, 18)
        Me.lblOffset6.TabIndex = 33
        'lblCalc6
        Me.lblCalc6.AutoEllipsis = True
        Me.lblCalc6.BackColor = System.Drawing.Color.Transparent
        Me.lblCalc6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCalc6.Location = New System.Drawing.Point(463, 161)
        Me.lblCalc6.Name = "lblCalc6"
        Me.lblCalc6.Size = New System.Drawing.Size(125, 18)
        Me.lblCalc6.TabIndex = 32
        'lblRaw6
        Me.lblRaw6.AutoEllipsis = True
        Me.lblRaw6.BackColor = System.Drawing.Color.Transparent
        Me.lblRaw6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRaw6.Location = New System.Drawing.Point(329, 161)
        Me.lblRaw6.Name = "lblRaw6"
        Me.lblRaw6.Size = New System.Drawing.Size(125, 18)
        Me.lblRaw6.TabIndex = 31
        'lblDescr6
        Me.lblDescr6.AutoEllipsis = True
        Me.lblDescr6.BackColor = System.Drawing.Color.Transparent
        Me.lblDescr6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescr6.Location = New System.Drawing.Point(9, 161)
        Me.lblDescr6.Name = "lblDescr6"
        Me.lblDescr6.Size = New System.Drawing.Size(229, 18)
        Me.lblDescr6.TabIndex = 30
        'lblOffset5
        Me.lblOffset5.AutoEllipsis = True
        Me.lblOffset5.BackColor = System.Drawing.Color.Transparent
        Me.lblOffset5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOffset5.Location = New System.Drawing.Point(251, 133)
        Me.lblOffset5.Name = "lblOffset5"
        Me.lblOffset5.Size = New System.Drawing.Size(68, 18)
        Me.lblOffset5.TabIndex = 29
        'lblCalc5
        Me.lblCalc5.AutoEllipsis = True
        Me.lblCalc5.BackColor = System.Drawing.Color.Transparent
        Me.lblCalc5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCalc5.Location = New System.Drawing.Point(463, 133)
        Me.lblCalc5.Name = "lblCalc5"
        Me.lblCalc5.Size = New System.Drawing.Size(125, 18)
        Me.lblCalc5.TabIndex = 28
        'lblRaw5
        Me.lblRaw5.AutoEllipsis = True
        Me.lblRaw5.BackColor = System.Drawing.Color.Transparent
        Me.lblRaw5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRaw5.Location = New System.Drawing.Point(329, 133)
        Me.lblRaw5.Name = "lblRaw5"
        Me.lblRaw5.Size = New System.Drawing.Size(125, 18)
        Me.lblRaw5.TabIndex = 27
        'lblDescr5
        Me.lblDescr5.AutoEllipsis = True
        Me.lblDescr5.BackColor = System.Drawing.Color.Transparent
        Me.lblDescr5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescr5.Location = New System.Drawing.Point(9, 133)
        Me.lblDescr5.Name = "lblDescr5"
        Me.lblDescr5.Size = New System.Drawing.Size(229, 18)
        Me.lblDescr5.TabIndex = 26
        'lblOffset4
        Me.lblOffset4.AutoEllipsis = True
        Me.lblOffset4.BackColor = System.Drawing.Color.Transparent
        Me.lblOffset4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOffset4.Location = New System.Drawing.Point(251, 106)
        Me.lblOffset4.Name = "lblOffset4"
        Me.lblOffset4.Size = New System.Drawing.Size(68, 18)
        Me.lblOffset4.TabIndex = 25
        'lblCalc4
        Me.lblCalc4.AutoEllipsis = True
        Me.lblCalc4.BackColor = System.Drawing.Color.Transparent
        Me.lblCalc4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCalc4.Location = New System.Drawing.Point(463, 106)
        Me.lblCalc4.Name = "lblCalc4"
        Me.lblCalc4.Size = New System.Drawing.Size(125, 18)
        Me.lblCalc4.TabIndex = 24
        'lblRaw4
        Me.lblRaw4.AutoEllipsis = True
        Me.lblRaw4.BackColor = System.Drawing.Color.Transparent
        Me.lblRaw4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRaw4.Location = New System.Drawing.Point(329, 106)
        Me.lblRaw4.Name = "lblRaw4"
        Me.lblRaw4.Size = New System.Drawing.Size(125, 18)
        Me.lblRaw4.TabIndex = 23
        'lblDescr4
        Me.lblDescr4.AutoEllipsis = True
        Me.lblDescr4.BackColor = System.Drawing.Color.Transparent
        Me.lblDescr4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescr4.Location = New System.Drawing.Point(9, 106)
        Me.lblDescr4.Name = "lblDescr4"
        Me.lblDescr4.Size = New System.Drawing.Size(229, 18)
        Me.lblDescr4.TabIndex = 22
        'lblOffset3
        Me.lblOffset3.AutoEllipsis = True
        Me.lblOffset3.BackColor = System.Drawing.Color.Transparent
        Me.lblOffset3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOffset3.Location = New System.Drawing.Point(251, 78)
        Me.lblOffset3.Name = "lblOffset3"
        Me.lblOffset3.Size = New System.Drawing.Size(68, 18)
        Me.lblOffset3.TabIndex = 21
        'lblCalc3
        Me.lblCalc3.AutoEllipsis = True
        Me.lblCalc3.BackColor = System.Drawing.Color.Transparent
        Me.lblCalc3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCalc3.Location = New System.Drawing.Point(463, 78)
        Me.lblCalc3.Name = "lblCalc3"
        Me.lblCalc3.Size = New System.Drawing.Size(125, 18)
        Me.lblCalc3.TabIndex = 20
        'lblRaw3
        Me.lblRaw3.AutoEllipsis = True
        Me.lblRaw3.BackColor = System.Drawing.Color.Transparent
        Me.lblRaw3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRaw3.Location = New System.Drawing.Point(329, 78)
        Me.lblRaw3.Name = "lblRaw3"
        Me.lblRaw3.Size = New System.Drawing.Size(125, 18)
        Me.lblRaw3.TabIndex = 19
        'lblDescr3
        Me.lblDescr3.AutoEllipsis = True
        Me.lblDescr3.BackColor = System.Drawing.Color.Transparent
        Me.lblDescr3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescr3.Location = New System.Drawing.Point(9, 78)
        Me.lblDescr3.Name = "lblDescr3"
        Me.lblDescr3.Size = New System.Drawing.Size(229, 18)
        Me.lblDescr3.TabIndex = 18
        'lblOffset2
        Me.lblOffset2.AutoEllipsis = True
        Me.lblOffset2.BackColor = System.Drawing.Color.Transparent
        Me.lblOffset2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOffset2.Location = New System.Drawing.Point(251, 49)
        Me.lblOffset2.Name = "lblOffset2"
        Me.lblOffset2.Size = New System.Drawing.Size(68, 18)
        Me.lblOffset2.TabIndex = 17
        'lblCalc2
        Me.lblCalc2.AutoEllipsis = True
        Me.lblCalc2.BackColor = System.Drawing.Color.Transparent
        Me.lblCalc2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCalc2.Location = New System.Drawing.Point(463, 49)
        Me.lblCalc2.Name = "lblCalc2"
        Me.lblCalc2.Size = New System.Drawing.Size(125, 18)
        Me.lblCalc2.TabIndex = 16
        'lblRaw2
        Me.lblRaw2.AutoEllipsis = True
        Me.lblRaw2.BackColor = System.Drawing.Color.Transparent
        Me.lblRaw2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRaw2.Location = New System.Drawing.Point(329, 49)
        Me.lblRaw2.Name = "lblRaw2"
        Me.lblRaw2.Size = New System.Drawing.Size(125, 18)
        Me.lblRaw2.TabIndex = 15
        'lblDescr2
        Me.lblDescr2.AutoEllipsis = True
        Me.lblDescr2.BackColor = System.Drawing.Color.Transparent
        Me.lblDescr2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescr2.Location = New System.Drawing.Point(9, 49)
        Me.lblDescr2.Name = "lblDescr2"
        Me.lblDescr2.Size = New System.Drawing.Size(229, 18)
        Me.lblDescr2.TabIndex = 14
        'lblOffset1
        Me.lblOffset1.AutoEllipsis = True
        Me.lblOffset1.BackColor = System.Drawing.Color.Transparent
        Me.lblOffset1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOffset1.Location = New System.Drawing.Point(251, 21)
        Me.lblOffset1.Name = "lblOffset1"
        Me.lblOffset1.Size = New System.Drawing.Size(68, 18)
        Me.lblOffset1.TabIndex = 13
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(248, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 16)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Offset"
        'lblCalc1
        Me.lblCalc1.AutoEllipsis = True
        Me.lblCalc1.BackColor = System.Drawing.Color.Transparent
        Me.lblCalc1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCalc1.Location = New System.Drawing.Point(463, 21)
        Me.lblCalc1.Name = "lblCalc1"
        Me.lblCalc1.Size = New System.Drawing.Size(125, 18)
        Me.lblCalc1.TabIndex = 11
        'lblRaw1
        Me.lblRaw1.AutoEllipsis = True
        Me.lblRaw1.BackColor = System.Drawing.Color.Transparent
        Me.lblRaw1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRaw1.Location = New System.Drawing.Point(329, 21)
        Me.lblRaw1.Name = "lblRaw1"
        Me.lblRaw1.Size = New System.Drawing.Size(125, 18)
        Me.lblRaw1.TabIndex = 10
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(460, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(119, 16)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Calculated Data"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(326, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 16)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Raw Data"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 16)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Description"
        'lblDescr1
        Me.lblDescr1.AutoEllipsis = True
        Me.lblDescr1.BackColor = System.Drawing.Color.Transparent
        Me.lblDescr1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescr1.Location = New System.Drawing.Point(9, 21)
        Me.lblDescr1.Name = "lblDescr1"
        Me.lblDescr1.Size = New System.Drawing.Size(229, 18)
        Me.lblDescr1.TabIndex = 6
        'TabPageSend
        Me.TabPageSend.Controls.Add(Me.cbxCatSend2)
        Me.TabPageSend.Controls.Add(Me.cbxCatSend1)
        Me.TabPageSend.Controls.Add(Me.Label25)
        Me.TabPageSend.Controls.Add(Me.Label26)
        Me.TabPageSend.Controls.Add(Me.Label18)
        Me.TabPageSend.Controls.Add(Me.tbxSendData2)
        Me.TabPageSend.Controls.Add(Me.tbxBytesSend2)
        Me.TabPageSend.Controls.Add(Me.lblBytesSend2)
        Me.TabPageSend.Controls.Add(Me.cbxTypeSend2)
        Me.TabPageSend.Controls.Add(Me.tbxCalcSend2)
        Me.TabPageSend.Controls.Add(Me.Label20)
        Me.TabPageSend.Controls.Add(Me.Label21)
        Me.TabPageSend.Controls.Add(Me.cbxDescrSend2)
        Me.TabPageSend.Controls.Add(Me.Label22)
        Me.TabPageSend.Controls.Add(Me.tbxOffsetSend2)
        Me.TabPageSend.Controls.Add(Me.Label23)
        Me.TabPageSend.Controls.Add(Me.Label24)
        Me.TabPageSend.Controls.Add(Me.Label16)
        Me.TabPageSend.Controls.Add(Me.tbxSendData)
        Me.TabPageSend.Controls.Add(Me.btnSend)
        Me.TabPageSend.Controls.Add(Me.tbxBytesSend1)
        Me.TabPageSend.Controls.Add(Me.lblBytesSend1)
        Me.TabPageSend.Controls.Add(Me.cbxTypeSend1)
        Me.TabPageSend.Controls.Add(Me.tbxCalcSend1)
        Me.TabPageSend.Controls.Add(Me.Label10)
        Me.TabPageSend.Controls.Add(Me.Label12)
        Me.TabPageSend.Controls.Add(Me.cbxDescrSend1)
        Me.TabPageSend.Controls.Add(Me.Label13)
        Me.TabPageSend.Controls.Add(Me.tbxOffsetSend1)
        Me.TabPageSend.Controls.Add(Me.Label14)
        Me.TabPageSend.Controls.Add(Me.Label15)
        Me.TabPageSend.Location = New System.Drawing.Point(4, 25)
        Me.TabPageSend.Name = "TabPageSend"
        Me.TabPageSend.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSend.Size = New System.Drawing.Size(765, 307)
        Me.TabPageSend.TabIndex = 2
        Me.TabPageSend.Text = "Send Data"
        Me.TabPageSend.UseVisualStyleBackColor = True
        'cbxCatSend2
        Me.cbxCatSend2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCatSend2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxCatSend2.FormattingEnabled = True
        Me.cbxCatSend2.Location = New System.Drawing.Point(22, 145)
        Me.cbxCatSend2.Name = "cbxCatSend2"
        Me.cbxCatSend2.Size = New System.Drawing.Size(130, 24)
        Me.cbxCatSend2.Sorted = True
        Me.cbxCatSend2.TabIndex = 174
        'cbxCatSend1
        Me.cbxCatSend1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCatSend1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxCatSend1.FormattingEnabled = True
        Me.cbxCatSend1.Location = New System.Drawing.Point(22, 31)
        Me.cbxCatSend1.Name = "cbxCatSend1"
        Me.cbxCatSend1.Size = New System.Drawing.Size(130, 24)
        Me.cbxCatSend1.Sorted = True
        Me.cbxCatSend1.TabIndex = 0
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(3, 148)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(16, 16)
        Me.Label25.TabIndex = 189
        Me.Label25.Text = "2"
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(3, 34)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(16, 16)
        Me.Label26.TabIndex = 188
        Me.Label26.Text = "1"
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(579, 170)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 16)
        Me.Label18.TabIndex = 187
        Me.Label18.Text = "Send Value"
        'tbxSendData2
        Me.tbxSendData2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxSendData2.Location = New System.Drawing.Point(582, 189)
        Me.tbxSendData2.Name = "tbxSendData2"
        Me.tbxSendData2.Size = New System.Drawing.Size(100, 22)
        Me.tbxSendData2.TabIndex = 180
        'tbxBytesSend2
        Me.tbxBytesSend2.BackColor = System.Drawing.Color.White
        Me.tbxBytesSend2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxBytesSend2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxBytesSend2.Location = New System.Drawing.Point(716, 145)
        Me.tbxBytesSend2.Name = "tbxBytesSend2"
        Me.tbxBytesSend2.ReadOnly = True
        Me.tbxBytesSend2.Size = New System.Drawing.Size(44, 22)
        Me.tbxBytesSend2.TabIndex = 179
        Me.tbxBytesSend2.Visible = False
        'lblBytesSend2
        Me.lblBytesSend2.AutoSize = True
        Me.lblBytesSend2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBytesSend2.ForeColor = System.Drawing.Color.Black
        Me.lblBytesSend2.Location = New System.Drawing.Point(713, 126)
        Me.lblBytesSend2.Name = "lblBytesSend2"
        Me.lblBytesSend2.Size = New System.Drawing.Size(47, 16)
        Me.lblBytesSend2.TabIndex = 186
        Me.lblBytesSend2.Text = "Bytes"
        Me.lblBytesSend2.Visible = False
        'cbxTypeSend2
        Me.cbxTypeSend2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxTypeSend2.FormattingEnabled = True
        Me.cbxTypeSend2.Location = New System.Drawing.Point(636, 145)
        Me.cbxTypeSend2.Name = "cbxTypeSend2"
        Me.cbxTypeSend2.Size = New System.Drawing.Size(74, 24)
        Me.cbxTypeSend2.TabIndex = 178
        'tbxCalcSend2
        Me.tbxCalcSend2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCalcSend2.Location = New System.Drawing.Point(475, 145)
        Me.tbxCalcSend2.Name = "tbxCalcSend2"
        Me.tbxCalcSend2.Size = New System.Drawing.Size(155, 22)
        Me.tbxCalcSend2.TabIndex = 177
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(633, 126)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 16)
        Me.Label20.TabIndex = 185
        Me.Label20.Text = "DataType"
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(472, 126)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(85, 16)
        Me.Label21.TabIndex = 184
        Me.Label21.Text = "Calculation"
        'cbxDescrSend2
        Me.cbxDescrSend2.DropDownWidth = 350
        Me.cbxDescrSend2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDescrSend2.FormattingEnabled = True
        Me.cbxDescrSend2.Location = New System.Drawing.Point(156, 145)
        Me.cbxDescrSend2.MaxDropDownItems = 12
        Me.cbxDescrSend2.Name = "cbxDescrSend2"
        Me.cbxDescrSend2.Size = New System.Drawing.Size(248, 24)
        Me.cbxDescrSend2.Sorted = True
        Me.cbxDescrSend2.TabIndex = 175
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(19, 126)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(71, 16)
        Me.Label22.TabIndex = 183
        Me.Label22.Text = "Category"
        'tbxOffsetSend2
        Me.tbxOffsetSend2.BackColor = System.Drawing.Color.White
        Me.tbxOffsetSend2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxOffsetSend2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOffsetSend2.Location = New System.Drawing.Point(410, 145)
        Me.tbxOffsetSend2.Name = "tbxOffsetSend2"
        Me.tbxOffsetSend2.ReadOnly = True
        Me.tbxOffsetSend2.Size = New System.Drawing.Size(59, 22)
        Me.tbxOffsetSend2.TabIndex = 176
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(407, 126)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 16)
        Me.Label23.TabIndex = 182
        Me.Label23.Text = "Offset"
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(153, 126)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(87, 16)
        Me.Label24.TabIndex = 181
        Me.Label24.Text = "Description"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(579, 58)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 16)
        Me.Label16.TabIndex = 173
        Me.Label16.Text = "Send Value"
        'tbxSendData
        Me.tbxSendData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxSendData.Location = New System.Drawing.Point(582, 77)
        Me.tbxSendData.Name = "tbxSendData"
        Me.tbxSendData.Size = New System.Drawing.Size(100, 22)
        Me.tbxSendData.TabIndex = 6
        'btnSend
        Me.btnSend.Location = New System.Drawing.Point(673, 248)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(79, 28)
        Me.btnSend.TabIndex = 170
        Me.btnSend.Text = "&Send"
        Me.btnSend.UseVisualStyleBackColor = True
        'tbxBytesSend1
        Me.tbxBytesSend1.BackColor = System.Drawing.Color.White
        Me.tbxBytesSend1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxBytesSend1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxBytesSend1.Location = New System.Drawing.Point(716, 31)
        Me.tbxBytesSend1.Name = "tbxBytesSend1"
        Me.tbxBytesSend1.ReadOnly = True
        Me.tbxBytesSend1.Size = New System.Drawing.Size(44, 22)
        Me.tbxBytesSend1.TabIndex = 5
        Me.tbxBytesSend1.Visible = False
        'lblBytesSend1
        Me.lblBytesSend1.AutoSize = True
        Me.lblBytesSend1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBytesSend1.ForeColor = System.Drawing.Color.Black
        Me.lblBytesSend1.Location = New System.Drawing.Point(713, 12)
        Me.lblBytesSend1.Name = "lblBytesSend1"
        Me.lblBytesSend1.Size = New System.Drawing.Size(47, 16)
        Me.lblBytesSend1.TabIndex = 169
        Me.lblBytesSend1.Text = "Bytes"
        Me.lblBytesSend1.Visible = False
        'cbxTypeSend1
        Me.cbxTypeSend1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxTypeSend1.FormattingEnabled = True
        Me.cbxTypeSend1.Location = New System.Drawing.Point(636, 31)
        Me.cbxTypeSend1.Name = "cbxTypeSend1"
        Me.cbxTypeSend1.Size = New System.Drawing.Size(74, 24)
        Me.cbxTypeSend1.TabIndex = 4
        'tbxCalcSend1
        Me.tbxCalcSend1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCalcSend1.Location = New System.Drawing.Point(475, 31)
        Me.tbxCalcSend1.Name = "tbxCalcSend1"
        Me.tbxCalcSend1.Size = New System.Drawing.Size(155, 22)
        Me.tbxCalcSend1.TabIndex = 3
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(633, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 16)
        Me.Label10.TabIndex = 168
        Me.Label10.Text = "DataType"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(472, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 16)
        Me.Label12.TabIndex = 167
        Me.Label12.Text = "Calculation"
        'cbxDescrSend1
        Me.cbxDescrSend1.DropDownWidth = 350
        Me.cbxDescrSend1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDescrSend1.FormattingEnabled = True
        Me.cbxDescrSend1.Location = New System.Drawing.Point(156, 31)
        Me.cbxDescrSend1.MaxDropDownItems = 12
        Me.cbxDescrSend1.Name = "cbxDescrSend1"
        Me.cbxDescrSend1.Size = New System.Drawing.Size(248, 24)
        Me.cbxDescrSend1.Sorted = True
        Me.cbxDescrSend1.TabIndex = 1
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(19, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(71, 16)
        Me.Label13.TabIndex = 166
        Me.Label13.Text = "Category"
        'tbxOffsetSend1
        Me.tbxOffsetSend1.BackColor = System.Drawing.Color.White
        Me.tbxOffsetSend1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxOffsetSend1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOffsetSend1.Location = New System.Drawing.Point(410, 31)
        Me.tbxOffsetSend1.Name = "tbxOffsetSend1"
        Me.tbxOffsetSend1.ReadOnly = True
        Me.tbxOffsetSend1.Size = New System.Drawing.Size(59, 22)
        Me.tbxOffsetSend1.TabIndex = 2
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(407, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 16)
        Me.Label14.TabIndex = 165
        Me.Label14.Text = "Offset"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(153, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 16)
        Me.Label15.TabIndex = 164
        Me.Label15.Text = "Description"
        'PictureBox1
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(573, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(210, 51)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        'OpenFileDialog1
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Config Files | *.cfg"
        Me.OpenFileDialog1.Title = "Open Config File"
        'SaveFileDialog1
        Me.SaveFileDialog1.DefaultExt = "cfg"
        Me.SaveFileDialog1.FileName = "config"
        Me.SaveFileDialog1.Filter = "Config Files | *.cfg"
        Me.SaveFileDialog1.Title = "Save Config File"
        'CheckBox1
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(252, 28)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(124, 20)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.Text = "Keep on Top?"
        Me.CheckBox1.UseVisualStyleBackColor = True
        'lblDemo
        Me.lblDemo.AutoSize = True
        Me.lblDemo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblDemo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDemo.Location = New System.Drawing.Point(334, 0)
        Me.lblDemo.Name = "lblDemo"
        Me.lblDemo.Size = New System.Drawing.Size(198, 20)
        Me.lblDemo.TabIndex = 159
        Me.lblDemo.Text = "DEMO VERSION ONLY"
        Me.lblDemo.Visible = False
        'Label9
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(30, 376)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(741, 54)
        Me.Label9.TabIndex = 160
        Me.Label9.Text = resources.GetString("Label9.Text")
        'frmFSUIPC
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 430)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblDemo)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Enabled = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmFSUIPC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Monitor FSUIPC Data"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageSettings.ResumeLayout(False)
        Me.TabPageSettings.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabPageView.ResumeLayout(False)
        Me.TabPageView.PerformLayout()
        Me.TabPageSend.ResumeLayout(False)
        Me.TabPageSend.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
