<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialogInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDialogInfo))
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.lblDIAGInfo = New System.Windows.Forms.Label
        Me.lblDisplayInfo = New System.Windows.Forms.Label
        Me.picInfoScreenPA = New System.Windows.Forms.PictureBox
        Me.picInfoScreenBo = New System.Windows.Forms.PictureBox
        Me.picInfoScreen = New System.Windows.Forms.PictureBox
        CType(Me.picInfoScreenPA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInfoScreenBo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInfoScreen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(390, 352)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 25)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.Location = New System.Drawing.Point(24, 358)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(73, 13)
        Me.lblCopyright.TabIndex = 2
        Me.lblCopyright.Text = "lblCopyright"
        '
        'lblDIAGInfo
        '
        Me.lblDIAGInfo.AutoSize = True
        Me.lblDIAGInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDIAGInfo.Location = New System.Drawing.Point(24, 333)
        Me.lblDIAGInfo.Name = "lblDIAGInfo"
        Me.lblDIAGInfo.Size = New System.Drawing.Size(72, 13)
        Me.lblDIAGInfo.TabIndex = 3
        Me.lblDIAGInfo.Text = "lblDIAGInfo"
        '
        'lblDisplayInfo
        '
        Me.lblDisplayInfo.AutoSize = True
        Me.lblDisplayInfo.Location = New System.Drawing.Point(622, 532)
        Me.lblDisplayInfo.Name = "lblDisplayInfo"
        Me.lblDisplayInfo.Size = New System.Drawing.Size(69, 13)
        Me.lblDisplayInfo.TabIndex = 4
        Me.lblDisplayInfo.Text = "lblDisplayInfo"
        '
        'picInfoScreenPA
        '
        Me.picInfoScreenPA.Image = Global.DIAG4.My.Resources.Resources.InfocreenWhite_PA
        Me.picInfoScreenPA.Location = New System.Drawing.Point(422, 476)
        Me.picInfoScreenPA.Name = "picInfoScreenPA"
        Me.picInfoScreenPA.Size = New System.Drawing.Size(175, 129)
        Me.picInfoScreenPA.TabIndex = 7
        Me.picInfoScreenPA.TabStop = False
        '
        'picInfoScreenBo
        '
        Me.picInfoScreenBo.Image = Global.DIAG4.My.Resources.Resources.Info_big
        Me.picInfoScreenBo.Location = New System.Drawing.Point(219, 476)
        Me.picInfoScreenBo.Name = "picInfoScreenBo"
        Me.picInfoScreenBo.Size = New System.Drawing.Size(177, 129)
        Me.picInfoScreenBo.TabIndex = 6
        Me.picInfoScreenBo.TabStop = False
        '
        'picInfoScreen
        '
        Me.picInfoScreen.Image = Global.DIAG4.My.Resources.Resources.InfocreenWhite
        Me.picInfoScreen.Location = New System.Drawing.Point(12, 476)
        Me.picInfoScreen.Name = "picInfoScreen"
        Me.picInfoScreen.Size = New System.Drawing.Size(175, 129)
        Me.picInfoScreen.TabIndex = 5
        Me.picInfoScreen.TabStop = False
        '
        'frmDialogInfo
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(511, 391)
        Me.Controls.Add(Me.picInfoScreenPA)
        Me.Controls.Add(Me.picInfoScreenBo)
        Me.Controls.Add(Me.picInfoScreen)
        Me.Controls.Add(Me.lblDisplayInfo)
        Me.Controls.Add(Me.lblDIAGInfo)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.btnOK)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDialogInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmDialogInfo"
        CType(Me.picInfoScreenPA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInfoScreenBo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInfoScreen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblDIAGInfo As System.Windows.Forms.Label
    Friend WithEvents lblDisplayInfo As System.Windows.Forms.Label
    Friend WithEvents picInfoScreen As System.Windows.Forms.PictureBox
    Friend WithEvents picInfoScreenBo As System.Windows.Forms.PictureBox
    Friend WithEvents picInfoScreenPA As System.Windows.Forms.PictureBox
End Class
