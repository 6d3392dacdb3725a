<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.objSerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.tmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.tmrLED_RX = New System.Windows.Forms.Timer(Me.components)
        Me.tmrLED_TX = New System.Windows.Forms.Timer(Me.components)
        Me.tmrRXDelay = New System.Windows.Forms.Timer(Me.components)
        Me.mnuMenu = New System.Windows.Forms.MenuStrip()
        Me.MnuFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuCloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCOMPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.trmShowReport = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIconRX = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NotifyIconTX = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NotifyIconNO = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NotifyIconON = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NotifyIconTXRX = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NotifyIconTXRXonline = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tmrNotifyIcon = New System.Windows.Forms.Timer(Me.components)
        Me.lblLED_TX = New System.Windows.Forms.Label()
        Me.lblLED_RX = New System.Windows.Forms.Label()
        Me.lblStartScreenPrgName = New System.Windows.Forms.Label()
        Me.lblStartScreenPrgDescription = New System.Windows.Forms.Label()
        Me.tmrDeviceSearch = New System.Windows.Forms.Timer(Me.components)
        Me.lblCourierNew = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tmrBlankCommand = New System.Windows.Forms.Timer(Me.components)
        Me.picMainPA = New System.Windows.Forms.PictureBox()
        Me.picMainBo = New System.Windows.Forms.PictureBox()
        Me.picMain = New System.Windows.Forms.PictureBox()
        Me.picLED_RX = New System.Windows.Forms.PictureBox()
        Me.picLED_TX = New System.Windows.Forms.PictureBox()
        Me.mnuMenu.SuspendLayout()
        CType(Me.picMainPA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMainBo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLED_TX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'objSerialPort
        '
        Me.objSerialPort.BaudRate = 19200
        Me.objSerialPort.DtrEnable = True
        '
        'tmrDisplay
        '
        Me.tmrDisplay.Enabled = True
        '
        'tmrLED_RX
        '
        Me.tmrLED_RX.Tag = "0"
        '
        'tmrLED_TX
        '
        Me.tmrLED_TX.Tag = "0"
        '
        'tmrRXDelay
        '
        Me.tmrRXDelay.Enabled = True
        Me.tmrRXDelay.Tag = "0"
        '
        'mnuMenu
        '
        Me.mnuMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFileToolStripMenuItem, Me.MnuSettingsToolStripMenuItem, Me.MnuHelpToolStripMenuItem})
        Me.mnuMenu.Location = New System.Drawing.Point(0, 0)
        Me.mnuMenu.Name = "mnuMenu"
        Me.mnuMenu.Size = New System.Drawing.Size(675, 24)
        Me.mnuMenu.TabIndex = 14
        Me.mnuMenu.Text = "MenuStrip1"
        '
        'MnuFileToolStripMenuItem
        '
        Me.MnuFileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuLoadToolStripMenuItem, Me.ToolStripSeparator1, Me.MnuCloseToolStripMenuItem})
        Me.MnuFileToolStripMenuItem.Name = "MnuFileToolStripMenuItem"
        Me.MnuFileToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.MnuFileToolStripMenuItem.Text = "Datei"
        '
        'MnuLoadToolStripMenuItem
        '
        Me.MnuLoadToolStripMenuItem.Image = My.Resources.Resources.openHS
        Me.MnuLoadToolStripMenuItem.Name = "MnuLoadToolStripMenuItem"
        Me.MnuLoadToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MnuLoadToolStripMenuItem.ShowShortcutKeys = False
        Me.MnuLoadToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.MnuLoadToolStripMenuItem.Text = "Laden"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(117, 6)
        '
        'MnuCloseToolStripMenuItem
        '
        Me.MnuCloseToolStripMenuItem.Image = My.Resources.Resources.Close
        Me.MnuCloseToolStripMenuItem.Name = "MnuCloseToolStripMenuItem"
        Me.MnuCloseToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.MnuCloseToolStripMenuItem.Text = "Beenden"
        '
        'MnuSettingsToolStripMenuItem
        '
        Me.MnuSettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCOMPortToolStripMenuItem, Me.MnuLanguageToolStripMenuItem})
        Me.MnuSettingsToolStripMenuItem.Name = "MnuSettingsToolStripMenuItem"
        Me.MnuSettingsToolStripMenuItem.Size = New System.Drawing.Size(90, 20)
        Me.MnuSettingsToolStripMenuItem.Text = "Einstellungen"
        '
        'MnuCOMPortToolStripMenuItem
        '
        Me.MnuCOMPortToolStripMenuItem.Image = My.Resources.Resources.Port
        Me.MnuCOMPortToolStripMenuItem.Name = "MnuCOMPortToolStripMenuItem"
        Me.MnuCOMPortToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.MnuCOMPortToolStripMenuItem.Text = "Schnittstelle"
        '
        'MnuLanguageToolStripMenuItem
        '
        Me.MnuLanguageToolStripMenuItem.Image = My.Resources.Resources.Globe
        Me.MnuLanguageToolStripMenuItem.Name = "MnuLanguageToolStripMenuItem"
        Me.MnuLanguageToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.MnuLanguageToolStripMenuItem.Text = "Sprache"
        '
        'MnuHelpToolStripMenuItem
        '
        Me.MnuHelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInfoToolStripMenuItem})
        Me.MnuHelpToolStripMenuItem.Name = "MnuHelpToolStripMenuItem"
        Me.MnuHelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.MnuHelpToolStripMenuItem.Text = "Hilfe"
        '
        'MnuInfoToolStripMenuItem
        '
        Me.MnuInfoToolStripMenuItem.Image = My.Resources.Resources.Info
        Me.MnuInfoToolStripMenuItem.Name = "MnuInfoToolStripMenuItem"
        Me.MnuInfoToolStripMenuItem.Size = New System.Drawing.Size(95, 22)
        Me.MnuInfoToolStripMenuItem.Text = "Info"
        '
        'trmShowReport
        '
        Me.trmShowReport.Tag = "0"
        '
        'NotifyIconRX
        '
        Me.NotifyIconRX.Icon = CType(resources.GetObject("NotifyIconRX.Icon"), System.Drawing.Icon)
        Me.NotifyIconRX.Text = "NotifyIcon1"
        '
        'NotifyIconTX
        '
        Me.NotifyIconTX.Icon = CType(resources.GetObject("NotifyIconTX.Icon"), System.Drawing.Icon)
        Me.NotifyIconTX.Text = "NotifyIcon1"
        '
        'NotifyIconNO
        '
        Me.NotifyIconNO.Icon = CType(resources.GetObject("NotifyIconNO.Icon"), System.Drawing.Icon)
        Me.NotifyIconNO.Text = "NotifyIcon1"
        '
        'NotifyIconON
        '
        Me.NotifyIconON.Icon = CType(resources.GetObject("NotifyIconON.Icon"), System.Drawing.Icon)
        Me.NotifyIconON.Text = "NotifyIcon1"
        '
        'NotifyIconTXRX
        '
        Me.NotifyIconTXRX.Icon = CType(resources.GetObject("NotifyIconTXRX.Icon"), System.Drawing.Icon)
        Me.NotifyIconTXRX.Text = "NotifyIcon1"
        '
        'NotifyIconTXRXonline
        '
        Me.NotifyIconTXRXonline.Icon = CType(resources.GetObject("NotifyIconTXRXonline.Icon"), System.Drawing.Icon)
        Me.NotifyIconTXRXonline.Text = "NotifyIcon1"
        '
        'tmrNotifyIcon
        '
        Me.tmrNotifyIcon.Enabled = True
        '
        'lblLED_TX
        '
        Me.lblLED_TX.AutoSize = True
        Me.lblLED_TX.BackColor = System.Drawing.Color.Transparent
        Me.lblLED_TX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.lblLED_TX.Location = New System.Drawing.Point(57, 79)
        Me.lblLED_TX.Name = "lblLED_TX"
        Me.lblLED_TX.Size = New System.Drawing.Size(44, 13)
        Me.lblLED_TX.TabIndex = 17
        Me.lblLED_TX.Text = "Senden"
        '
        'lblLED_RX
        '
        Me.lblLED_RX.AutoSize = True
        Me.lblLED_RX.BackColor = System.Drawing.Color.Transparent
        Me.lblLED_RX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.lblLED_RX.Location = New System.Drawing.Point(57, 92)
        Me.lblLED_RX.Name = "lblLED_RX"
        Me.lblLED_RX.Size = New System.Drawing.Size(61, 13)
        Me.lblLED_RX.TabIndex = 18
        Me.lblLED_RX.Text = "Empfangen"
        '
        'lblStartScreenPrgName
        '
        Me.lblStartScreenPrgName.AutoSize = True
        Me.lblStartScreenPrgName.BackColor = System.Drawing.Color.Transparent
        Me.lblStartScreenPrgName.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartScreenPrgName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.lblStartScreenPrgName.Location = New System.Drawing.Point(28, 31)
        Me.lblStartScreenPrgName.Name = "lblStartScreenPrgName"
        Me.lblStartScreenPrgName.Size = New System.Drawing.Size(115, 29)
        Me.lblStartScreenPrgName.TabIndex = 19
        Me.lblStartScreenPrgName.Text = "DIAG 4.0"
        '
        'lblStartScreenPrgDescription
        '
        Me.lblStartScreenPrgDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblStartScreenPrgDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartScreenPrgDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.lblStartScreenPrgDescription.Location = New System.Drawing.Point(12, 390)
        Me.lblStartScreenPrgDescription.Name = "lblStartScreenPrgDescription"
        Me.lblStartScreenPrgDescription.Size = New System.Drawing.Size(371, 15)
        Me.lblStartScreenPrgDescription.TabIndex = 20
        Me.lblStartScreenPrgDescription.Text = "Diagnoseprogramm"
        Me.lblStartScreenPrgDescription.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tmrDeviceSearch
        '
        Me.tmrDeviceSearch.Enabled = True
        Me.tmrDeviceSearch.Interval = 750
        '
        'lblCourierNew
        '
        Me.lblCourierNew.AutoSize = True
        Me.lblCourierNew.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourierNew.Location = New System.Drawing.Point(632, 815)
        Me.lblCourierNew.Name = "lblCourierNew"
        Me.lblCourierNew.Size = New System.Drawing.Size(98, 15)
        Me.lblCourierNew.TabIndex = 21
        Me.lblCourierNew.Text = "lblCourierNew"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(1000, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 13)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "Position Label3. Don't move it!"
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(1000, 700)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 13)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Position Label2. Don't move it!"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(70, 700)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 13)
        Me.Label1.TabIndex = 117
        Me.Label1.Text = "Position Label1. Don't move it!"
        Me.Label1.Visible = False
        '
        'tmrBlankCommand
        '
        Me.tmrBlankCommand.Enabled = True
        Me.tmrBlankCommand.Interval = 1000
        '
        'picMainPA
        '
        Me.picMainPA.Image = My.Resources.Resources.Startscreen_FenveFen
        Me.picMainPA.Location = New System.Drawing.Point(454, 447)
        Me.picMainPA.Name = "picMainPA"
        Me.picMainPA.Size = New System.Drawing.Size(164, 106)
        Me.picMainPA.TabIndex = 122
        Me.picMainPA.TabStop = False
        '
        'picMainBo
        '
        Me.picMainBo.Image = My.Resources.Resources.Info_big
        Me.picMainBo.Location = New System.Drawing.Point(246, 447)
        Me.picMainBo.Name = "picMainBo"
        Me.picMainBo.Size = New System.Drawing.Size(164, 106)
        Me.picMainBo.TabIndex = 121
        Me.picMainBo.TabStop = False
        '
        'picMain
        '
        Me.picMain.Image = My.Resources.Resources.Startscreen2
        Me.picMain.Location = New System.Drawing.Point(33, 447)
        Me.picMain.Name = "picMain"
        Me.picMain.Size = New System.Drawing.Size(173, 107)
        Me.picMain.TabIndex = 120
        Me.picMain.TabStop = False
        '
        'picLED_RX
        '
        Me.picLED_RX.BackColor = System.Drawing.Color.White
        Me.picLED_RX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLED_RX.Location = New System.Drawing.Point(33, 91)
        Me.picLED_RX.Name = "picLED_RX"
        Me.picLED_RX.Size = New System.Drawing.Size(18, 10)
        Me.picLED_RX.TabIndex = 16
        Me.picLED_RX.TabStop = False
        Me.picLED_RX.Visible = False
        '
        'picLED_TX
        '
        Me.picLED_TX.BackColor = System.Drawing.Color.White
        Me.picLED_TX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLED_TX.Location = New System.Drawing.Point(33, 82)
        Me.picLED_TX.Name = "picLED_TX"
        Me.picLED_TX.Size = New System.Drawing.Size(18, 10)
        Me.picLED_TX.TabIndex = 15
        Me.picLED_TX.TabStop = False
        Me.picLED_TX.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(675, 417)
        Me.Controls.Add(Me.picMainPA)
        Me.Controls.Add(Me.picMainBo)
        Me.Controls.Add(Me.picMain)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblCourierNew)
        Me.Controls.Add(Me.lblStartScreenPrgDescription)
        Me.Controls.Add(Me.lblStartScreenPrgName)
        Me.Controls.Add(Me.lblLED_RX)
        Me.Controls.Add(Me.lblLED_TX)
        Me.Controls.Add(Me.picLED_RX)
        Me.Controls.Add(Me.picLED_TX)
        Me.Controls.Add(Me.mnuMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "frmMain"
        Me.mnuMenu.ResumeLayout(False)
        Me.mnuMenu.PerformLayout()
        CType(Me.picMainPA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMainBo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLED_TX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents objSerialPort As System.IO.Ports.SerialPort
    Friend WithEvents tmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents tmrLED_RX As System.Windows.Forms.Timer
    Friend WithEvents tmrLED_TX As System.Windows.Forms.Timer
    Friend WithEvents tmrRXDelay As System.Windows.Forms.Timer

    Friend WithEvents mnuMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuLoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuCloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuCOMPortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuLanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picLED_RX As System.Windows.Forms.PictureBox
    Friend WithEvents picLED_TX As System.Windows.Forms.PictureBox
    Friend WithEvents trmShowReport As System.Windows.Forms.Timer
    Friend WithEvents NotifyIconRX As System.Windows.Forms.NotifyIcon
    Friend WithEvents NotifyIconTX As System.Windows.Forms.NotifyIcon
    Friend WithEvents NotifyIconNO As System.Windows.Forms.NotifyIcon
    Friend WithEvents NotifyIconON As System.Windows.Forms.NotifyIcon
    Friend WithEvents NotifyIconTXRX As System.Windows.Forms.NotifyIcon
    Friend WithEvents NotifyIconTXRXonline As System.Windows.Forms.NotifyIcon
    Friend WithEvents tmrNotifyIcon As System.Windows.Forms.Timer
    Friend WithEvents lblLED_TX As System.Windows.Forms.Label
    Friend WithEvents lblLED_RX As System.Windows.Forms.Label
    Friend WithEvents lblStartScreenPrgName As System.Windows.Forms.Label
    Friend WithEvents lblStartScreenPrgDescription As System.Windows.Forms.Label
    Friend WithEvents tmrDeviceSearch As System.Windows.Forms.Timer
    Friend WithEvents lblCourierNew As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tmrBlankCommand As System.Windows.Forms.Timer
    Friend WithEvents picMain As System.Windows.Forms.PictureBox
    Friend WithEvents picMainBo As System.Windows.Forms.PictureBox
    Friend WithEvents picMainPA As System.Windows.Forms.PictureBox

End Class
