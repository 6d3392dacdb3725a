<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeviceSearch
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeviceSearch))
        Me.lstSerialsFound = New System.Windows.Forms.ListBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblLED_RX1 = New System.Windows.Forms.Label
        Me.tmrLED_RX = New System.Windows.Forms.Timer(Me.components)
        Me.lblSSerialsFoundLeg = New System.Windows.Forms.Label
        Me.lblDeviceCount = New System.Windows.Forms.Label
        Me.lblDeviceCountOut = New System.Windows.Forms.Label
        Me.picLED_RX = New System.Windows.Forms.PictureBox
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstSerialsFound
        '
        Me.lstSerialsFound.FormattingEnabled = True
        resources.ApplyResources(Me.lstSerialsFound, "lstSerialsFound")
        Me.lstSerialsFound.Name = "lstSerialsFound"
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblLED_RX1
        '
        resources.ApplyResources(Me.lblLED_RX1, "lblLED_RX1")
        Me.lblLED_RX1.Name = "lblLED_RX1"
        '
        'tmrLED_RX
        '
        Me.tmrLED_RX.Tag = "0"
        '
        'lblSSerialsFoundLeg
        '
        resources.ApplyResources(Me.lblSSerialsFoundLeg, "lblSSerialsFoundLeg")
        Me.lblSSerialsFoundLeg.Name = "lblSSerialsFoundLeg"
        '
        'lblDeviceCount
        '
        resources.ApplyResources(Me.lblDeviceCount, "lblDeviceCount")
        Me.lblDeviceCount.Name = "lblDeviceCount"
        '
        'lblDeviceCountOut
        '
        resources.ApplyResources(Me.lblDeviceCountOut, "lblDeviceCountOut")
        Me.lblDeviceCountOut.Name = "lblDeviceCountOut"
        '
        'picLED_RX
        '
        Me.picLED_RX.BackColor = System.Drawing.Color.White
        Me.picLED_RX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLED_RX, "picLED_RX")
        Me.picLED_RX.Name = "picLED_RX"
        Me.picLED_RX.TabStop = False
        '
        'frmDeviceSearch
        '
        Me.AcceptButton = Me.btnOK
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.lblDeviceCountOut)
        Me.Controls.Add(Me.lblDeviceCount)
        Me.Controls.Add(Me.lblSSerialsFoundLeg)
        Me.Controls.Add(Me.lblLED_RX1)
        Me.Controls.Add(Me.picLED_RX)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lstSerialsFound)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmDeviceSearch"
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstSerialsFound As System.Windows.Forms.ListBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    Friend WithEvents lblLED_RX1 As System.Windows.Forms.Label
    Friend WithEvents picLED_RX As System.Windows.Forms.PictureBox
    Friend WithEvents tmrLED_RX As System.Windows.Forms.Timer
    Friend WithEvents lblSSerialsFoundLeg As System.Windows.Forms.Label
    Friend WithEvents lblDeviceCount As System.Windows.Forms.Label
    Friend WithEvents lblDeviceCountOut As System.Windows.Forms.Label
End Class
