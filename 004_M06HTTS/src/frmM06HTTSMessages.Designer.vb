<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmM06HTTSMessages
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmM06HTTSMessages))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.fraMessagesLegend = New System.Windows.Forms.GroupBox()
        Me.lblErrValLegend = New System.Windows.Forms.Label()
        Me.lblErrSavLegend = New System.Windows.Forms.Label()
        Me.picErrValLegend = New System.Windows.Forms.PictureBox()
        Me.picErrSavLegend = New System.Windows.Forms.PictureBox()
        Me.lblErrActLegend = New System.Windows.Forms.Label()
        Me.picErrActLegend = New System.Windows.Forms.PictureBox()
        Me.lblLED_RX1 = New System.Windows.Forms.Label()
        Me.picLED_RX = New System.Windows.Forms.PictureBox()
        Me.tmrLED_RX = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMessagesLegend.SuspendLayout()
        CType(Me.picErrValLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrSavLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrActLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(2, 22)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(370, 710)
        Me.DataGridView1.TabIndex = 9
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(378, 22)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(355, 710)
        Me.DataGridView2.TabIndex = 10
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Location = New System.Drawing.Point(739, 22)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.Size = New System.Drawing.Size(355, 710)
        Me.DataGridView3.TabIndex = 11
        '
        'fraMessagesLegend
        '
        Me.fraMessagesLegend.Controls.Add(Me.lblErrValLegend)
        Me.fraMessagesLegend.Controls.Add(Me.lblErrSavLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrValLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrSavLegend)
        Me.fraMessagesLegend.Controls.Add(Me.lblErrActLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrActLegend)
        Me.fraMessagesLegend.Location = New System.Drawing.Point(162, 738)
        Me.fraMessagesLegend.Name = "fraMessagesLegend"
        Me.fraMessagesLegend.Size = New System.Drawing.Size(571, 48)
        Me.fraMessagesLegend.TabIndex = 87
        Me.fraMessagesLegend.TabStop = False
        Me.fraMessagesLegend.Text = "Legende"
        '
        'lblErrValLegend
        '
        Me.lblErrValLegend.AutoSize = True
        Me.lblErrValLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrValLegend.Location = New System.Drawing.Point(341, 21)
        Me.lblErrValLegend.Name = "lblErrValLegend"
        Me.lblErrValLegend.Size = New System.Drawing.Size(76, 13)
        Me.lblErrValLegend.TabIndex = 89
        Me.lblErrValLegend.Text = "Meldung gültig"
        '
        'lblErrSavLegend
        '
        Me.lblErrSavLegend.AutoSize = True
        Me.lblErrSavLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrSavLegend.Location = New System.Drawing.Point(191, 21)
        Me.lblErrSavLegend.Name = "lblErrSavLegend"
        Me.lblErrSavLegend.Size = New System.Drawing.Size(106, 13)
        Me.lblErrSavLegend.TabIndex = 29
        Me.lblErrSavLegend.Text = "Meldung gespeichert"
        '
        'picErrValLegend
        '
        Me.picErrValLegend.BackColor = System.Drawing.Color.Aqua
        Me.picErrValLegend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrValLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrValLegend.Location = New System.Drawing.Point(309, 22)
        Me.picErrValLegend.Name = "picErrValLegend"
        Me.picErrValLegend.Size = New System.Drawing.Size(26, 10)
        Me.picErrValLegend.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrValLegend.TabIndex = 88
        Me.picErrValLegend.TabStop = False
        '
        'picErrSavLegend
        '
        Me.picErrSavLegend.BackColor = System.Drawing.Color.Orange
        Me.picErrSavLegend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrSavLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrSavLegend.Location = New System.Drawing.Point(159, 22)
        Me.picErrSavLegend.Name = "picErrSavLegend"
        Me.picErrSavLegend.Size = New System.Drawing.Size(26, 10)
        Me.picErrSavLegend.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrSavLegend.TabIndex = 28
        Me.picErrSavLegend.TabStop = False
        '
        'lblErrActLegend
        '
        Me.lblErrActLegend.AutoSize = True
        Me.lblErrActLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrActLegend.Location = New System.Drawing.Point(41, 21)
        Me.lblErrActLegend.Name = "lblErrActLegend"
        Me.lblErrActLegend.Size = New System.Drawing.Size(85, 13)
        Me.lblErrActLegend.TabIndex = 27
        Me.lblErrActLegend.Text = "Meldung liegt an"
        '
        'picErrActLegend
        '
        Me.picErrActLegend.BackColor = System.Drawing.Color.Yellow
        Me.picErrActLegend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrActLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrActLegend.Location = New System.Drawing.Point(9, 22)
        Me.picErrActLegend.Name = "picErrActLegend"
        Me.picErrActLegend.Size = New System.Drawing.Size(26, 10)
        Me.picErrActLegend.TabIndex = 26
        Me.picErrActLegend.TabStop = False
        '
        'lblLED_RX1
        '
        Me.lblLED_RX1.AutoSize = True
        Me.lblLED_RX1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLED_RX1.Location = New System.Drawing.Point(44, 758)
        Me.lblLED_RX1.Name = "lblLED_RX1"
        Me.lblLED_RX1.Size = New System.Drawing.Size(49, 13)
        Me.lblLED_RX1.TabIndex = 86
        Me.lblLED_RX1.Text = "Empfang"
        '
        'picLED_RX
        '
        Me.picLED_RX.BackColor = System.Drawing.Color.White
        Me.picLED_RX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLED_RX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLED_RX.Location = New System.Drawing.Point(12, 760)
        Me.picLED_RX.Name = "picLED_RX"
        Me.picLED_RX.Size = New System.Drawing.Size(26, 10)
        Me.picLED_RX.TabIndex = 85
        Me.picLED_RX.TabStop = False
        '
        'tmrLED_RX
        '
        Me.tmrLED_RX.Tag = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(-1, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(206, 13)
        Me.Label1.TabIndex = 88
        Me.Label1.Text = "Ausführliche Meldungen, Anschlussplatine"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(375, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(205, 13)
        Me.Label2.TabIndex = 89
        Me.Label2.Text = "Ausführliche Meldungen, Detektormodul 1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(736, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(205, 13)
        Me.Label3.TabIndex = 90
        Me.Label3.Text = "Ausführliche Meldungen, Detektormodul 2"
        '
        'frmM06HTTSMessages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1099, 792)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.fraMessagesLegend)
        Me.Controls.Add(Me.lblLED_RX1)
        Me.Controls.Add(Me.picLED_RX)
        Me.Controls.Add(Me.DataGridView3)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmM06HTTSMessages"
        Me.Text = "frmM19HLSMessages"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMessagesLegend.ResumeLayout(False)
        Me.fraMessagesLegend.PerformLayout()
        CType(Me.picErrValLegend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrSavLegend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrActLegend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents fraMessagesLegend As System.Windows.Forms.GroupBox
    Friend WithEvents lblErrSavLegend As System.Windows.Forms.Label
    Friend WithEvents picErrSavLegend As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrActLegend As System.Windows.Forms.Label
    Friend WithEvents picErrActLegend As System.Windows.Forms.PictureBox
    Friend WithEvents lblLED_RX1 As System.Windows.Forms.Label
    Friend WithEvents picLED_RX As System.Windows.Forms.PictureBox
    Friend WithEvents tmrLED_RX As System.Windows.Forms.Timer
    Friend WithEvents lblErrValLegend As System.Windows.Forms.Label
    Friend WithEvents picErrValLegend As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
