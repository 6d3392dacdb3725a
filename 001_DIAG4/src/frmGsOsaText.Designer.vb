<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGsOsaText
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
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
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
        Me.SuspendLayout()
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "1-43"
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.AutoScroll = True
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.Label1.AutoSize = True
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Switching threshold"
        Me.TableLayoutPanel1.Controls.Add(Me.Label1)
        Me.Label3.AutoSize = True
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Manufacturing date"
        Me.TableLayoutPanel1.Controls.Add(Me.Label3)
        Me.Label4.AutoSize = True
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Proof test - important note"
        Me.TableLayoutPanel1.Controls.Add(Me.Label4)
        Me.Label5.AutoSize = True
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "During the proof test the alarm and signal relays of the device switch. Inform or disable all connected controls (e.g. the fire panel) before you start."
        Me.TableLayoutPanel1.Controls.Add(Me.Label5)
        Me.Label6.AutoSize = True
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "You need a test gas whose oxygen concentration lies below the switching threshold of the device."
        Me.TableLayoutPanel1.Controls.Add(Me.Label6)
        Me.Label7.AutoSize = True
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Follow the instructions in the operating manual of the device."
        Me.TableLayoutPanel1.Controls.Add(Me.Label7)
        Me.Label8.AutoSize = True
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Please enter your name before starting the proof test (at least 4 characters)."
        Me.TableLayoutPanel1.Controls.Add(Me.Label8)
        Me.Label9.AutoSize = True
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Please enter the oxygen concentration of the test gas."
        Me.TableLayoutPanel1.Controls.Add(Me.Label9)
        Me.Label10.AutoSize = True
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "The oxygen concentration of the test gas must be below the switching threshold."
        Me.TableLayoutPanel1.Controls.Add(Me.Label10)
        Me.Label11.AutoSize = True
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "The sensor is not ready for the proof test because an alarm is active."
        Me.TableLayoutPanel1.Controls.Add(Me.Label11)
        Me.Label12.AutoSize = True
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "The sensor is not ready for the proof test because a fault is active."
        Me.TableLayoutPanel1.Controls.Add(Me.Label12)
        Me.Label13.AutoSize = True
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "The sensor is not ready for the proof test (not in normal operation)."
        Me.TableLayoutPanel1.Controls.Add(Me.Label13)
        Me.Label14.AutoSize = True
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "The oxygen level measured by the sensor must be at least 2 Vol% above the concentration of the test gas."
        Me.TableLayoutPanel1.Controls.Add(Me.Label14)
        Me.Label15.AutoSize = True
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Cannot start the proof test"
        Me.TableLayoutPanel1.Controls.Add(Me.Label15)
        Me.Label16.AutoSize = True
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "The proof test protocol has not been created yet."
        Me.TableLayoutPanel1.Controls.Add(Me.Label16)
        Me.Label17.AutoSize = True
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Do you really want to restart the proof test?"
        Me.TableLayoutPanel1.Controls.Add(Me.Label17)
        Me.Label18.AutoSize = True
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Do you really want to close the proof test?"
        Me.TableLayoutPanel1.Controls.Add(Me.Label18)
        Me.Label19.AutoSize = True
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Error"
        Me.TableLayoutPanel1.Controls.Add(Me.Label19)
        Me.Label20.AutoSize = True
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Too many measured values: the data memory is full. The proof test has been aborted."
        Me.TableLayoutPanel1.Controls.Add(Me.Label20)
        Me.Label21.AutoSize = True
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "A fault occurred during the proof test. The proof test has been aborted."
        Me.TableLayoutPanel1.Controls.Add(Me.Label21)
        Me.Label22.AutoSize = True
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "The oxygen level has risen instead of falling. The proof test has been aborted."
        Me.TableLayoutPanel1.Controls.Add(Me.Label22)
        Me.Label23.AutoSize = True
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "The oxygen level rose again before it reached its minimum. The proof test has been aborted."
        Me.TableLayoutPanel1.Controls.Add(Me.Label23)
        Me.Label24.AutoSize = True
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "The measured values are not plausible. The proof test could not be evaluated."
        Me.TableLayoutPanel1.Controls.Add(Me.Label24)
        Me.Label25.AutoSize = True
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "An error occurred while evaluating the proof test."
        Me.TableLayoutPanel1.Controls.Add(Me.Label25)
        Me.Label26.AutoSize = True
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Proof test completed"
        Me.TableLayoutPanel1.Controls.Add(Me.Label26)
        Me.Label27.AutoSize = True
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "The measurement of the proof test is complete."
        Me.TableLayoutPanel1.Controls.Add(Me.Label27)
        Me.Label28.AutoSize = True
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Close the test gas valve and remove the hose from the sensor."
        Me.TableLayoutPanel1.Controls.Add(Me.Label28)
        Me.Label29.AutoSize = True
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Wait until the oxygen level has returned to its normal value."
        Me.TableLayoutPanel1.Controls.Add(Me.Label29)
        Me.Label30.AutoSize = True
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Make sure that the alarm and signal relays have switched back."
        Me.TableLayoutPanel1.Controls.Add(Me.Label30)
        Me.Label31.AutoSize = True
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Reset the stored messages on the device if necessary."
        Me.TableLayoutPanel1.Controls.Add(Me.Label31)
        Me.Label32.AutoSize = True
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Enable the connected controls again (e.g. the fire panel)."
        Me.TableLayoutPanel1.Controls.Add(Me.Label32)
        Me.Label33.AutoSize = True
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "Create the proof test protocol before you close this window."
        Me.TableLayoutPanel1.Controls.Add(Me.Label33)
        Me.Label34.AutoSize = True
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "No data received - time-out. The proof test has been reset."
        Me.TableLayoutPanel1.Controls.Add(Me.Label34)
        Me.Label35.AutoSize = True
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Relay states"
        Me.TableLayoutPanel1.Controls.Add(Me.Label35)
        Me.Label36.AutoSize = True
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "Note"
        Me.TableLayoutPanel1.Controls.Add(Me.Label36)
        Me.Label37.AutoSize = True
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "Prepare the proof test as follows:"
        Me.TableLayoutPanel1.Controls.Add(Me.Label37)
        Me.Label38.AutoSize = True
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "1. Connect the test gas hose to the test adapter of the sensor, but do not open the valve yet."
        Me.TableLayoutPanel1.Controls.Add(Me.Label38)
        Me.Label39.AutoSize = True
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "2. Click OK. The program waits until the oxygen level is stable."
        Me.TableLayoutPanel1.Controls.Add(Me.Label39)
        Me.Label40.AutoSize = True
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "3. When asked, open the test gas valve. The oxygen level must fall below the switching threshold."
        Me.TableLayoutPanel1.Controls.Add(Me.Label40)
        Me.Label41.AutoSize = True
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "4. Keep the gas flowing until the settling time has elapsed."
        Me.TableLayoutPanel1.Controls.Add(Me.Label41)
        Me.Label42.AutoSize = True
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "5. Do not change the device or the gas flow during the test."
        Me.TableLayoutPanel1.Controls.Add(Me.Label42)
        Me.Label43.AutoSize = True
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "At the end, the sensor tolerance, the T90 response time and the relay states are shown."
        Me.TableLayoutPanel1.Controls.Add(Me.Label43)
        Me.ClientSize = New System.Drawing.Size(600, 500)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmGsOsaText"
        Me.Text = "frmGsOsaText"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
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
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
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

End Class
