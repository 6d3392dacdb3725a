<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialogLanguage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDialogLanguage))
        Me.fralanguage = New System.Windows.Forms.GroupBox()
        Me.PictureBox04na = New System.Windows.Forms.PictureBox()
        Me.PictureBox04 = New System.Windows.Forms.PictureBox()
        Me.optLanguage04 = New System.Windows.Forms.RadioButton()
        Me.PictureBox05na = New System.Windows.Forms.PictureBox()
        Me.optLanguage05 = New System.Windows.Forms.RadioButton()
        Me.PictureBox05 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15na = New System.Windows.Forms.PictureBox()
        Me.PictureBox03na = New System.Windows.Forms.PictureBox()
        Me.PictureBox02na = New System.Windows.Forms.PictureBox()
        Me.optLanguage15 = New System.Windows.Forms.RadioButton()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.optLanguage03 = New System.Windows.Forms.RadioButton()
        Me.PictureBox03 = New System.Windows.Forms.PictureBox()
        Me.PictureBox02 = New System.Windows.Forms.PictureBox()
        Me.PictureBox01 = New System.Windows.Forms.PictureBox()
        Me.optLanguage02 = New System.Windows.Forms.RadioButton()
        Me.optLanguage01 = New System.Windows.Forms.RadioButton()
        Me.optLanguage00 = New System.Windows.Forms.RadioButton()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.fralanguage.SuspendLayout()
        CType(Me.PictureBox04na, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox05na, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15na, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox03na, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox02na, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fralanguage
        '
        Me.fralanguage.Controls.Add(Me.PictureBox04na)
        Me.fralanguage.Controls.Add(Me.PictureBox04)
        Me.fralanguage.Controls.Add(Me.optLanguage04)
        Me.fralanguage.Controls.Add(Me.PictureBox05na)
        Me.fralanguage.Controls.Add(Me.optLanguage05)
        Me.fralanguage.Controls.Add(Me.PictureBox05)
        Me.fralanguage.Controls.Add(Me.PictureBox15na)
        Me.fralanguage.Controls.Add(Me.PictureBox03na)
        Me.fralanguage.Controls.Add(Me.PictureBox02na)
        Me.fralanguage.Controls.Add(Me.optLanguage15)
        Me.fralanguage.Controls.Add(Me.PictureBox15)
        Me.fralanguage.Controls.Add(Me.optLanguage03)
        Me.fralanguage.Controls.Add(Me.PictureBox03)
        Me.fralanguage.Controls.Add(Me.PictureBox02)
        Me.fralanguage.Controls.Add(Me.PictureBox01)
        Me.fralanguage.Controls.Add(Me.optLanguage02)
        Me.fralanguage.Controls.Add(Me.optLanguage01)
        Me.fralanguage.Controls.Add(Me.optLanguage00)
        Me.fralanguage.Location = New System.Drawing.Point(12, 12)
        Me.fralanguage.Name = "fralanguage"
        Me.fralanguage.Size = New System.Drawing.Size(262, 206)
        Me.fralanguage.TabIndex = 1
        Me.fralanguage.TabStop = False
        '
        'PictureBox04na
        '
        Me.PictureBox04na.Image = My.Resources.Resources.FLG2POLna
        Me.PictureBox04na.Location = New System.Drawing.Point(43, 206)
        Me.PictureBox04na.Name = "PictureBox04na"
        Me.PictureBox04na.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox04na.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox04na.TabIndex = 129
        Me.PictureBox04na.TabStop = False
        Me.PictureBox04na.Visible = False
        '
        'PictureBox04
        '
        Me.PictureBox04.Image = My.Resources.Resources.FLG2POL
        Me.PictureBox04.Location = New System.Drawing.Point(81, 206)
        Me.PictureBox04.Name = "PictureBox04"
        Me.PictureBox04.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox04.TabIndex = 128
        Me.PictureBox04.TabStop = False
        Me.PictureBox04.Visible = False
        '
        'optLanguage04
        '
        Me.optLanguage04.AutoSize = True
        Me.optLanguage04.Location = New System.Drawing.Point(123, 214)
        Me.optLanguage04.Name = "optLanguage04"
        Me.optLanguage04.Size = New System.Drawing.Size(59, 17)
        Me.optLanguage04.TabIndex = 127
        Me.optLanguage04.TabStop = True
        Me.optLanguage04.Text = "Polskie"
        Me.optLanguage04.UseVisualStyleBackColor = True
        Me.optLanguage04.Visible = False
        '
        'PictureBox05na
        '
        Me.PictureBox05na.Image = My.Resources.Resources.FLGRUSna
        Me.PictureBox05na.Location = New System.Drawing.Point(43, 168)
        Me.PictureBox05na.Name = "PictureBox05na"
        Me.PictureBox05na.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox05na.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox05na.TabIndex = 126
        Me.PictureBox05na.TabStop = False
        Me.PictureBox05na.Visible = False
        '
        'optLanguage05
        '
        Me.optLanguage05.AutoSize = True
        Me.optLanguage05.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.optLanguage05.Location = New System.Drawing.Point(123, 176)
        Me.optLanguage05.Name = "optLanguage05"
        Me.optLanguage05.Size = New System.Drawing.Size(67, 17)
        Me.optLanguage05.TabIndex = 125
        Me.optLanguage05.TabStop = True
        Me.optLanguage05.Text = "Русский"
        Me.optLanguage05.UseVisualStyleBackColor = True
        '
        'PictureBox05
        '
        Me.PictureBox05.Image = My.Resources.Resources.FLGRUS
        Me.PictureBox05.Location = New System.Drawing.Point(81, 168)
        Me.PictureBox05.Name = "PictureBox05"
        Me.PictureBox05.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox05.TabIndex = 124
        Me.PictureBox05.TabStop = False
        '
        'PictureBox15na
        '
        Me.PictureBox15na.Image = My.Resources.Resources.FLGNETHma
        Me.PictureBox15na.Location = New System.Drawing.Point(43, 130)
        Me.PictureBox15na.Name = "PictureBox15na"
        Me.PictureBox15na.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox15na.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15na.TabIndex = 123
        Me.PictureBox15na.TabStop = False
        Me.PictureBox15na.Visible = False
        '
        'PictureBox03na
        '
        Me.PictureBox03na.Image = My.Resources.Resources.FLG2FRANna
        Me.PictureBox03na.Location = New System.Drawing.Point(43, 92)
        Me.PictureBox03na.Name = "PictureBox03na"
        Me.PictureBox03na.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox03na.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox03na.TabIndex = 122
        Me.PictureBox03na.TabStop = False
        Me.PictureBox03na.Visible = False
        '
        'PictureBox02na
        '
        Me.PictureBox02na.Image = My.Resources.Resources.FLG2UKna
        Me.PictureBox02na.Location = New System.Drawing.Point(43, 54)
        Me.PictureBox02na.Name = "PictureBox02na"
        Me.PictureBox02na.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox02na.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox02na.TabIndex = 121
        Me.PictureBox02na.TabStop = False
        Me.PictureBox02na.Visible = False
        '
        'optLanguage15
        '
        Me.optLanguage15.AutoSize = True
        Me.optLanguage15.Location = New System.Drawing.Point(123, 138)
        Me.optLanguage15.Name = "optLanguage15"
        Me.optLanguage15.Size = New System.Drawing.Size(79, 17)
        Me.optLanguage15.TabIndex = 120
        Me.optLanguage15.TabStop = True
        Me.optLanguage15.Text = "Nederlands"
        Me.optLanguage15.UseVisualStyleBackColor = True
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = My.Resources.Resources.FLGNETH
        Me.PictureBox15.Location = New System.Drawing.Point(81, 130)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 119
        Me.PictureBox15.TabStop = False
        '
        'optLanguage03
        '
        Me.optLanguage03.AutoSize = True
        Me.optLanguage03.Location = New System.Drawing.Point(123, 100)
        Me.optLanguage03.Name = "optLanguage03"
        Me.optLanguage03.Size = New System.Drawing.Size(65, 17)
        Me.optLanguage03.TabIndex = 107
        Me.optLanguage03.TabStop = True
        Me.optLanguage03.Text = "Français"
        Me.optLanguage03.UseVisualStyleBackColor = True
        '
        'PictureBox03
        '
        Me.PictureBox03.Image = My.Resources.Resources.FLG2FRAN
        Me.PictureBox03.Location = New System.Drawing.Point(81, 92)
        Me.PictureBox03.Name = "PictureBox03"
        Me.PictureBox03.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox03.TabIndex = 106
        Me.PictureBox03.TabStop = False
        '
        'PictureBox02
        '
        Me.PictureBox02.Image = My.Resources.Resources.FLG2UK
        Me.PictureBox02.Location = New System.Drawing.Point(81, 54)
        Me.PictureBox02.Name = "PictureBox02"
        Me.PictureBox02.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox02.TabIndex = 105
        Me.PictureBox02.TabStop = False
        '
        'PictureBox01
        '
        Me.PictureBox01.Image = My.Resources.Resources.FLG2GERM
        Me.PictureBox01.Location = New System.Drawing.Point(81, 16)
        Me.PictureBox01.Name = "PictureBox01"
        Me.PictureBox01.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox01.TabIndex = 104
        Me.PictureBox01.TabStop = False
        '
        'optLanguage02
        '
        Me.optLanguage02.AutoSize = True
        Me.optLanguage02.Location = New System.Drawing.Point(123, 62)
        Me.optLanguage02.Name = "optLanguage02"
        Me.optLanguage02.Size = New System.Drawing.Size(59, 17)
        Me.optLanguage02.TabIndex = 103
        Me.optLanguage02.TabStop = True
        Me.optLanguage02.Text = "English"
        Me.optLanguage02.UseVisualStyleBackColor = True
        '
        'optLanguage01
        '
        Me.optLanguage01.AutoSize = True
        Me.optLanguage01.Location = New System.Drawing.Point(123, 24)
        Me.optLanguage01.Name = "optLanguage01"
        Me.optLanguage01.Size = New System.Drawing.Size(65, 17)
        Me.optLanguage01.TabIndex = 102
        Me.optLanguage01.TabStop = True
        Me.optLanguage01.Text = "Deutsch"
        Me.optLanguage01.UseVisualStyleBackColor = True
        '
        'optLanguage00
        '
        Me.optLanguage00.AutoSize = True
        Me.optLanguage00.Location = New System.Drawing.Point(6, 246)
        Me.optLanguage00.Name = "optLanguage00"
        Me.optLanguage00.Size = New System.Drawing.Size(59, 17)
        Me.optLanguage00.TabIndex = 101
        Me.optLanguage00.TabStop = True
        Me.optLanguage00.Text = "System"
        Me.optLanguage00.UseVisualStyleBackColor = True
        Me.optLanguage00.Visible = False
        '
        'btnOK
        '
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(93, 226)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 25)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(25, 840)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 25)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmDialogLanguage
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(287, 256)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.fralanguage)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDialogLanguage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmDialogLanguage"
        Me.fralanguage.ResumeLayout(False)
        Me.fralanguage.PerformLayout()
        CType(Me.PictureBox04na, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox05na, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15na, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox03na, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox02na, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fralanguage As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox01 As System.Windows.Forms.PictureBox
    Friend WithEvents optLanguage02 As System.Windows.Forms.RadioButton
    Friend WithEvents optLanguage01 As System.Windows.Forms.RadioButton
    Friend WithEvents optLanguage00 As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents optLanguage03 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox03 As System.Windows.Forms.PictureBox
    Friend WithEvents optLanguage15 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15na As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox03na As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox02na As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox05na As System.Windows.Forms.PictureBox
    Friend WithEvents optLanguage05 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox04na As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox04 As System.Windows.Forms.PictureBox
    Friend WithEvents optLanguage04 As System.Windows.Forms.RadioButton
End Class
