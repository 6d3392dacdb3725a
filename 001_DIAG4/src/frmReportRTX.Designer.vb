<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportRTX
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlReport = New System.Windows.Forms.Panel()
        Me.picReport = New System.Windows.Forms.PictureBox()
        Me.pnlReport.SuspendLayout()
        CType(Me.picReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlReport
        '
        Me.pnlReport.AutoScroll = True
        Me.pnlReport.BackColor = System.Drawing.Color.White
        Me.pnlReport.Controls.Add(Me.picReport)
        Me.pnlReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlReport.Location = New System.Drawing.Point(0, 0)
        Me.pnlReport.Name = "pnlReport"
        Me.pnlReport.Size = New System.Drawing.Size(740, 640)
        Me.pnlReport.TabIndex = 0
        '
        'picReport
        '
        Me.picReport.Location = New System.Drawing.Point(0, 0)
        Me.picReport.Name = "picReport"
        Me.picReport.Size = New System.Drawing.Size(100, 100)
        Me.picReport.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picReport.TabIndex = 0
        Me.picReport.TabStop = False
        '
        'frmReportRTX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 640)
        Me.Controls.Add(Me.pnlReport)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmReportRTX"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmReportRTX"
        Me.pnlReport.ResumeLayout(False)
        Me.pnlReport.PerformLayout()
        CType(Me.picReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlReport As System.Windows.Forms.Panel
    Friend WithEvents picReport As System.Windows.Forms.PictureBox
End Class
