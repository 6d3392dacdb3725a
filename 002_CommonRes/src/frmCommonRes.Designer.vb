<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCommonRes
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
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label0 = New System.Windows.Forms.Label()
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
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "0-79"
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.AutoScroll = True
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.Label0.AutoSize = True
        Me.Label0.Name = "Label0"
        Me.Label0.Text = "Common texts"
        Me.TableLayoutPanel1.Controls.Add(Me.Label0)
        Me.Label1.AutoSize = True
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Status"
        Me.TableLayoutPanel1.Controls.Add(Me.Label1)
        Me.Label2.AutoSize = True
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Messages"
        Me.TableLayoutPanel1.Controls.Add(Me.Label2)
        Me.Label3.AutoSize = True
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Settings"
        Me.TableLayoutPanel1.Controls.Add(Me.Label3)
        Me.Label4.AutoSize = True
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Smoke level"
        Me.TableLayoutPanel1.Controls.Add(Me.Label4)
        Me.Label5.AutoSize = True
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Main alarm"
        Me.TableLayoutPanel1.Controls.Add(Me.Label5)
        Me.Label6.AutoSize = True
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Pre-alarm"
        Me.TableLayoutPanel1.Controls.Add(Me.Label6)
        Me.Label7.AutoSize = True
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Info alarm"
        Me.TableLayoutPanel1.Controls.Add(Me.Label7)
        Me.Label8.AutoSize = True
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Device status"
        Me.TableLayoutPanel1.Controls.Add(Me.Label8)
        Me.Label9.AutoSize = True
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Power"
        Me.TableLayoutPanel1.Controls.Add(Me.Label9)
        Me.Label10.AutoSize = True
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Fault"
        Me.TableLayoutPanel1.Controls.Add(Me.Label10)
        Me.Label11.AutoSize = True
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Relay states"
        Me.TableLayoutPanel1.Controls.Add(Me.Label11)
        Me.Label12.AutoSize = True
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Alarm and fault"
        Me.TableLayoutPanel1.Controls.Add(Me.Label12)
        Me.Label13.AutoSize = True
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Reset"
        Me.TableLayoutPanel1.Controls.Add(Me.Label13)
        Me.Label14.AutoSize = True
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Temperature"
        Me.TableLayoutPanel1.Controls.Add(Me.Label14)
        Me.Label15.AutoSize = True
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Airflow temperature"
        Me.TableLayoutPanel1.Controls.Add(Me.Label15)
        Me.Label16.AutoSize = True
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Airflow"
        Me.TableLayoutPanel1.Controls.Add(Me.Label16)
        Me.Label17.AutoSize = True
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Max."
        Me.TableLayoutPanel1.Controls.Add(Me.Label17)
        Me.Label18.AutoSize = True
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Min."
        Me.TableLayoutPanel1.Controls.Add(Me.Label18)
        Me.Label19.AutoSize = True
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Target"
        Me.TableLayoutPanel1.Controls.Add(Me.Label19)
        Me.Label20.AutoSize = True
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Transmit"
        Me.TableLayoutPanel1.Controls.Add(Me.Label20)
        Me.Label21.AutoSize = True
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Receive"
        Me.TableLayoutPanel1.Controls.Add(Me.Label21)
        Me.Label22.AutoSize = True
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Received data invalid"
        Me.TableLayoutPanel1.Controls.Add(Me.Label22)
        Me.Label23.AutoSize = True
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Serial no."
        Me.TableLayoutPanel1.Controls.Add(Me.Label23)
        Me.Label24.AutoSize = True
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Software no."
        Me.TableLayoutPanel1.Controls.Add(Me.Label24)
        Me.Label25.AutoSize = True
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Parameter no."
        Me.TableLayoutPanel1.Controls.Add(Me.Label25)
        Me.Label26.AutoSize = True
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Messages"
        Me.TableLayoutPanel1.Controls.Add(Me.Label26)
        Me.Label27.AutoSize = True
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Status messages"
        Me.TableLayoutPanel1.Controls.Add(Me.Label27)
        Me.Label28.AutoSize = True
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Stored fault messages"
        Me.TableLayoutPanel1.Controls.Add(Me.Label28)
        Me.Label29.AutoSize = True
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Legend"
        Me.TableLayoutPanel1.Controls.Add(Me.Label29)
        Me.Label30.AutoSize = True
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Message active"
        Me.TableLayoutPanel1.Controls.Add(Me.Label30)
        Me.Label31.AutoSize = True
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Message stored"
        Me.TableLayoutPanel1.Controls.Add(Me.Label31)
        Me.Label32.AutoSize = True
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Detector module"
        Me.TableLayoutPanel1.Controls.Add(Me.Label32)
        Me.Label33.AutoSize = True
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "Sensitivity (main alarm)"
        Me.TableLayoutPanel1.Controls.Add(Me.Label33)
        Me.Label34.AutoSize = True
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "Alarm delay"
        Me.TableLayoutPanel1.Controls.Add(Me.Label34)
        Me.Label35.AutoSize = True
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Airflow range"
        Me.TableLayoutPanel1.Controls.Add(Me.Label35)
        Me.Label36.AutoSize = True
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "Fault delay"
        Me.TableLayoutPanel1.Controls.Add(Me.Label36)
        Me.Label37.AutoSize = True
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "Fault display latching"
        Me.TableLayoutPanel1.Controls.Add(Me.Label37)
        Me.Label38.AutoSize = True
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "Logic sensitivity"
        Me.TableLayoutPanel1.Controls.Add(Me.Label38)
        Me.Label39.AutoSize = True
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "Airflow init button"
        Me.TableLayoutPanel1.Controls.Add(Me.Label39)
        Me.Label40.AutoSize = True
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "Diagnostic LED"
        Me.TableLayoutPanel1.Controls.Add(Me.Label40)
        Me.Label41.AutoSize = True
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "Electrical connection"
        Me.TableLayoutPanel1.Controls.Add(Me.Label41)
        Me.Label42.AutoSize = True
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "Small"
        Me.TableLayoutPanel1.Controls.Add(Me.Label42)
        Me.Label43.AutoSize = True
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "Medium"
        Me.TableLayoutPanel1.Controls.Add(Me.Label43)
        Me.Label44.AutoSize = True
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "Large"
        Me.TableLayoutPanel1.Controls.Add(Me.Label44)
        Me.Label45.AutoSize = True
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "Very large"
        Me.TableLayoutPanel1.Controls.Add(Me.Label45)
        Me.Label46.AutoSize = True
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "Airflow too large"
        Me.TableLayoutPanel1.Controls.Add(Me.Label46)
        Me.Label47.AutoSize = True
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "Airflow too small"
        Me.TableLayoutPanel1.Controls.Add(Me.Label47)
        Me.Label48.AutoSize = True
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "Detector module fault"
        Me.TableLayoutPanel1.Controls.Add(Me.Label48)
        Me.Label49.AutoSize = True
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "Program fault"
        Me.TableLayoutPanel1.Controls.Add(Me.Label49)
        Me.Label50.AutoSize = True
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "Detector module dusty"
        Me.TableLayoutPanel1.Controls.Add(Me.Label50)
        Me.Label51.AutoSize = True
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "Air pressure out of range / potentiometer"
        Me.TableLayoutPanel1.Controls.Add(Me.Label51)
        Me.Label52.AutoSize = True
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "Airflow controller at limit"
        Me.TableLayoutPanel1.Controls.Add(Me.Label52)
        Me.Label53.AutoSize = True
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "Shutdown"
        Me.TableLayoutPanel1.Controls.Add(Me.Label53)
        Me.Label54.AutoSize = True
        Me.Label54.Name = "Label54"
        Me.Label54.Text = "Detector status"
        Me.TableLayoutPanel1.Controls.Add(Me.Label54)
        Me.Label55.AutoSize = True
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "Detector settings"
        Me.TableLayoutPanel1.Controls.Add(Me.Label55)
        Me.Label56.AutoSize = True
        Me.Label56.Name = "Label56"
        Me.Label56.Text = "Mainboard software no."
        Me.TableLayoutPanel1.Controls.Add(Me.Label56)
        Me.Label57.AutoSize = True
        Me.Label57.Name = "Label57"
        Me.Label57.Text = "Mainboard"
        Me.TableLayoutPanel1.Controls.Add(Me.Label57)
        Me.Label58.AutoSize = True
        Me.Label58.Name = "Label58"
        Me.Label58.Text = "Reset stored messages?"
        Me.TableLayoutPanel1.Controls.Add(Me.Label58)
        Me.Label59.AutoSize = True
        Me.Label59.Name = "Label59"
        Me.Label59.Text = "Communication fault"
        Me.TableLayoutPanel1.Controls.Add(Me.Label59)
        Me.Label60.AutoSize = True
        Me.Label60.Name = "Label60"
        Me.Label60.Text = "Common fault"
        Me.TableLayoutPanel1.Controls.Add(Me.Label60)
        Me.Label61.AutoSize = True
        Me.Label61.Name = "Label61"
        Me.Label61.Text = "Shutdown line fault"
        Me.TableLayoutPanel1.Controls.Add(Me.Label61)
        Me.Label62.AutoSize = True
        Me.Label62.Name = "Label62"
        Me.Label62.Text = "Detector state"
        Me.TableLayoutPanel1.Controls.Add(Me.Label62)
        Me.Label63.AutoSize = True
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "Oxygen level"
        Me.TableLayoutPanel1.Controls.Add(Me.Label63)
        Me.Label64.AutoSize = True
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "Normal operation"
        Me.TableLayoutPanel1.Controls.Add(Me.Label64)
        Me.Label65.AutoSize = True
        Me.Label65.Name = "Label65"
        Me.Label65.Text = "Heating up"
        Me.TableLayoutPanel1.Controls.Add(Me.Label65)
        Me.Label66.AutoSize = True
        Me.Label66.Name = "Label66"
        Me.Label66.Text = "Oxygen sensor"
        Me.TableLayoutPanel1.Controls.Add(Me.Label66)
        Me.Label67.AutoSize = True
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "O2 value out of range"
        Me.TableLayoutPanel1.Controls.Add(Me.Label67)
        Me.Label68.AutoSize = True
        Me.Label68.Name = "Label68"
        Me.Label68.Text = "Airflow measurement defective"
        Me.TableLayoutPanel1.Controls.Add(Me.Label68)
        Me.Label69.AutoSize = True
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "Yes"
        Me.TableLayoutPanel1.Controls.Add(Me.Label69)
        Me.Label70.AutoSize = True
        Me.Label70.Name = "Label70"
        Me.Label70.Text = "No"
        Me.TableLayoutPanel1.Controls.Add(Me.Label70)
        Me.Label71.AutoSize = True
        Me.Label71.Name = "Label71"
        Me.Label71.Text = "Detector"
        Me.TableLayoutPanel1.Controls.Add(Me.Label71)
        Me.Label72.AutoSize = True
        Me.Label72.Name = "Label72"
        Me.Label72.Text = "Out of range"
        Me.TableLayoutPanel1.Controls.Add(Me.Label72)
        Me.Label73.AutoSize = True
        Me.Label73.Name = "Label73"
        Me.Label73.Text = "Limit value exceeded"
        Me.TableLayoutPanel1.Controls.Add(Me.Label73)
        Me.Label74.AutoSize = True
        Me.Label74.Name = "Label74"
        Me.Label74.Text = "Signal"
        Me.TableLayoutPanel1.Controls.Add(Me.Label74)
        Me.Label75.AutoSize = True
        Me.Label75.Name = "Label75"
        Me.Label75.Text = "Initialization"
        Me.TableLayoutPanel1.Controls.Add(Me.Label75)
        Me.Label76.AutoSize = True
        Me.Label76.Name = "Label76"
        Me.Label76.Text = "Manufacturing"
        Me.TableLayoutPanel1.Controls.Add(Me.Label76)
        Me.Label77.AutoSize = True
        Me.Label77.Name = "Label77"
        Me.Label77.Text = "O2 measurement defective"
        Me.TableLayoutPanel1.Controls.Add(Me.Label77)
        Me.Label78.AutoSize = True
        Me.Label78.Name = "Label78"
        Me.Label78.Text = "Wrong switching threshold"
        Me.TableLayoutPanel1.Controls.Add(Me.Label78)
        Me.Label79.AutoSize = True
        Me.Label79.Name = "Label79"
        Me.Label79.Text = "Voltage out of range"
        Me.TableLayoutPanel1.Controls.Add(Me.Label79)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "80-159"
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel2)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.AutoScroll = True
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.Label80.AutoSize = True
        Me.Label80.Name = "Label80"
        Me.Label80.Text = "Temperature out of range"
        Me.TableLayoutPanel2.Controls.Add(Me.Label80)
        Me.Label81.AutoSize = True
        Me.Label81.Name = "Label81"
        Me.Label81.Text = "Sensor serial no."
        Me.TableLayoutPanel2.Controls.Add(Me.Label81)
        Me.Label82.AutoSize = True
        Me.Label82.Name = "Label82"
        Me.Label82.Text = "Relay states"
        Me.TableLayoutPanel2.Controls.Add(Me.Label82)
        Me.Label83.AutoSize = True
        Me.Label83.Name = "Label83"
        Me.Label83.Text = "Ready"
        Me.TableLayoutPanel2.Controls.Add(Me.Label83)
        Me.Label84.AutoSize = True
        Me.Label84.Name = "Label84"
        Me.Label84.Text = "Wrong sensitivity detector module"
        Me.TableLayoutPanel2.Controls.Add(Me.Label84)
        Me.Label85.AutoSize = True
        Me.Label85.Name = "Label85"
        Me.Label85.Text = "Wrong identifier detector module"
        Me.TableLayoutPanel2.Controls.Add(Me.Label85)
        Me.Label86.AutoSize = True
        Me.Label86.Name = "Label86"
        Me.Label86.Text = "Fault stored"
        Me.TableLayoutPanel2.Controls.Add(Me.Label86)
        Me.Label87.AutoSize = True
        Me.Label87.Name = "Label87"
        Me.Label87.Text = "m"
        Me.TableLayoutPanel2.Controls.Add(Me.Label87)
        Me.Label88.AutoSize = True
        Me.Label88.Name = "Label88"
        Me.Label88.Text = "ft"
        Me.TableLayoutPanel2.Controls.Add(Me.Label88)
        Me.Label89.AutoSize = True
        Me.Label89.Name = "Label89"
        Me.Label89.Text = "Room identification"
        Me.TableLayoutPanel2.Controls.Add(Me.Label89)
        Me.Label90.AutoSize = True
        Me.Label90.Name = "Label90"
        Me.Label90.Text = "Device"
        Me.TableLayoutPanel2.Controls.Add(Me.Label90)
        Me.Label91.AutoSize = True
        Me.Label91.Name = "Label91"
        Me.Label91.Text = "Device search"
        Me.TableLayoutPanel2.Controls.Add(Me.Label91)
        Me.Label92.AutoSize = True
        Me.Label92.Name = "Label92"
        Me.Label92.Text = "Searching for devices ..."
        Me.TableLayoutPanel2.Controls.Add(Me.Label92)
        Me.Label93.AutoSize = True
        Me.Label93.Name = "Label93"
        Me.Label93.Text = "Airflow initialization aborted"
        Me.TableLayoutPanel2.Controls.Add(Me.Label93)
        Me.Label94.AutoSize = True
        Me.Label94.Name = "Label94"
        Me.Label94.Text = "Airflow increased"
        Me.TableLayoutPanel2.Controls.Add(Me.Label94)
        Me.Label95.AutoSize = True
        Me.Label95.Name = "Label95"
        Me.Label95.Text = "Airflow decreased"
        Me.TableLayoutPanel2.Controls.Add(Me.Label95)
        Me.Label96.AutoSize = True
        Me.Label96.Name = "Label96"
        Me.Label96.Text = "Measuring chamber dusty"
        Me.TableLayoutPanel2.Controls.Add(Me.Label96)
        Me.Label97.AutoSize = True
        Me.Label97.Name = "Label97"
        Me.Label97.Text = "Detection unit fault"
        Me.TableLayoutPanel2.Controls.Add(Me.Label97)
        Me.Label98.AutoSize = True
        Me.Label98.Name = "Label98"
        Me.Label98.Text = "Fire panel interface defective"
        Me.TableLayoutPanel2.Controls.Add(Me.Label98)
        Me.Label99.AutoSize = True
        Me.Label99.Name = "Label99"
        Me.Label99.Text = "Redundancy fan on"
        Me.TableLayoutPanel2.Controls.Add(Me.Label99)
        Me.Label100.AutoSize = True
        Me.Label100.Name = "Label100"
        Me.Label100.Text = "Pre-alarm threshold"
        Me.TableLayoutPanel2.Controls.Add(Me.Label100)
        Me.Label101.AutoSize = True
        Me.Label101.Name = "Label101"
        Me.Label101.Text = "Cancel"
        Me.TableLayoutPanel2.Controls.Add(Me.Label101)
        Me.Label102.AutoSize = True
        Me.Label102.Name = "Label102"
        Me.Label102.Text = "Adjust"
        Me.TableLayoutPanel2.Controls.Add(Me.Label102)
        Me.Label103.AutoSize = True
        Me.Label103.Name = "Label103"
        Me.Label103.Text = "Standard"
        Me.TableLayoutPanel2.Controls.Add(Me.Label103)
        Me.Label104.AutoSize = True
        Me.Label104.Name = "Label104"
        Me.Label104.Text = "Apply"
        Me.TableLayoutPanel2.Controls.Add(Me.Label104)
        Me.Label105.AutoSize = True
        Me.Label105.Name = "Label105"
        Me.Label105.Text = "Height above sea level"
        Me.TableLayoutPanel2.Controls.Add(Me.Label105)
        Me.Label106.AutoSize = True
        Me.Label106.Name = "Label106"
        Me.Label106.Text = "Air pressure"
        Me.TableLayoutPanel2.Controls.Add(Me.Label106)
        Me.Label107.AutoSize = True
        Me.Label107.Name = "Label107"
        Me.Label107.Text = "hPa"
        Me.TableLayoutPanel2.Controls.Add(Me.Label107)
        Me.Label108.AutoSize = True
        Me.Label108.Name = "Label108"
        Me.Label108.Text = "Fan voltage"
        Me.TableLayoutPanel2.Controls.Add(Me.Label108)
        Me.Label109.AutoSize = True
        Me.Label109.Name = "Label109"
        Me.Label109.Text = "Airflow initialization active"
        Me.TableLayoutPanel2.Controls.Add(Me.Label109)
        Me.Label110.AutoSize = True
        Me.Label110.Name = "Label110"
        Me.Label110.Text = "Initialize"
        Me.TableLayoutPanel2.Controls.Add(Me.Label110)
        Me.Label111.AutoSize = True
        Me.Label111.Name = "Label111"
        Me.Label111.Text = "E"
        Me.TableLayoutPanel2.Controls.Add(Me.Label111)
        Me.Label112.AutoSize = True
        Me.Label112.Name = "Label112"
        Me.Label112.Text = "D"
        Me.TableLayoutPanel2.Controls.Add(Me.Label112)
        Me.Label113.AutoSize = True
        Me.Label113.Name = "Label113"
        Me.Label113.Text = "C"
        Me.TableLayoutPanel2.Controls.Add(Me.Label113)
        Me.Label114.AutoSize = True
        Me.Label114.Name = "Label114"
        Me.Label114.Text = "B"
        Me.TableLayoutPanel2.Controls.Add(Me.Label114)
        Me.Label115.AutoSize = True
        Me.Label115.Name = "Label115"
        Me.Label115.Text = "A"
        Me.TableLayoutPanel2.Controls.Add(Me.Label115)
        Me.Label116.AutoSize = True
        Me.Label116.Name = "Label116"
        Me.Label116.Text = "Number of sampling holes"
        Me.TableLayoutPanel2.Controls.Add(Me.Label116)
        Me.Label117.AutoSize = True
        Me.Label117.Name = "Label117"
        Me.Label117.Text = "Blow-out time"
        Me.TableLayoutPanel2.Controls.Add(Me.Label117)
        Me.Label118.AutoSize = True
        Me.Label118.Name = "Label118"
        Me.Label118.Text = "Blow-out fan"
        Me.TableLayoutPanel2.Controls.Add(Me.Label118)
        Me.Label119.AutoSize = True
        Me.Label119.Name = "Label119"
        Me.Label119.Text = "Intake fan"
        Me.TableLayoutPanel2.Controls.Add(Me.Label119)
        Me.Label120.AutoSize = True
        Me.Label120.Name = "Label120"
        Me.Label120.Text = "Preselection time"
        Me.TableLayoutPanel2.Controls.Add(Me.Label120)
        Me.Label121.AutoSize = True
        Me.Label121.Name = "Label121"
        Me.Label121.Text = "Determine transport time"
        Me.TableLayoutPanel2.Controls.Add(Me.Label121)
        Me.Label122.AutoSize = True
        Me.Label122.Name = "Label122"
        Me.Label122.Text = "Start"
        Me.TableLayoutPanel2.Controls.Add(Me.Label122)
        Me.Label123.AutoSize = True
        Me.Label123.Name = "Label123"
        Me.Label123.Text = "Measurement active"
        Me.TableLayoutPanel2.Controls.Add(Me.Label123)
        Me.Label124.AutoSize = True
        Me.Label124.Name = "Label124"
        Me.Label124.Text = "Learning mode active"
        Me.TableLayoutPanel2.Controls.Add(Me.Label124)
        Me.Label125.AutoSize = True
        Me.Label125.Name = "Label125"
        Me.Label125.Text = "Learn"
        Me.TableLayoutPanel2.Controls.Add(Me.Label125)
        Me.Label126.AutoSize = True
        Me.Label126.Name = "Label126"
        Me.Label126.Text = "Test"
        Me.TableLayoutPanel2.Controls.Add(Me.Label126)
        Me.Label127.AutoSize = True
        Me.Label127.Name = "Label127"
        Me.Label127.Text = "Fire location not determined"
        Me.TableLayoutPanel2.Controls.Add(Me.Label127)
        Me.Label128.AutoSize = True
        Me.Label128.Name = "Label128"
        Me.Label128.Text = "Fire location determined"
        Me.TableLayoutPanel2.Controls.Add(Me.Label128)
        Me.Label129.AutoSize = True
        Me.Label129.Name = "Label129"
        Me.Label129.Text = "Transport time not determined"
        Me.TableLayoutPanel2.Controls.Add(Me.Label129)
        Me.Label130.AutoSize = True
        Me.Label130.Name = "Label130"
        Me.Label130.Text = "Transport time determined"
        Me.TableLayoutPanel2.Controls.Add(Me.Label130)
        Me.Label131.AutoSize = True
        Me.Label131.Name = "Label131"
        Me.Label131.Text = "Transport time invalid"
        Me.TableLayoutPanel2.Controls.Add(Me.Label131)
        Me.Label132.AutoSize = True
        Me.Label132.Name = "Label132"
        Me.Label132.Text = "Test external indicators"
        Me.TableLayoutPanel2.Controls.Add(Me.Label132)
        Me.Label133.AutoSize = True
        Me.Label133.Name = "Label133"
        Me.Label133.Text = "Indicator selection:"
        Me.TableLayoutPanel2.Controls.Add(Me.Label133)
        Me.Label134.AutoSize = True
        Me.Label134.Name = "Label134"
        Me.Label134.Text = "Currently set:"
        Me.TableLayoutPanel2.Controls.Add(Me.Label134)
        Me.Label135.AutoSize = True
        Me.Label135.Name = "Label135"
        Me.Label135.Text = "Dynamic airflow"
        Me.TableLayoutPanel2.Controls.Add(Me.Label135)
        Me.Label136.AutoSize = True
        Me.Label136.Name = "Label136"
        Me.Label136.Text = "Main alarm after room identification"
        Me.TableLayoutPanel2.Controls.Add(Me.Label136)
        Me.Label137.AutoSize = True
        Me.Label137.Name = "Label137"
        Me.Label137.Text = "This sensitivity is not covered by the EN 54 approval."
        Me.TableLayoutPanel2.Controls.Add(Me.Label137)
        Me.Label138.AutoSize = True
        Me.Label138.Name = "Label138"
        Me.Label138.Text = "You have selected the highest sensitivity."
        Me.TableLayoutPanel2.Controls.Add(Me.Label138)
        Me.Label139.AutoSize = True
        Me.Label139.Name = "Label139"
        Me.Label139.Text = "You have selected the second highest sensitivity."
        Me.TableLayoutPanel2.Controls.Add(Me.Label139)
        Me.Label140.AutoSize = True
        Me.Label140.Name = "Label140"
        Me.Label140.Text = "You have selected the highest sensitivity of this device type."
        Me.TableLayoutPanel2.Controls.Add(Me.Label140)
        Me.Label141.AutoSize = True
        Me.Label141.Name = "Label141"
        Me.Label141.Text = "Do you want to save the settings?"
        Me.TableLayoutPanel2.Controls.Add(Me.Label141)
        Me.Label142.AutoSize = True
        Me.Label142.Name = "Label142"
        Me.Label142.Text = "Save"
        Me.TableLayoutPanel2.Controls.Add(Me.Label142)
        Me.Label143.AutoSize = True
        Me.Label143.Name = "Label143"
        Me.Label143.Text = "File"
        Me.TableLayoutPanel2.Controls.Add(Me.Label143)
        Me.Label144.AutoSize = True
        Me.Label144.Name = "Label144"
        Me.Label144.Text = "Load"
        Me.TableLayoutPanel2.Controls.Add(Me.Label144)
        Me.Label145.AutoSize = True
        Me.Label145.Name = "Label145"
        Me.Label145.Text = "Exit"
        Me.TableLayoutPanel2.Controls.Add(Me.Label145)
        Me.Label146.AutoSize = True
        Me.Label146.Name = "Label146"
        Me.Label146.Text = "Interface"
        Me.TableLayoutPanel2.Controls.Add(Me.Label146)
        Me.Label147.AutoSize = True
        Me.Label147.Name = "Label147"
        Me.Label147.Text = "Language"
        Me.TableLayoutPanel2.Controls.Add(Me.Label147)
        Me.Label148.AutoSize = True
        Me.Label148.Name = "Label148"
        Me.Label148.Text = "Help"
        Me.TableLayoutPanel2.Controls.Add(Me.Label148)
        Me.Label149.AutoSize = True
        Me.Label149.Name = "Label149"
        Me.Label149.Text = "Info"
        Me.TableLayoutPanel2.Controls.Add(Me.Label149)
        Me.Label150.AutoSize = True
        Me.Label150.Name = "Label150"
        Me.Label150.Text = "Save"
        Me.TableLayoutPanel2.Controls.Add(Me.Label150)
        Me.Label151.AutoSize = True
        Me.Label151.Name = "Label151"
        Me.Label151.Text = "Save as"
        Me.TableLayoutPanel2.Controls.Add(Me.Label151)
        Me.Label152.AutoSize = True
        Me.Label152.Name = "Label152"
        Me.Label152.Text = "Report"
        Me.TableLayoutPanel2.Controls.Add(Me.Label152)
        Me.Label153.AutoSize = True
        Me.Label153.Name = "Label153"
        Me.Label153.Text = "Create"
        Me.TableLayoutPanel2.Controls.Add(Me.Label153)
        Me.Label154.AutoSize = True
        Me.Label154.Name = "Label154"
        Me.Label154.Text = "Print"
        Me.TableLayoutPanel2.Controls.Add(Me.Label154)
        Me.Label155.AutoSize = True
        Me.Label155.Name = "Label155"
        Me.Label155.Text = "Temperature"
        Me.TableLayoutPanel2.Controls.Add(Me.Label155)
        Me.Label156.AutoSize = True
        Me.Label156.Name = "Label156"
        Me.Label156.Text = "°C"
        Me.TableLayoutPanel2.Controls.Add(Me.Label156)
        Me.Label157.AutoSize = True
        Me.Label157.Name = "Label157"
        Me.Label157.Text = "°F"
        Me.TableLayoutPanel2.Controls.Add(Me.Label157)
        Me.Label158.AutoSize = True
        Me.Label158.Name = "Label158"
        Me.Label158.Text = "The interface could not be opened."
        Me.TableLayoutPanel2.Controls.Add(Me.Label158)
        Me.Label159.AutoSize = True
        Me.Label159.Name = "Label159"
        Me.Label159.Text = "The data could not be saved."
        Me.TableLayoutPanel2.Controls.Add(Me.Label159)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "160-223"
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.AutoScroll = True
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.Label160.AutoSize = True
        Me.Label160.Name = "Label160"
        Me.Label160.Text = "The data has been saved to:"
        Me.TableLayoutPanel3.Controls.Add(Me.Label160)
        Me.Label161.AutoSize = True
        Me.Label161.Name = "Label161"
        Me.Label161.Text = "The file could not be loaded."
        Me.TableLayoutPanel3.Controls.Add(Me.Label161)
        Me.Label162.AutoSize = True
        Me.Label162.Name = "Label162"
        Me.Label162.Text = "Invalid file format."
        Me.TableLayoutPanel3.Controls.Add(Me.Label162)
        Me.Label163.AutoSize = True
        Me.Label163.Name = "Label163"
        Me.Label163.Text = "Device not supported."
        Me.TableLayoutPanel3.Controls.Add(Me.Label163)
        Me.Label164.AutoSize = True
        Me.Label164.Name = "Label164"
        Me.Label164.Text = "Report"
        Me.TableLayoutPanel3.Controls.Add(Me.Label164)
        Me.Label165.AutoSize = True
        Me.Label165.Name = "Label165"
        Me.Label165.Text = "Comment"
        Me.TableLayoutPanel3.Controls.Add(Me.Label165)
        Me.Label166.AutoSize = True
        Me.Label166.Name = "Label166"
        Me.Label166.Text = "Active"
        Me.TableLayoutPanel3.Controls.Add(Me.Label166)
        Me.Label167.AutoSize = True
        Me.Label167.Name = "Label167"
        Me.Label167.Text = "Not active"
        Me.TableLayoutPanel3.Controls.Add(Me.Label167)
        Me.Label168.AutoSize = True
        Me.Label168.Name = "Label168"
        Me.Label168.Text = "Printed on"
        Me.TableLayoutPanel3.Controls.Add(Me.Label168)
        Me.Label169.AutoSize = True
        Me.Label169.Name = "Label169"
        Me.Label169.Text = "Show logger"
        Me.TableLayoutPanel3.Controls.Add(Me.Label169)
        Me.Label170.AutoSize = True
        Me.Label170.Name = "Label170"
        Me.Label170.Text = "Logger started"
        Me.TableLayoutPanel3.Controls.Add(Me.Label170)
        Me.Label171.AutoSize = True
        Me.Label171.Name = "Label171"
        Me.Label171.Text = "Logger stopped"
        Me.TableLayoutPanel3.Controls.Add(Me.Label171)
        Me.Label172.AutoSize = True
        Me.Label172.Name = "Label172"
        Me.Label172.Text = "Logging interval"
        Me.TableLayoutPanel3.Controls.Add(Me.Label172)
        Me.Label173.AutoSize = True
        Me.Label173.Name = "Label173"
        Me.Label173.Text = "%"
        Me.TableLayoutPanel3.Controls.Add(Me.Label173)
        Me.Label174.AutoSize = True
        Me.Label174.Name = "Label174"
        Me.Label174.Text = "Pa"
        Me.TableLayoutPanel3.Controls.Add(Me.Label174)
        Me.Label175.AutoSize = True
        Me.Label175.Name = "Label175"
        Me.Label175.Text = "ft/s"
        Me.TableLayoutPanel3.Controls.Add(Me.Label175)
        Me.Label176.AutoSize = True
        Me.Label176.Name = "Label176"
        Me.Label176.Text = "V"
        Me.TableLayoutPanel3.Controls.Add(Me.Label176)
        Me.Label177.AutoSize = True
        Me.Label177.Name = "Label177"
        Me.Label177.Text = "mA"
        Me.TableLayoutPanel3.Controls.Add(Me.Label177)
        Me.Label178.AutoSize = True
        Me.Label178.Name = "Label178"
        Me.Label178.Text = "s"
        Me.TableLayoutPanel3.Controls.Add(Me.Label178)
        Me.Label179.AutoSize = True
        Me.Label179.Name = "Label179"
        Me.Label179.Text = "min"
        Me.TableLayoutPanel3.Controls.Add(Me.Label179)
        Me.Label180.AutoSize = True
        Me.Label180.Name = "Label180"
        Me.Label180.Text = "h"
        Me.TableLayoutPanel3.Controls.Add(Me.Label180)
        Me.Label181.AutoSize = True
        Me.Label181.Name = "Label181"
        Me.Label181.Text = "dB/m"
        Me.TableLayoutPanel3.Controls.Add(Me.Label181)
        Me.Label182.AutoSize = True
        Me.Label182.Name = "Label182"
        Me.Label182.Text = "inHg"
        Me.TableLayoutPanel3.Controls.Add(Me.Label182)
        Me.Label183.AutoSize = True
        Me.Label183.Name = "Label183"
        Me.Label183.Text = "ft"
        Me.TableLayoutPanel3.Controls.Add(Me.Label183)
        Me.Label184.AutoSize = True
        Me.Label184.Name = "Label184"
        Me.Label184.Text = "The settings have been sent to the device."
        Me.TableLayoutPanel3.Controls.Add(Me.Label184)
        Me.Label185.AutoSize = True
        Me.Label185.Name = "Label185"
        Me.Label185.Text = "Invalid value. Please check your input."
        Me.TableLayoutPanel3.Controls.Add(Me.Label185)
        Me.Label186.AutoSize = True
        Me.Label186.Name = "Label186"
        Me.Label186.Text = "%/m"
        Me.TableLayoutPanel3.Controls.Add(Me.Label186)
        Me.Label187.AutoSize = True
        Me.Label187.Name = "Label187"
        Me.Label187.Text = "%/ft"
        Me.TableLayoutPanel3.Controls.Add(Me.Label187)
        Me.Label188.AutoSize = True
        Me.Label188.Name = "Label188"
        Me.Label188.Text = "m/s"
        Me.TableLayoutPanel3.Controls.Add(Me.Label188)
        Me.Label189.AutoSize = True
        Me.Label189.Name = "Label189"
        Me.Label189.Text = "The following settings differ from the EN 54 standard settings:"
        Me.TableLayoutPanel3.Controls.Add(Me.Label189)
        Me.Label190.AutoSize = True
        Me.Label190.Name = "Label190"
        Me.Label190.Text = "Set value:"
        Me.TableLayoutPanel3.Controls.Add(Me.Label190)
        Me.Label191.AutoSize = True
        Me.Label191.Name = "Label191"
        Me.Label191.Text = "Acceptable value:"
        Me.TableLayoutPanel3.Controls.Add(Me.Label191)
        Me.Label192.AutoSize = True
        Me.Label192.Name = "Label192"
        Me.Label192.Text = "Volt"
        Me.TableLayoutPanel3.Controls.Add(Me.Label192)
        Me.Label193.AutoSize = True
        Me.Label193.Name = "Label193"
        Me.Label193.Text = "All settings comply with EN 54."
        Me.TableLayoutPanel3.Controls.Add(Me.Label193)
        Me.Label194.AutoSize = True
        Me.Label194.Name = "Label194"
        Me.Label194.Text = "n.a."
        Me.TableLayoutPanel3.Controls.Add(Me.Label194)
        Me.Label195.AutoSize = True
        Me.Label195.Name = "Label195"
        Me.Label195.Text = "On"
        Me.TableLayoutPanel3.Controls.Add(Me.Label195)
        Me.Label196.AutoSize = True
        Me.Label196.Name = "Label196"
        Me.Label196.Text = "Off"
        Me.TableLayoutPanel3.Controls.Add(Me.Label196)
        Me.Label197.AutoSize = True
        Me.Label197.Name = "Label197"
        Me.Label197.Text = "Units"
        Me.TableLayoutPanel3.Controls.Add(Me.Label197)
        Me.Label198.AutoSize = True
        Me.Label198.Name = "Label198"
        Me.Label198.Text = "Metric"
        Me.TableLayoutPanel3.Controls.Add(Me.Label198)
        Me.Label199.AutoSize = True
        Me.Label199.Name = "Label199"
        Me.Label199.Text = "Imperial"
        Me.TableLayoutPanel3.Controls.Add(Me.Label199)
        Me.Label200.AutoSize = True
        Me.Label200.Name = "Label200"
        Me.Label200.Text = "Assistant"
        Me.TableLayoutPanel3.Controls.Add(Me.Label200)
        Me.Label201.AutoSize = True
        Me.Label201.Name = "Label201"
        Me.Label201.Text = "Check EN 54 / ISO 7240"
        Me.TableLayoutPanel3.Controls.Add(Me.Label201)
        Me.Label202.AutoSize = True
        Me.Label202.Name = "Label202"
        Me.Label202.Text = "Software"
        Me.TableLayoutPanel3.Controls.Add(Me.Label202)
        Me.Label203.AutoSize = True
        Me.Label203.Name = "Label203"
        Me.Label203.Text = "Unknown module"
        Me.TableLayoutPanel3.Controls.Add(Me.Label203)
        Me.Label204.AutoSize = True
        Me.Label204.Name = "Label204"
        Me.Label204.Text = "Collecting device data, please wait ..."
        Me.TableLayoutPanel3.Controls.Add(Me.Label204)
        Me.Label205.AutoSize = True
        Me.Label205.Name = "Label205"
        Me.Label205.Text = "Device data complete."
        Me.TableLayoutPanel3.Controls.Add(Me.Label205)
        Me.Label206.AutoSize = True
        Me.Label206.Name = "Label206"
        Me.Label206.Text = "safety margin"
        Me.TableLayoutPanel3.Controls.Add(Me.Label206)
        Me.Label207.AutoSize = True
        Me.Label207.Name = "Label207"
        Me.Label207.Text = "Standard value"
        Me.TableLayoutPanel3.Controls.Add(Me.Label207)
        Me.Label208.AutoSize = True
        Me.Label208.Name = "Label208"
        Me.Label208.Text = "Settings have been changed but not saved. Close anyway?"
        Me.TableLayoutPanel3.Controls.Add(Me.Label208)
        Me.Label209.AutoSize = True
        Me.Label209.Name = "Label209"
        Me.Label209.Text = "Logger"
        Me.TableLayoutPanel3.Controls.Add(Me.Label209)
        Me.Label210.AutoSize = True
        Me.Label210.Name = "Label210"
        Me.Label210.Text = "Errors"
        Me.TableLayoutPanel3.Controls.Add(Me.Label210)
        Me.Label211.AutoSize = True
        Me.Label211.Name = "Label211"
        Me.Label211.Text = "Airflow module"
        Me.TableLayoutPanel3.Controls.Add(Me.Label211)
        Me.Label212.AutoSize = True
        Me.Label212.Name = "Label212"
        Me.Label212.Text = "Please save or cancel the open settings first."
        Me.TableLayoutPanel3.Controls.Add(Me.Label212)
        Me.Label213.AutoSize = True
        Me.Label213.Name = "Label213"
        Me.Label213.Text = "Serial numbers found"
        Me.TableLayoutPanel3.Controls.Add(Me.Label213)
        Me.Label214.AutoSize = True
        Me.Label214.Name = "Label214"
        Me.Label214.Text = "Devices found:"
        Me.TableLayoutPanel3.Controls.Add(Me.Label214)
        Me.Label215.AutoSize = True
        Me.Label215.Name = "Label215"
        Me.Label215.Text = "The language of your operating system is not supported. Please choose a language."
        Me.TableLayoutPanel3.Controls.Add(Me.Label215)
        Me.Label216.AutoSize = True
        Me.Label216.Name = "Label216"
        Me.Label216.Text = "Module"
        Me.TableLayoutPanel3.Controls.Add(Me.Label216)
        Me.Label217.AutoSize = True
        Me.Label217.Name = "Label217"
        Me.Label217.Text = "Relay module"
        Me.TableLayoutPanel3.Controls.Add(Me.Label217)
        Me.Label218.AutoSize = True
        Me.Label218.Name = "Label218"
        Me.Label218.Text = "Relay"
        Me.TableLayoutPanel3.Controls.Add(Me.Label218)
        Me.Label219.AutoSize = True
        Me.Label219.Name = "Label219"
        Me.Label219.Text = "Event"
        Me.TableLayoutPanel3.Controls.Add(Me.Label219)
        Me.Label220.AutoSize = True
        Me.Label220.Name = "Label220"
        Me.Label220.Text = "Pattern detection"
        Me.TableLayoutPanel3.Controls.Add(Me.Label220)
        Me.Label221.AutoSize = True
        Me.Label221.Name = "Label221"
        Me.Label221.Text = "Wrong sensitivity"
        Me.TableLayoutPanel3.Controls.Add(Me.Label221)
        Me.Label222.AutoSize = True
        Me.Label222.Name = "Label222"
        Me.Label222.Text = "Contents"
        Me.TableLayoutPanel3.Controls.Add(Me.Label222)
        Me.Label223.AutoSize = True
        Me.Label223.Name = "Label223"
        Me.Label223.Text = "Help"
        Me.TableLayoutPanel3.Controls.Add(Me.Label223)
        Me.ClientSize = New System.Drawing.Size(600, 500)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmCommonRes"
        Me.Text = "frmCommonRes"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label0 As System.Windows.Forms.Label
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
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Label213 As System.Windows.Forms.Label
    Friend WithEvents Label214 As System.Windows.Forms.Label
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents Label216 As System.Windows.Forms.Label
    Friend WithEvents Label217 As System.Windows.Forms.Label
    Friend WithEvents Label218 As System.Windows.Forms.Label
    Friend WithEvents Label219 As System.Windows.Forms.Label
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Friend WithEvents Label221 As System.Windows.Forms.Label
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents Label223 As System.Windows.Forms.Label

End Class
