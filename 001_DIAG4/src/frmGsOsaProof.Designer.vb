<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGsOsaProof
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGsOsaProof))
        Me.tmrLED_RX = New System.Windows.Forms.Timer(Me.components)
        Me.lblLED_RX1 = New System.Windows.Forms.Label()
        Me.fraO2Level = New System.Windows.Forms.GroupBox()
        Me.lblO2Level = New System.Windows.Forms.Label()
        Me.fraGraph01 = New System.Windows.Forms.Panel()
        Me.picGraph01 = New System.Windows.Forms.PictureBox()
        Me.fraProoftestLevel2 = New System.Windows.Forms.Panel()
        Me.picProoftestLevelLine2 = New System.Windows.Forms.PictureBox()
        Me.lblProoftestLevel2 = New System.Windows.Forms.Label()
        Me.fraAlarmLevel = New System.Windows.Forms.Panel()
        Me.picAlarmLevel = New System.Windows.Forms.PictureBox()
        Me.picLEDAlarmLevel = New System.Windows.Forms.PictureBox()
        Me.picAlarmLevelLine = New System.Windows.Forms.PictureBox()
        Me.lblAlarmLevel = New System.Windows.Forms.Label()
        Me.fraProoftestLevel = New System.Windows.Forms.Panel()
        Me.picProoftestLevelLine = New System.Windows.Forms.PictureBox()
        Me.lblProoftestLevel = New System.Windows.Forms.Label()
        Me.fraRelays = New System.Windows.Forms.GroupBox()
        Me.lblRelayAlarm1 = New System.Windows.Forms.Label()
        Me.lblRelayAlarm2 = New System.Windows.Forms.Label()
        Me.lblRelaySignal = New System.Windows.Forms.Label()
        Me.fraUserInput = New System.Windows.Forms.GroupBox()
        Me.txtNameTester = New System.Windows.Forms.TextBox()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.txtO2TestGas = New System.Windows.Forms.TextBox()
        Me.lblO2TestGas = New System.Windows.Forms.Label()
        Me.lblO2TestGasU = New System.Windows.Forms.Label()
        Me.lblNameTester = New System.Windows.Forms.Label()
        Me.fraWaitStartNiveau = New System.Windows.Forms.GroupBox()
        Me.lblWaitStartNiveauFinished = New System.Windows.Forms.Label()
        Me.lblWaitStartNiveau = New System.Windows.Forms.Label()
        Me.pgbWaitStartNiveau = New System.Windows.Forms.ProgressBar()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.fraWaitSinkPhase = New System.Windows.Forms.GroupBox()
        Me.lblWaitSinkPhase2 = New System.Windows.Forms.Label()
        Me.lblWaitSinkPhase1 = New System.Windows.Forms.Label()
        Me.lblWaitSinkPhaseFinished = New System.Windows.Forms.Label()
        Me.lblWaitSinkPhase = New System.Windows.Forms.Label()
        Me.pgbWaitSinkPhase = New System.Windows.Forms.ProgressBar()
        Me.fraWaitSinkPhaseEnd = New System.Windows.Forms.GroupBox()
        Me.lblWaitSinkPhaseEndFinished = New System.Windows.Forms.Label()
        Me.lblWaitSinkPhaseEnd = New System.Windows.Forms.Label()
        Me.pgbWaitSinkPhaseEnd = New System.Windows.Forms.ProgressBar()
        Me.fraWaitSettlingTime = New System.Windows.Forms.GroupBox()
        Me.lblWaitSettlingTimeFinished = New System.Windows.Forms.Label()
        Me.lblWaitSettlingTime = New System.Windows.Forms.Label()
        Me.pgbWaitSettlingTime = New System.Windows.Forms.ProgressBar()
        Me.fraResults = New System.Windows.Forms.GroupBox()
        Me.lblRelayStates = New System.Windows.Forms.Label()
        Me.lblRelayStatesD = New System.Windows.Forms.Label()
        Me.fraResultFail = New System.Windows.Forms.Panel()
        Me.lblResultFail = New System.Windows.Forms.Label()
        Me.picResultFail = New System.Windows.Forms.PictureBox()
        Me.fraResultSuccess = New System.Windows.Forms.Panel()
        Me.lblResultSuccess = New System.Windows.Forms.Label()
        Me.picResultSuccess = New System.Windows.Forms.PictureBox()
        Me.lblT90Difference = New System.Windows.Forms.Label()
        Me.lblT90DifferenceD = New System.Windows.Forms.Label()
        Me.lblSensorTolerance = New System.Windows.Forms.Label()
        Me.lblSensorToleranceD = New System.Windows.Forms.Label()
        Me.btnCreateProofProtocol = New System.Windows.Forms.Button()
        Me.fraButtons = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnRestartTest = New System.Windows.Forms.Button()
        Me.tmrWatchdog = New System.Windows.Forms.Timer(Me.components)
        Me.picLED_RX = New System.Windows.Forms.PictureBox()
        Me.lblGraph01_20 = New System.Windows.Forms.Label()
        Me.lblGraph01_19 = New System.Windows.Forms.Label()
        Me.lblGraph01_18 = New System.Windows.Forms.Label()
        Me.lblGraph01_17 = New System.Windows.Forms.Label()
        Me.lblGraph01_16 = New System.Windows.Forms.Label()
        Me.lblGraph01_15 = New System.Windows.Forms.Label()
        Me.lblGraph01_14 = New System.Windows.Forms.Label()
        Me.lblGraph01_13 = New System.Windows.Forms.Label()
        Me.lblGraph01_12 = New System.Windows.Forms.Label()
        Me.lblGraph01_11 = New System.Windows.Forms.Label()
        Me.lblGraph01_10 = New System.Windows.Forms.Label()
        Me.lblGraph01_9 = New System.Windows.Forms.Label()
        Me.lblGraph01_8 = New System.Windows.Forms.Label()
        Me.lblGraph01_7 = New System.Windows.Forms.Label()
        Me.lblGraph01_6 = New System.Windows.Forms.Label()
        Me.lblGraph01_5 = New System.Windows.Forms.Label()
        Me.lblGraph01_4 = New System.Windows.Forms.Label()
        Me.lblGraph01_3 = New System.Windows.Forms.Label()
        Me.lblGraph01_2 = New System.Windows.Forms.Label()
        Me.lblGraph01_1 = New System.Windows.Forms.Label()
        Me.lblGraph01_0 = New System.Windows.Forms.Label()
        Me.fraO2Level.SuspendLayout()
        Me.fraGraph01.SuspendLayout()
        CType(Me.picGraph01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraProoftestLevel2.SuspendLayout()
        CType(Me.picProoftestLevelLine2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAlarmLevel.SuspendLayout()
        CType(Me.picAlarmLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDAlarmLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlarmLevelLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraProoftestLevel.SuspendLayout()
        CType(Me.picProoftestLevelLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRelays.SuspendLayout()
        Me.fraUserInput.SuspendLayout()
        Me.fraWaitStartNiveau.SuspendLayout()
        Me.fraWaitSinkPhase.SuspendLayout()
        Me.fraWaitSinkPhaseEnd.SuspendLayout()
        Me.fraWaitSettlingTime.SuspendLayout()
        Me.fraResults.SuspendLayout()
        Me.fraResultFail.SuspendLayout()
        CType(Me.picResultFail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraResultSuccess.SuspendLayout()
        CType(Me.picResultSuccess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraButtons.SuspendLayout()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmrLED_RX
        '
        Me.tmrLED_RX.Tag = "0"
        '
        'lblLED_RX1
        '
        resources.ApplyResources(Me.lblLED_RX1, "lblLED_RX1")
        Me.lblLED_RX1.Name = "lblLED_RX1"
        '
        'fraO2Level
        '
        Me.fraO2Level.Controls.Add(Me.lblO2Level)
        Me.fraO2Level.Controls.Add(Me.fraGraph01)
        resources.ApplyResources(Me.fraO2Level, "fraO2Level")
        Me.fraO2Level.Name = "fraO2Level"
        Me.fraO2Level.TabStop = False
        '
        'lblO2Level
        '
        Me.lblO2Level.BackColor = System.Drawing.Color.White
        Me.lblO2Level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblO2Level, "lblO2Level")
        Me.lblO2Level.Name = "lblO2Level"
        '
        'fraGraph01
        '
        Me.fraGraph01.Controls.Add(Me.lblGraph01_20)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_19)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_18)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_17)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_16)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_15)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_14)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_13)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_12)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_11)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_10)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_9)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_8)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_7)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_6)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_5)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_4)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_3)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_2)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_1)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_0)
        Me.fraGraph01.Controls.Add(Me.picGraph01)
        Me.fraGraph01.Controls.Add(Me.fraProoftestLevel2)
        Me.fraGraph01.Controls.Add(Me.fraAlarmLevel)
        Me.fraGraph01.Controls.Add(Me.fraProoftestLevel)
        resources.ApplyResources(Me.fraGraph01, "fraGraph01")
        Me.fraGraph01.Name = "fraGraph01"
        '
        'picGraph01
        '
        Me.picGraph01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picGraph01, "picGraph01")
        Me.picGraph01.Name = "picGraph01"
        Me.picGraph01.TabStop = False
        '
        'fraProoftestLevel2
        '
        Me.fraProoftestLevel2.BackColor = System.Drawing.Color.Transparent
        Me.fraProoftestLevel2.Controls.Add(Me.picProoftestLevelLine2)
        Me.fraProoftestLevel2.Controls.Add(Me.lblProoftestLevel2)
        resources.ApplyResources(Me.fraProoftestLevel2, "fraProoftestLevel2")
        Me.fraProoftestLevel2.Name = "fraProoftestLevel2"
        '
        'picProoftestLevelLine2
        '
        Me.picProoftestLevelLine2.Image = My.Resources.Resources.LineAlarmLevel
        resources.ApplyResources(Me.picProoftestLevelLine2, "picProoftestLevelLine2")
        Me.picProoftestLevelLine2.Name = "picProoftestLevelLine2"
        Me.picProoftestLevelLine2.TabStop = False
        '
        'lblProoftestLevel2
        '
        resources.ApplyResources(Me.lblProoftestLevel2, "lblProoftestLevel2")
        Me.lblProoftestLevel2.Name = "lblProoftestLevel2"
        '
        'fraAlarmLevel
        '
        Me.fraAlarmLevel.BackColor = System.Drawing.Color.Transparent
        Me.fraAlarmLevel.Controls.Add(Me.picAlarmLevel)
        Me.fraAlarmLevel.Controls.Add(Me.picLEDAlarmLevel)
        Me.fraAlarmLevel.Controls.Add(Me.picAlarmLevelLine)
        Me.fraAlarmLevel.Controls.Add(Me.lblAlarmLevel)
        resources.ApplyResources(Me.fraAlarmLevel, "fraAlarmLevel")
        Me.fraAlarmLevel.Name = "fraAlarmLevel"
        '
        'picAlarmLevel
        '
        Me.picAlarmLevel.Image = My.Resources.Resources.PicAlarm
        resources.ApplyResources(Me.picAlarmLevel, "picAlarmLevel")
        Me.picAlarmLevel.Name = "picAlarmLevel"
        Me.picAlarmLevel.TabStop = False
        '
        'picLEDAlarmLevel
        '
        Me.picLEDAlarmLevel.BackColor = System.Drawing.Color.White
        Me.picLEDAlarmLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLEDAlarmLevel, "picLEDAlarmLevel")
        Me.picLEDAlarmLevel.Name = "picLEDAlarmLevel"
        Me.picLEDAlarmLevel.TabStop = False
        '
        'picAlarmLevelLine
        '
        Me.picAlarmLevelLine.Image = My.Resources.Resources.LineAlarmLevel
        resources.ApplyResources(Me.picAlarmLevelLine, "picAlarmLevelLine")
        Me.picAlarmLevelLine.Name = "picAlarmLevelLine"
        Me.picAlarmLevelLine.TabStop = False
        '
        'lblAlarmLevel
        '
        resources.ApplyResources(Me.lblAlarmLevel, "lblAlarmLevel")
        Me.lblAlarmLevel.Name = "lblAlarmLevel"
        '
        'fraProoftestLevel
        '
        Me.fraProoftestLevel.BackColor = System.Drawing.Color.Transparent
        Me.fraProoftestLevel.Controls.Add(Me.picProoftestLevelLine)
        Me.fraProoftestLevel.Controls.Add(Me.lblProoftestLevel)
        resources.ApplyResources(Me.fraProoftestLevel, "fraProoftestLevel")
        Me.fraProoftestLevel.Name = "fraProoftestLevel"
        '
        'picProoftestLevelLine
        '
        Me.picProoftestLevelLine.Image = My.Resources.Resources.LineAlarmLevel
        resources.ApplyResources(Me.picProoftestLevelLine, "picProoftestLevelLine")
        Me.picProoftestLevelLine.Name = "picProoftestLevelLine"
        Me.picProoftestLevelLine.TabStop = False
        '
        'lblProoftestLevel
        '
        resources.ApplyResources(Me.lblProoftestLevel, "lblProoftestLevel")
        Me.lblProoftestLevel.Name = "lblProoftestLevel"
        '
        'fraRelays
        '
        Me.fraRelays.Controls.Add(Me.lblRelayAlarm1)
        Me.fraRelays.Controls.Add(Me.lblRelayAlarm2)
        Me.fraRelays.Controls.Add(Me.lblRelaySignal)
        resources.ApplyResources(Me.fraRelays, "fraRelays")
        Me.fraRelays.Name = "fraRelays"
        Me.fraRelays.TabStop = False
        '
        'lblRelayAlarm1
        '
        Me.lblRelayAlarm1.BackColor = System.Drawing.Color.White
        Me.lblRelayAlarm1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblRelayAlarm1, "lblRelayAlarm1")
        Me.lblRelayAlarm1.Name = "lblRelayAlarm1"
        '
        'lblRelayAlarm2
        '
        Me.lblRelayAlarm2.BackColor = System.Drawing.Color.White
        Me.lblRelayAlarm2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblRelayAlarm2, "lblRelayAlarm2")
        Me.lblRelayAlarm2.Name = "lblRelayAlarm2"
        '
        'lblRelaySignal
        '
        Me.lblRelaySignal.BackColor = System.Drawing.Color.White
        Me.lblRelaySignal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblRelaySignal, "lblRelaySignal")
        Me.lblRelaySignal.Name = "lblRelaySignal"
        '
        'fraUserInput
        '
        Me.fraUserInput.Controls.Add(Me.txtNameTester)
        Me.fraUserInput.Controls.Add(Me.btnStart)
        Me.fraUserInput.Controls.Add(Me.txtO2TestGas)
        Me.fraUserInput.Controls.Add(Me.lblO2TestGas)
        Me.fraUserInput.Controls.Add(Me.lblO2TestGasU)
        Me.fraUserInput.Controls.Add(Me.lblNameTester)
        resources.ApplyResources(Me.fraUserInput, "fraUserInput")
        Me.fraUserInput.Name = "fraUserInput"
        Me.fraUserInput.TabStop = False
        '
        'txtNameTester
        '
        resources.ApplyResources(Me.txtNameTester, "txtNameTester")
        Me.txtNameTester.Name = "txtNameTester"
        '
        'btnStart
        '
        resources.ApplyResources(Me.btnStart, "btnStart")
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Tag = "0"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'txtO2TestGas
        '
        resources.ApplyResources(Me.txtO2TestGas, "txtO2TestGas")
        Me.txtO2TestGas.Name = "txtO2TestGas"
        '
        'lblO2TestGas
        '
        resources.ApplyResources(Me.lblO2TestGas, "lblO2TestGas")
        Me.lblO2TestGas.Name = "lblO2TestGas"
        '
        'lblO2TestGasU
        '
        resources.ApplyResources(Me.lblO2TestGasU, "lblO2TestGasU")
        Me.lblO2TestGasU.Name = "lblO2TestGasU"
        '
        'lblNameTester
        '
        resources.ApplyResources(Me.lblNameTester, "lblNameTester")
        Me.lblNameTester.Name = "lblNameTester"
        '
        'fraWaitStartNiveau
        '
        Me.fraWaitStartNiveau.Controls.Add(Me.lblWaitStartNiveauFinished)
        Me.fraWaitStartNiveau.Controls.Add(Me.lblWaitStartNiveau)
        Me.fraWaitStartNiveau.Controls.Add(Me.pgbWaitStartNiveau)
        resources.ApplyResources(Me.fraWaitStartNiveau, "fraWaitStartNiveau")
        Me.fraWaitStartNiveau.Name = "fraWaitStartNiveau"
        Me.fraWaitStartNiveau.TabStop = False
        '
        'lblWaitStartNiveauFinished
        '
        resources.ApplyResources(Me.lblWaitStartNiveauFinished, "lblWaitStartNiveauFinished")
        Me.lblWaitStartNiveauFinished.Name = "lblWaitStartNiveauFinished"
        '
        'lblWaitStartNiveau
        '
        resources.ApplyResources(Me.lblWaitStartNiveau, "lblWaitStartNiveau")
        Me.lblWaitStartNiveau.Name = "lblWaitStartNiveau"
        '
        'pgbWaitStartNiveau
        '
        resources.ApplyResources(Me.pgbWaitStartNiveau, "pgbWaitStartNiveau")
        Me.pgbWaitStartNiveau.Name = "pgbWaitStartNiveau"
        Me.pgbWaitStartNiveau.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'fraWaitSinkPhase
        '
        Me.fraWaitSinkPhase.Controls.Add(Me.lblWaitSinkPhase2)
        Me.fraWaitSinkPhase.Controls.Add(Me.lblWaitSinkPhase1)
        Me.fraWaitSinkPhase.Controls.Add(Me.lblWaitSinkPhaseFinished)
        Me.fraWaitSinkPhase.Controls.Add(Me.lblWaitSinkPhase)
        Me.fraWaitSinkPhase.Controls.Add(Me.pgbWaitSinkPhase)
        resources.ApplyResources(Me.fraWaitSinkPhase, "fraWaitSinkPhase")
        Me.fraWaitSinkPhase.Name = "fraWaitSinkPhase"
        Me.fraWaitSinkPhase.TabStop = False
        '
        'lblWaitSinkPhase2
        '
        resources.ApplyResources(Me.lblWaitSinkPhase2, "lblWaitSinkPhase2")
        Me.lblWaitSinkPhase2.Name = "lblWaitSinkPhase2"
        '
        'lblWaitSinkPhase1
        '
        resources.ApplyResources(Me.lblWaitSinkPhase1, "lblWaitSinkPhase1")
        Me.lblWaitSinkPhase1.Name = "lblWaitSinkPhase1"
        '
        'lblWaitSinkPhaseFinished
        '
        resources.ApplyResources(Me.lblWaitSinkPhaseFinished, "lblWaitSinkPhaseFinished")
        Me.lblWaitSinkPhaseFinished.Name = "lblWaitSinkPhaseFinished"
        '
        'lblWaitSinkPhase
        '
        resources.ApplyResources(Me.lblWaitSinkPhase, "lblWaitSinkPhase")
        Me.lblWaitSinkPhase.Name = "lblWaitSinkPhase"
        '
        'pgbWaitSinkPhase
        '
        resources.ApplyResources(Me.pgbWaitSinkPhase, "pgbWaitSinkPhase")
        Me.pgbWaitSinkPhase.Name = "pgbWaitSinkPhase"
        Me.pgbWaitSinkPhase.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'fraWaitSinkPhaseEnd
        '
        Me.fraWaitSinkPhaseEnd.Controls.Add(Me.lblWaitSinkPhaseEndFinished)
        Me.fraWaitSinkPhaseEnd.Controls.Add(Me.lblWaitSinkPhaseEnd)
        Me.fraWaitSinkPhaseEnd.Controls.Add(Me.pgbWaitSinkPhaseEnd)
        resources.ApplyResources(Me.fraWaitSinkPhaseEnd, "fraWaitSinkPhaseEnd")
        Me.fraWaitSinkPhaseEnd.Name = "fraWaitSinkPhaseEnd"
        Me.fraWaitSinkPhaseEnd.TabStop = False
        '
        'lblWaitSinkPhaseEndFinished
        '
        resources.ApplyResources(Me.lblWaitSinkPhaseEndFinished, "lblWaitSinkPhaseEndFinished")
        Me.lblWaitSinkPhaseEndFinished.Name = "lblWaitSinkPhaseEndFinished"
        '
        'lblWaitSinkPhaseEnd
        '
        resources.ApplyResources(Me.lblWaitSinkPhaseEnd, "lblWaitSinkPhaseEnd")
        Me.lblWaitSinkPhaseEnd.Name = "lblWaitSinkPhaseEnd"
        '
        'pgbWaitSinkPhaseEnd
        '
        resources.ApplyResources(Me.pgbWaitSinkPhaseEnd, "pgbWaitSinkPhaseEnd")
        Me.pgbWaitSinkPhaseEnd.Name = "pgbWaitSinkPhaseEnd"
        Me.pgbWaitSinkPhaseEnd.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'fraWaitSettlingTime
        '
        Me.fraWaitSettlingTime.Controls.Add(Me.lblWaitSettlingTimeFinished)
        Me.fraWaitSettlingTime.Controls.Add(Me.lblWaitSettlingTime)
        Me.fraWaitSettlingTime.Controls.Add(Me.pgbWaitSettlingTime)
        resources.ApplyResources(Me.fraWaitSettlingTime, "fraWaitSettlingTime")
        Me.fraWaitSettlingTime.Name = "fraWaitSettlingTime"
        Me.fraWaitSettlingTime.TabStop = False
        '
        'lblWaitSettlingTimeFinished
        '
        resources.ApplyResources(Me.lblWaitSettlingTimeFinished, "lblWaitSettlingTimeFinished")
        Me.lblWaitSettlingTimeFinished.Name = "lblWaitSettlingTimeFinished"
        '
        'lblWaitSettlingTime
        '
        resources.ApplyResources(Me.lblWaitSettlingTime, "lblWaitSettlingTime")
        Me.lblWaitSettlingTime.Name = "lblWaitSettlingTime"
        '
        'pgbWaitSettlingTime
        '
        resources.ApplyResources(Me.pgbWaitSettlingTime, "pgbWaitSettlingTime")
        Me.pgbWaitSettlingTime.Name = "pgbWaitSettlingTime"
        Me.pgbWaitSettlingTime.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'fraResults
        '
        Me.fraResults.Controls.Add(Me.lblRelayStates)
        Me.fraResults.Controls.Add(Me.lblRelayStatesD)
        Me.fraResults.Controls.Add(Me.fraResultFail)
        Me.fraResults.Controls.Add(Me.fraResultSuccess)
        Me.fraResults.Controls.Add(Me.lblT90Difference)
        Me.fraResults.Controls.Add(Me.lblT90DifferenceD)
        Me.fraResults.Controls.Add(Me.lblSensorTolerance)
        Me.fraResults.Controls.Add(Me.lblSensorToleranceD)
        resources.ApplyResources(Me.fraResults, "fraResults")
        Me.fraResults.Name = "fraResults"
        Me.fraResults.TabStop = False
        '
        'lblRelayStates
        '
        Me.lblRelayStates.BackColor = System.Drawing.Color.White
        Me.lblRelayStates.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblRelayStates, "lblRelayStates")
        Me.lblRelayStates.Name = "lblRelayStates"
        '
        'lblRelayStatesD
        '
        resources.ApplyResources(Me.lblRelayStatesD, "lblRelayStatesD")
        Me.lblRelayStatesD.Name = "lblRelayStatesD"
        '
        'fraResultFail
        '
        Me.fraResultFail.Controls.Add(Me.lblResultFail)
        Me.fraResultFail.Controls.Add(Me.picResultFail)
        resources.ApplyResources(Me.fraResultFail, "fraResultFail")
        Me.fraResultFail.Name = "fraResultFail"
        '
        'lblResultFail
        '
        resources.ApplyResources(Me.lblResultFail, "lblResultFail")
        Me.lblResultFail.Name = "lblResultFail"
        '
        'picResultFail
        '
        Me.picResultFail.Image = My.Resources.Resources.None
        resources.ApplyResources(Me.picResultFail, "picResultFail")
        Me.picResultFail.Name = "picResultFail"
        Me.picResultFail.TabStop = False
        '
        'fraResultSuccess
        '
        Me.fraResultSuccess.Controls.Add(Me.lblResultSuccess)
        Me.fraResultSuccess.Controls.Add(Me.picResultSuccess)
        resources.ApplyResources(Me.fraResultSuccess, "fraResultSuccess")
        Me.fraResultSuccess.Name = "fraResultSuccess"
        '
        'lblResultSuccess
        '
        resources.ApplyResources(Me.lblResultSuccess, "lblResultSuccess")
        Me.lblResultSuccess.Name = "lblResultSuccess"
        '
        'picResultSuccess
        '
        Me.picResultSuccess.Image = My.Resources.Resources.OK
        resources.ApplyResources(Me.picResultSuccess, "picResultSuccess")
        Me.picResultSuccess.Name = "picResultSuccess"
        Me.picResultSuccess.TabStop = False
        '
        'lblT90Difference
        '
        Me.lblT90Difference.BackColor = System.Drawing.Color.White
        Me.lblT90Difference.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblT90Difference, "lblT90Difference")
        Me.lblT90Difference.Name = "lblT90Difference"
        '
        'lblT90DifferenceD
        '
        resources.ApplyResources(Me.lblT90DifferenceD, "lblT90DifferenceD")
        Me.lblT90DifferenceD.Name = "lblT90DifferenceD"
        '
        'lblSensorTolerance
        '
        Me.lblSensorTolerance.BackColor = System.Drawing.Color.White
        Me.lblSensorTolerance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSensorTolerance, "lblSensorTolerance")
        Me.lblSensorTolerance.Name = "lblSensorTolerance"
        '
        'lblSensorToleranceD
        '
        resources.ApplyResources(Me.lblSensorToleranceD, "lblSensorToleranceD")
        Me.lblSensorToleranceD.Name = "lblSensorToleranceD"
        '
        'btnCreateProofProtocol
        '
        resources.ApplyResources(Me.btnCreateProofProtocol, "btnCreateProofProtocol")
        Me.btnCreateProofProtocol.Name = "btnCreateProofProtocol"
        Me.btnCreateProofProtocol.UseVisualStyleBackColor = True
        '
        'fraButtons
        '
        Me.fraButtons.Controls.Add(Me.btnClose)
        Me.fraButtons.Controls.Add(Me.btnRestartTest)
        Me.fraButtons.Controls.Add(Me.btnCreateProofProtocol)
        resources.ApplyResources(Me.fraButtons, "fraButtons")
        Me.fraButtons.Name = "fraButtons"
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnRestartTest
        '
        resources.ApplyResources(Me.btnRestartTest, "btnRestartTest")
        Me.btnRestartTest.Name = "btnRestartTest"
        Me.btnRestartTest.UseVisualStyleBackColor = True
        '
        'tmrWatchdog
        '
        Me.tmrWatchdog.Interval = 200
        '
        'picLED_RX
        '
        Me.picLED_RX.BackColor = System.Drawing.Color.White
        Me.picLED_RX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLED_RX, "picLED_RX")
        Me.picLED_RX.Name = "picLED_RX"
        Me.picLED_RX.TabStop = False
        '
        'lblGraph01_20
        '
        resources.ApplyResources(Me.lblGraph01_20, "lblGraph01_20")
        Me.lblGraph01_20.Name = "lblGraph01_20"
        '
        'lblGraph01_19
        '
        resources.ApplyResources(Me.lblGraph01_19, "lblGraph01_19")
        Me.lblGraph01_19.Name = "lblGraph01_19"
        '
        'lblGraph01_18
        '
        resources.ApplyResources(Me.lblGraph01_18, "lblGraph01_18")
        Me.lblGraph01_18.Name = "lblGraph01_18"
        '
        'lblGraph01_17
        '
        resources.ApplyResources(Me.lblGraph01_17, "lblGraph01_17")
        Me.lblGraph01_17.Name = "lblGraph01_17"
        '
        'lblGraph01_16
        '
        resources.ApplyResources(Me.lblGraph01_16, "lblGraph01_16")
        Me.lblGraph01_16.Name = "lblGraph01_16"
        '
        'lblGraph01_15
        '
        resources.ApplyResources(Me.lblGraph01_15, "lblGraph01_15")
        Me.lblGraph01_15.Name = "lblGraph01_15"
        '
        'lblGraph01_14
        '
        resources.ApplyResources(Me.lblGraph01_14, "lblGraph01_14")
        Me.lblGraph01_14.Name = "lblGraph01_14"
        '
        'lblGraph01_13
        '
        resources.ApplyResources(Me.lblGraph01_13, "lblGraph01_13")
        Me.lblGraph01_13.Name = "lblGraph01_13"
        '
        'lblGraph01_12
        '
        resources.ApplyResources(Me.lblGraph01_12, "lblGraph01_12")
        Me.lblGraph01_12.Name = "lblGraph01_12"
        '
        'lblGraph01_11
        '
        resources.ApplyResources(Me.lblGraph01_11, "lblGraph01_11")
        Me.lblGraph01_11.Name = "lblGraph01_11"
        '
        'lblGraph01_10
        '
        resources.ApplyResources(Me.lblGraph01_10, "lblGraph01_10")
        Me.lblGraph01_10.Name = "lblGraph01_10"
        '
        'lblGraph01_9
        '
        resources.ApplyResources(Me.lblGraph01_9, "lblGraph01_9")
        Me.lblGraph01_9.Name = "lblGraph01_9"
        '
        'lblGraph01_8
        '
        resources.ApplyResources(Me.lblGraph01_8, "lblGraph01_8")
        Me.lblGraph01_8.Name = "lblGraph01_8"
        '
        'lblGraph01_7
        '
        resources.ApplyResources(Me.lblGraph01_7, "lblGraph01_7")
        Me.lblGraph01_7.Name = "lblGraph01_7"
        '
        'lblGraph01_6
        '
        resources.ApplyResources(Me.lblGraph01_6, "lblGraph01_6")
        Me.lblGraph01_6.Name = "lblGraph01_6"
        '
        'lblGraph01_5
        '
        resources.ApplyResources(Me.lblGraph01_5, "lblGraph01_5")
        Me.lblGraph01_5.Name = "lblGraph01_5"
        '
        'lblGraph01_4
        '
        resources.ApplyResources(Me.lblGraph01_4, "lblGraph01_4")
        Me.lblGraph01_4.Name = "lblGraph01_4"
        '
        'lblGraph01_3
        '
        resources.ApplyResources(Me.lblGraph01_3, "lblGraph01_3")
        Me.lblGraph01_3.Name = "lblGraph01_3"
        '
        'lblGraph01_2
        '
        resources.ApplyResources(Me.lblGraph01_2, "lblGraph01_2")
        Me.lblGraph01_2.Name = "lblGraph01_2"
        '
        'lblGraph01_1
        '
        resources.ApplyResources(Me.lblGraph01_1, "lblGraph01_1")
        Me.lblGraph01_1.Name = "lblGraph01_1"
        '
        'lblGraph01_0
        '
        resources.ApplyResources(Me.lblGraph01_0, "lblGraph01_0")
        Me.lblGraph01_0.Name = "lblGraph01_0"
        '
        'frmGsOsaProof
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.fraButtons)
        Me.Controls.Add(Me.fraResults)
        Me.Controls.Add(Me.fraWaitSettlingTime)
        Me.Controls.Add(Me.fraWaitSinkPhaseEnd)
        Me.Controls.Add(Me.fraWaitSinkPhase)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.fraWaitStartNiveau)
        Me.Controls.Add(Me.fraUserInput)
        Me.Controls.Add(Me.fraRelays)
        Me.Controls.Add(Me.fraO2Level)
        Me.Controls.Add(Me.lblLED_RX1)
        Me.Controls.Add(Me.picLED_RX)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmGsOsaProof"
        Me.fraO2Level.ResumeLayout(False)
        Me.fraGraph01.ResumeLayout(False)
        CType(Me.picGraph01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraProoftestLevel2.ResumeLayout(False)
        Me.fraProoftestLevel2.PerformLayout()
        CType(Me.picProoftestLevelLine2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAlarmLevel.ResumeLayout(False)
        Me.fraAlarmLevel.PerformLayout()
        CType(Me.picAlarmLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDAlarmLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlarmLevelLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraProoftestLevel.ResumeLayout(False)
        Me.fraProoftestLevel.PerformLayout()
        CType(Me.picProoftestLevelLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraRelays.ResumeLayout(False)
        Me.fraUserInput.ResumeLayout(False)
        Me.fraUserInput.PerformLayout()
        Me.fraWaitStartNiveau.ResumeLayout(False)
        Me.fraWaitStartNiveau.PerformLayout()
        Me.fraWaitSinkPhase.ResumeLayout(False)
        Me.fraWaitSinkPhase.PerformLayout()
        Me.fraWaitSinkPhaseEnd.ResumeLayout(False)
        Me.fraWaitSinkPhaseEnd.PerformLayout()
        Me.fraWaitSettlingTime.ResumeLayout(False)
        Me.fraWaitSettlingTime.PerformLayout()
        Me.fraResults.ResumeLayout(False)
        Me.fraResultFail.ResumeLayout(False)
        Me.fraResultFail.PerformLayout()
        CType(Me.picResultFail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraResultSuccess.ResumeLayout(False)
        Me.fraResultSuccess.PerformLayout()
        CType(Me.picResultSuccess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraButtons.ResumeLayout(False)
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tmrLED_RX As System.Windows.Forms.Timer
    Friend WithEvents lblLED_RX1 As System.Windows.Forms.Label
    Friend WithEvents picLED_RX As System.Windows.Forms.PictureBox
    Friend WithEvents fraO2Level As System.Windows.Forms.GroupBox
    Friend WithEvents lblO2Level As System.Windows.Forms.Label
    Friend WithEvents fraGraph01 As System.Windows.Forms.Panel
    Friend WithEvents fraAlarmLevel As System.Windows.Forms.Panel
    Friend WithEvents lblAlarmLevel As System.Windows.Forms.Label
    Friend WithEvents picAlarmLevel As System.Windows.Forms.PictureBox
    Friend WithEvents picLEDAlarmLevel As System.Windows.Forms.PictureBox
    Friend WithEvents picAlarmLevelLine As System.Windows.Forms.PictureBox
    Friend WithEvents picGraph01 As System.Windows.Forms.PictureBox
    Friend WithEvents fraRelays As System.Windows.Forms.GroupBox
    Friend WithEvents lblRelayAlarm1 As System.Windows.Forms.Label
    Friend WithEvents lblRelayAlarm2 As System.Windows.Forms.Label
    Friend WithEvents lblRelaySignal As System.Windows.Forms.Label
    Friend WithEvents fraUserInput As System.Windows.Forms.GroupBox
    Friend WithEvents txtNameTester As System.Windows.Forms.TextBox
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents txtO2TestGas As System.Windows.Forms.TextBox
    Friend WithEvents lblO2TestGas As System.Windows.Forms.Label
    Friend WithEvents lblO2TestGasU As System.Windows.Forms.Label
    Friend WithEvents lblNameTester As System.Windows.Forms.Label
    Friend WithEvents fraWaitStartNiveau As System.Windows.Forms.GroupBox
    Friend WithEvents lblWaitStartNiveauFinished As System.Windows.Forms.Label
    Friend WithEvents lblWaitStartNiveau As System.Windows.Forms.Label
    Friend WithEvents pgbWaitStartNiveau As System.Windows.Forms.ProgressBar
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents fraWaitSinkPhase As System.Windows.Forms.GroupBox
    Friend WithEvents lblWaitSinkPhase2 As System.Windows.Forms.Label
    Friend WithEvents lblWaitSinkPhase1 As System.Windows.Forms.Label
    Friend WithEvents lblWaitSinkPhaseFinished As System.Windows.Forms.Label
    Friend WithEvents lblWaitSinkPhase As System.Windows.Forms.Label
    Friend WithEvents pgbWaitSinkPhase As System.Windows.Forms.ProgressBar
    Friend WithEvents fraWaitSinkPhaseEnd As System.Windows.Forms.GroupBox
    Friend WithEvents lblWaitSinkPhaseEndFinished As System.Windows.Forms.Label
    Friend WithEvents lblWaitSinkPhaseEnd As System.Windows.Forms.Label
    Friend WithEvents pgbWaitSinkPhaseEnd As System.Windows.Forms.ProgressBar
    Friend WithEvents fraWaitSettlingTime As System.Windows.Forms.GroupBox
    Friend WithEvents lblWaitSettlingTimeFinished As System.Windows.Forms.Label
    Friend WithEvents lblWaitSettlingTime As System.Windows.Forms.Label
    Friend WithEvents pgbWaitSettlingTime As System.Windows.Forms.ProgressBar
    Friend WithEvents fraResults As System.Windows.Forms.GroupBox
    Friend WithEvents lblRelayStates As System.Windows.Forms.Label
    Friend WithEvents lblRelayStatesD As System.Windows.Forms.Label
    Friend WithEvents fraResultFail As System.Windows.Forms.Panel
    Friend WithEvents lblResultFail As System.Windows.Forms.Label
    Friend WithEvents picResultFail As System.Windows.Forms.PictureBox
    Friend WithEvents fraResultSuccess As System.Windows.Forms.Panel
    Friend WithEvents lblResultSuccess As System.Windows.Forms.Label
    Friend WithEvents picResultSuccess As System.Windows.Forms.PictureBox
    Friend WithEvents lblT90Difference As System.Windows.Forms.Label
    Friend WithEvents lblT90DifferenceD As System.Windows.Forms.Label
    Friend WithEvents lblSensorTolerance As System.Windows.Forms.Label
    Friend WithEvents lblSensorToleranceD As System.Windows.Forms.Label
    Friend WithEvents btnCreateProofProtocol As System.Windows.Forms.Button
    Friend WithEvents fraButtons As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnRestartTest As System.Windows.Forms.Button
    Friend WithEvents tmrWatchdog As System.Windows.Forms.Timer
    Friend WithEvents fraProoftestLevel As System.Windows.Forms.Panel
    Friend WithEvents lblProoftestLevel As System.Windows.Forms.Label
    Friend WithEvents picProoftestLevelLine As System.Windows.Forms.PictureBox
    Friend WithEvents fraProoftestLevel2 As System.Windows.Forms.Panel
    Friend WithEvents picProoftestLevelLine2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblProoftestLevel2 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_20 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_19 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_18 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_17 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_16 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_15 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_14 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_13 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_12 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_11 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_10 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_9 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_8 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_7 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_6 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_5 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_4 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_3 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_2 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_1 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_0 As System.Windows.Forms.Label
End Class
