<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainText
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "1-73"
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.AutoScroll = True
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.Label1.AutoSize = True
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Message"
        Me.TableLayoutPanel1.Controls.Add(Me.Label1)
        Me.Label2.AutoSize = True
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "File"
        Me.TableLayoutPanel1.Controls.Add(Me.Label2)
        Me.Label3.AutoSize = True
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Load"
        Me.TableLayoutPanel1.Controls.Add(Me.Label3)
        Me.Label4.AutoSize = True
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Close"
        Me.TableLayoutPanel1.Controls.Add(Me.Label4)
        Me.Label5.AutoSize = True
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Settings"
        Me.TableLayoutPanel1.Controls.Add(Me.Label5)
        Me.Label6.AutoSize = True
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Interface"
        Me.TableLayoutPanel1.Controls.Add(Me.Label6)
        Me.Label7.AutoSize = True
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Language"
        Me.TableLayoutPanel1.Controls.Add(Me.Label7)
        Me.Label8.AutoSize = True
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Help"
        Me.TableLayoutPanel1.Controls.Add(Me.Label8)
        Me.Label9.AutoSize = True
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Info"
        Me.TableLayoutPanel1.Controls.Add(Me.Label9)
        Me.Label10.AutoSize = True
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "OK"
        Me.TableLayoutPanel1.Controls.Add(Me.Label10)
        Me.Label11.AutoSize = True
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Save as"
        Me.TableLayoutPanel1.Controls.Add(Me.Label11)
        Me.Label12.AutoSize = True
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Report"
        Me.TableLayoutPanel1.Controls.Add(Me.Label12)
        Me.Label13.AutoSize = True
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Create"
        Me.TableLayoutPanel1.Controls.Add(Me.Label13)
        Me.Label14.AutoSize = True
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Diagnostic program"
        Me.TableLayoutPanel1.Controls.Add(Me.Label14)
        Me.Label16.AutoSize = True
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Temperature"
        Me.TableLayoutPanel1.Controls.Add(Me.Label16)
        Me.Label17.AutoSize = True
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "°C"
        Me.TableLayoutPanel1.Controls.Add(Me.Label17)
        Me.Label18.AutoSize = True
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "°F"
        Me.TableLayoutPanel1.Controls.Add(Me.Label18)
        Me.Label20.AutoSize = True
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "The file could not be saved."
        Me.TableLayoutPanel1.Controls.Add(Me.Label20)
        Me.Label21.AutoSize = True
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "The data has been saved to:"
        Me.TableLayoutPanel1.Controls.Add(Me.Label21)
        Me.Label22.AutoSize = True
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "s [seconds]"
        Me.TableLayoutPanel1.Controls.Add(Me.Label22)
        Me.Label23.AutoSize = True
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "h [hours]"
        Me.TableLayoutPanel1.Controls.Add(Me.Label23)
        Me.Label24.AutoSize = True
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Status"
        Me.TableLayoutPanel1.Controls.Add(Me.Label24)
        Me.Label25.AutoSize = True
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Messages"
        Me.TableLayoutPanel1.Controls.Add(Me.Label25)
        Me.Label26.AutoSize = True
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Comment lines for the report"
        Me.TableLayoutPanel1.Controls.Add(Me.Label26)
        Me.Label27.AutoSize = True
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "TX"
        Me.TableLayoutPanel1.Controls.Add(Me.Label27)
        Me.Label28.AutoSize = True
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "RX"
        Me.TableLayoutPanel1.Controls.Add(Me.Label28)
        Me.Label30.AutoSize = True
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "is not available. Printing failed."
        Me.TableLayoutPanel1.Controls.Add(Me.Label30)
        Me.Label31.AutoSize = True
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Printed on"
        Me.TableLayoutPanel1.Controls.Add(Me.Label31)
        Me.Label32.AutoSize = True
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Show logger"
        Me.TableLayoutPanel1.Controls.Add(Me.Label32)
        Me.Label33.AutoSize = True
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "Service"
        Me.TableLayoutPanel1.Controls.Add(Me.Label33)
        Me.Label34.AutoSize = True
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "Proof test"
        Me.TableLayoutPanel1.Controls.Add(Me.Label34)
        Me.Label35.AutoSize = True
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Not OK"
        Me.TableLayoutPanel1.Controls.Add(Me.Label35)
        Me.Label36.AutoSize = True
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "Vol%"
        Me.TableLayoutPanel1.Controls.Add(Me.Label36)
        Me.Label37.AutoSize = True
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "The file could not be loaded."
        Me.TableLayoutPanel1.Controls.Add(Me.Label37)
        Me.Label38.AutoSize = True
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "PROOF TEST PROTOCOL"
        Me.TableLayoutPanel1.Controls.Add(Me.Label38)
        Me.Label39.AutoSize = True
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "Created with"
        Me.TableLayoutPanel1.Controls.Add(Me.Label39)
        Me.Label40.AutoSize = True
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "Device data"
        Me.TableLayoutPanel1.Controls.Add(Me.Label40)
        Me.Label41.AutoSize = True
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "Test date"
        Me.TableLayoutPanel1.Controls.Add(Me.Label41)
        Me.Label42.AutoSize = True
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "Result"
        Me.TableLayoutPanel1.Controls.Add(Me.Label42)
        Me.Label43.AutoSize = True
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "A report is already open. Please close it first."
        Me.TableLayoutPanel1.Controls.Add(Me.Label43)
        Me.Label44.AutoSize = True
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "No help is available for this topic."
        Me.TableLayoutPanel1.Controls.Add(Me.Label44)
        Me.Label45.AutoSize = True
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "The interface (COM port) could not be opened or closed."
        Me.TableLayoutPanel1.Controls.Add(Me.Label45)
        Me.Label46.AutoSize = True
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "This device is not supported by this program version."
        Me.TableLayoutPanel1.Controls.Add(Me.Label46)
        Me.Label49.AutoSize = True
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "%/m"
        Me.TableLayoutPanel1.Controls.Add(Me.Label49)
        Me.Label50.AutoSize = True
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "%/ft"
        Me.TableLayoutPanel1.Controls.Add(Me.Label50)
        Me.Label51.AutoSize = True
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "m/s"
        Me.TableLayoutPanel1.Controls.Add(Me.Label51)
        Me.Label56.AutoSize = True
        Me.Label56.Name = "Label56"
        Me.Label56.Text = "V [volts]"
        Me.TableLayoutPanel1.Controls.Add(Me.Label56)
        Me.Label58.AutoSize = True
        Me.Label58.Name = "Label58"
        Me.Label58.Text = "invalid"
        Me.TableLayoutPanel1.Controls.Add(Me.Label58)
        Me.Label59.AutoSize = True
        Me.Label59.Name = "Label59"
        Me.Label59.Text = "On"
        Me.TableLayoutPanel1.Controls.Add(Me.Label59)
        Me.Label60.AutoSize = True
        Me.Label60.Name = "Label60"
        Me.Label60.Text = "Off"
        Me.TableLayoutPanel1.Controls.Add(Me.Label60)
        Me.Label61.AutoSize = True
        Me.Label61.Name = "Label61"
        Me.Label61.Text = "Units"
        Me.TableLayoutPanel1.Controls.Add(Me.Label61)
        Me.Label62.AutoSize = True
        Me.Label62.Name = "Label62"
        Me.Label62.Text = "Metric"
        Me.TableLayoutPanel1.Controls.Add(Me.Label62)
        Me.Label63.AutoSize = True
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "Imperial"
        Me.TableLayoutPanel1.Controls.Add(Me.Label63)
        Me.Label71.AutoSize = True
        Me.Label71.Name = "Label71"
        Me.Label71.Text = "min [minutes]"
        Me.TableLayoutPanel1.Controls.Add(Me.Label71)
        Me.Label73.AutoSize = True
        Me.Label73.Name = "Label73"
        Me.Label73.Text = "ft/s"
        Me.TableLayoutPanel1.Controls.Add(Me.Label73)
        Me.ClientSize = New System.Drawing.Size(600, 500)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmMainText"
        Me.Text = "frmMainText"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label

End Class
