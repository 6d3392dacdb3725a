<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLog
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLog))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnFolderChange = New System.Windows.Forms.Button()
        Me.lblFile = New System.Windows.Forms.Label()
        Me.btnFolder = New System.Windows.Forms.Button()
        Me.fraLoggerFunctions = New System.Windows.Forms.GroupBox()
        Me.lblRX = New System.Windows.Forms.Label()
        Me.btnPause = New System.Windows.Forms.Button()
        Me.btnRecord = New System.Windows.Forms.Button()
        Me.picLED_RX = New System.Windows.Forms.PictureBox()
        Me.chkFastLogging = New System.Windows.Forms.CheckBox()
        Me.tmrSaved = New System.Windows.Forms.Timer(Me.components)
        Me.tmrLED_RX = New System.Windows.Forms.Timer(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.fraLoggerFunctions.SuspendLayout()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(551, 262)
        Me.DataGridView1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.DataGridView1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.fraLoggerFunctions, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(557, 398)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnFolderChange)
        Me.GroupBox1.Controls.Add(Me.lblFile)
        Me.GroupBox1.Controls.Add(Me.btnFolder)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 271)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(551, 74)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Speicherort"
        '
        'btnFolderChange
        '
        Me.btnFolderChange.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnFolderChange.Location = New System.Drawing.Point(12, 41)
        Me.btnFolderChange.Name = "btnFolderChange"
        Me.btnFolderChange.Size = New System.Drawing.Size(171, 26)
        Me.btnFolderChange.TabIndex = 19
        Me.btnFolderChange.Text = "Anderen Speicherort festlegen"
        Me.btnFolderChange.UseVisualStyleBackColor = True
        '
        'lblFile
        '
        Me.lblFile.AutoSize = True
        Me.lblFile.BackColor = System.Drawing.SystemColors.Control
        Me.lblFile.Location = New System.Drawing.Point(9, 19)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(33, 13)
        Me.lblFile.TabIndex = 2
        Me.lblFile.Text = "lblFile"
        '
        'btnFolder
        '
        Me.btnFolder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnFolder.Location = New System.Drawing.Point(189, 41)
        Me.btnFolder.Name = "btnFolder"
        Me.btnFolder.Size = New System.Drawing.Size(171, 26)
        Me.btnFolder.TabIndex = 3
        Me.btnFolder.Text = "Speicherort anzeigen"
        Me.btnFolder.UseVisualStyleBackColor = True
        '
        'fraLoggerFunctions
        '
        Me.fraLoggerFunctions.Controls.Add(Me.lblRX)
        Me.fraLoggerFunctions.Controls.Add(Me.btnPause)
        Me.fraLoggerFunctions.Controls.Add(Me.btnRecord)
        Me.fraLoggerFunctions.Controls.Add(Me.picLED_RX)
        Me.fraLoggerFunctions.Controls.Add(Me.chkFastLogging)
        Me.fraLoggerFunctions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fraLoggerFunctions.Location = New System.Drawing.Point(3, 351)
        Me.fraLoggerFunctions.Name = "fraLoggerFunctions"
        Me.fraLoggerFunctions.Size = New System.Drawing.Size(551, 44)
        Me.fraLoggerFunctions.TabIndex = 3
        Me.fraLoggerFunctions.TabStop = False
        '
        'lblRX
        '
        Me.lblRX.AutoSize = True
        Me.lblRX.Location = New System.Drawing.Point(44, 20)
        Me.lblRX.Name = "lblRX"
        Me.lblRX.Size = New System.Drawing.Size(49, 13)
        Me.lblRX.TabIndex = 19
        Me.lblRX.Text = "Empfang"
        '
        'btnPause
        '
        Me.btnPause.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnPause.Location = New System.Drawing.Point(189, 12)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(77, 26)
        Me.btnPause.TabIndex = 1
        Me.btnPause.Text = "Pause"
        Me.btnPause.UseVisualStyleBackColor = True
        '
        'btnRecord
        '
        Me.btnRecord.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnRecord.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecord.Location = New System.Drawing.Point(283, 12)
        Me.btnRecord.Name = "btnRecord"
        Me.btnRecord.Size = New System.Drawing.Size(77, 26)
        Me.btnRecord.TabIndex = 0
        Me.btnRecord.Tag = "1"
        Me.btnRecord.Text = "Start"
        Me.btnRecord.UseVisualStyleBackColor = True
        '
        'picLED_RX
        '
        Me.picLED_RX.BackColor = System.Drawing.Color.White
        Me.picLED_RX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLED_RX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLED_RX.Location = New System.Drawing.Point(12, 22)
        Me.picLED_RX.Name = "picLED_RX"
        Me.picLED_RX.Size = New System.Drawing.Size(26, 10)
        Me.picLED_RX.TabIndex = 17
        Me.picLED_RX.TabStop = False
        '
        'chkFastLogging
        '
        Me.chkFastLogging.AutoSize = True
        Me.chkFastLogging.Location = New System.Drawing.Point(377, 19)
        Me.chkFastLogging.Name = "chkFastLogging"
        Me.chkFastLogging.Size = New System.Drawing.Size(141, 17)
        Me.chkFastLogging.TabIndex = 18
        Me.chkFastLogging.Text = "Schnellstes Log-Intervall"
        Me.chkFastLogging.UseVisualStyleBackColor = True
        Me.chkFastLogging.Visible = False
        '
        'tmrLED_RX
        '
        Me.tmrLED_RX.Tag = "0"
        '
        'frmLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(557, 398)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Logger"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.fraLoggerFunctions.ResumeLayout(False)
        Me.fraLoggerFunctions.PerformLayout()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents btnPause As System.Windows.Forms.Button
    Friend WithEvents btnRecord As System.Windows.Forms.Button
    Friend WithEvents tmrSaved As System.Windows.Forms.Timer
    Friend WithEvents btnFolder As System.Windows.Forms.Button
    Friend WithEvents tmrLED_RX As System.Windows.Forms.Timer
    Friend WithEvents picLED_RX As System.Windows.Forms.PictureBox
    Friend WithEvents chkFastLogging As System.Windows.Forms.CheckBox
    Friend WithEvents btnFolderChange As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblRX As System.Windows.Forms.Label
    Friend WithEvents fraLoggerFunctions As System.Windows.Forms.GroupBox
End Class
