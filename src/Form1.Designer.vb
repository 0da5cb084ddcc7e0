<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.LabelPort = New System.Windows.Forms.Label()
        Me.ComboBoxPort = New System.Windows.Forms.ComboBox()
        Me.LabelDevice = New System.Windows.Forms.Label()
        Me.LabelDescription = New System.Windows.Forms.Label()
        Me.LabelStaticAngle = New System.Windows.Forms.Label()
        Me.StaticAngle = New DalveLin.ClassNumericUpDown()
        Me.LabelRevLimit1 = New System.Windows.Forms.Label()
        Me.RevLimit1 = New DalveLin.ClassNumericUpDown()
        Me.LabelRevLimit2 = New System.Windows.Forms.Label()
        Me.RevLimit2 = New DalveLin.ClassNumericUpDown()
        Me.LabelDelayComp = New System.Windows.Forms.Label()
        Me.DelayComp = New DalveLin.ClassNumericUpDown()
        Me.LabelSelectedIgnitionMap = New System.Windows.Forms.Label()
        Me.SelectedIgnitionMap = New DalveLin.ClassNumericUpDown()
        Me.LabelNrIgnPointsMap1 = New System.Windows.Forms.Label()
        Me.NrIgnPointsMap1 = New DalveLin.ClassNumericUpDown()
        Me.LabelNrIgnPointsMap2 = New System.Windows.Forms.Label()
        Me.NrIgnPointsMap2 = New DalveLin.ClassNumericUpDown()
        Me.LabelAdvance1 = New System.Windows.Forms.Label()
        Me.Advance1 = New DalveLin.ClassNumericUpDown()
        Me.LabelAdvance2 = New System.Windows.Forms.Label()
        Me.Advance2 = New DalveLin.ClassNumericUpDown()
        Me.LabelKillTime = New System.Windows.Forms.Label()
        Me.KillTime = New DalveLin.ClassNumericUpDown()
        Me.LabelMinStartingRpm = New System.Windows.Forms.Label()
        Me.MinStartingRpm = New DalveLin.ClassNumericUpDown()
        Me.LabelNrRevsWithoutIgn = New System.Windows.Forms.Label()
        Me.NrRevsWithoutIgn = New DalveLin.ClassNumericUpDown()
        Me.LabelTrigMode = New System.Windows.Forms.Label()
        Me.TrigMode = New DalveLin.ClassNumericUpDown()
        Me.LabelShiftLight = New System.Windows.Forms.Label()
        Me.ShiftLight = New DalveLin.ClassNumericUpDown()
        Me.MapSwitch = New System.Windows.Forms.CheckBox()
        Me.InvertPickupPolarity = New System.Windows.Forms.CheckBox()
        Me.HighLevelStop = New System.Windows.Forms.CheckBox()
        Me.ButtonConnect = New System.Windows.Forms.Button()
        Me.ButtonRead = New System.Windows.Forms.Button()
        Me.ButtonWrite = New System.Windows.Forms.Button()
        Me.ButtonCoilTest = New System.Windows.Forms.Button()
        Me.ButtonPvOpen = New System.Windows.Forms.Button()
        Me.ButtonPvClose = New System.Windows.Forms.Button()
        Me.LabelMapRow1 = New System.Windows.Forms.Label()
        Me.LabelMapRow2 = New System.Windows.Forms.Label()
        Me.LabelMapRow3 = New System.Windows.Forms.Label()
        Me.LabelMapRow4 = New System.Windows.Forms.Label()
        CType(Me.StaticAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RevLimit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RevLimit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayComp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectedIgnitionMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NrIgnPointsMap1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NrIgnPointsMap2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Advance1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Advance2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KillTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinStartingRpm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NrRevsWithoutIgn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrigMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShiftLight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelPort
        '
        Me.LabelPort.AutoSize = True
        Me.LabelPort.Location = New System.Drawing.Point(12, 15)
        Me.LabelPort.Name = "LabelPort"
        Me.LabelPort.TabIndex = 0
        Me.LabelPort.Text = "Port:"
        '
        'ComboBoxPort
        '
        Me.ComboBoxPort.Location = New System.Drawing.Point(50, 12)
        Me.ComboBoxPort.Name = "ComboBoxPort"
        Me.ComboBoxPort.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxPort.TabIndex = 1
        '
        'LabelDevice
        '
        Me.LabelDevice.AutoSize = True
        Me.LabelDevice.Location = New System.Drawing.Point(300, 15)
        Me.LabelDevice.Name = "LabelDevice"
        Me.LabelDevice.TabIndex = 2
        Me.LabelDevice.Text = ""
        '
        'LabelDescription
        '
        Me.LabelDescription.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDescription.Size = New System.Drawing.Size(150, 20)
        Me.LabelDescription.Location = New System.Drawing.Point(380, 12)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.TabIndex = 3
        Me.LabelDescription.Text = ""
        '
        'LabelStaticAngle
        '
        Me.LabelStaticAngle.AutoSize = True
        Me.LabelStaticAngle.Location = New System.Drawing.Point(12, 48)
        Me.LabelStaticAngle.Name = "LabelStaticAngle"
        Me.LabelStaticAngle.TabIndex = 4
        Me.LabelStaticAngle.Text = "Static angle"
        '
        'StaticAngle
        '
        Me.StaticAngle.DecimalPlaces = 1
        Me.StaticAngle.Location = New System.Drawing.Point(122, 45)
        Me.StaticAngle.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.StaticAngle.Name = "StaticAngle"
        Me.StaticAngle.Size = New System.Drawing.Size(70, 20)
        Me.StaticAngle.TabIndex = 5
        '
        'LabelRevLimit1
        '
        Me.LabelRevLimit1.AutoSize = True
        Me.LabelRevLimit1.Location = New System.Drawing.Point(12, 74)
        Me.LabelRevLimit1.Name = "LabelRevLimit1"
        Me.LabelRevLimit1.TabIndex = 6
        Me.LabelRevLimit1.Text = "Rev limit 1"
        '
        'RevLimit1
        '
        Me.RevLimit1.Location = New System.Drawing.Point(122, 71)
        Me.RevLimit1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.RevLimit1.Name = "RevLimit1"
        Me.RevLimit1.Size = New System.Drawing.Size(70, 20)
        Me.RevLimit1.TabIndex = 7
        '
        'LabelRevLimit2
        '
        Me.LabelRevLimit2.AutoSize = True
        Me.LabelRevLimit2.Location = New System.Drawing.Point(12, 100)
        Me.LabelRevLimit2.Name = "LabelRevLimit2"
        Me.LabelRevLimit2.TabIndex = 8
        Me.LabelRevLimit2.Text = "Rev limit 2"
        '
        'RevLimit2
        '
        Me.RevLimit2.Location = New System.Drawing.Point(122, 97)
        Me.RevLimit2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.RevLimit2.Name = "RevLimit2"
        Me.RevLimit2.Size = New System.Drawing.Size(70, 20)
        Me.RevLimit2.TabIndex = 9
        '
        'LabelDelayComp
        '
        Me.LabelDelayComp.AutoSize = True
        Me.LabelDelayComp.Location = New System.Drawing.Point(12, 126)
        Me.LabelDelayComp.Name = "LabelDelayComp"
        Me.LabelDelayComp.TabIndex = 10
        Me.LabelDelayComp.Text = "Delay comp."
        '
        'DelayComp
        '
        Me.DelayComp.Location = New System.Drawing.Point(122, 123)
        Me.DelayComp.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.DelayComp.Name = "DelayComp"
        Me.DelayComp.Size = New System.Drawing.Size(70, 20)
        Me.DelayComp.TabIndex = 11
        '
        'LabelSelectedIgnitionMap
        '
        Me.LabelSelectedIgnitionMap.AutoSize = True
        Me.LabelSelectedIgnitionMap.Location = New System.Drawing.Point(12, 152)
        Me.LabelSelectedIgnitionMap.Name = "LabelSelectedIgnitionMap"
        Me.LabelSelectedIgnitionMap.TabIndex = 12
        Me.LabelSelectedIgnitionMap.Text = "Selected map"
        '
        'SelectedIgnitionMap
        '
        Me.SelectedIgnitionMap.Location = New System.Drawing.Point(122, 149)
        Me.SelectedIgnitionMap.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.SelectedIgnitionMap.Name = "SelectedIgnitionMap"
        Me.SelectedIgnitionMap.Size = New System.Drawing.Size(70, 20)
        Me.SelectedIgnitionMap.TabIndex = 13
        '
        'LabelNrIgnPointsMap1
        '
        Me.LabelNrIgnPointsMap1.AutoSize = True
        Me.LabelNrIgnPointsMap1.Location = New System.Drawing.Point(12, 178)
        Me.LabelNrIgnPointsMap1.Name = "LabelNrIgnPointsMap1"
        Me.LabelNrIgnPointsMap1.TabIndex = 14
        Me.LabelNrIgnPointsMap1.Text = "Map 1 points"
        '
        'NrIgnPointsMap1
        '
        Me.NrIgnPointsMap1.Location = New System.Drawing.Point(122, 175)
        Me.NrIgnPointsMap1.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NrIgnPointsMap1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NrIgnPointsMap1.Name = "NrIgnPointsMap1"
        Me.NrIgnPointsMap1.Size = New System.Drawing.Size(70, 20)
        Me.NrIgnPointsMap1.TabIndex = 15
        Me.NrIgnPointsMap1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelNrIgnPointsMap2
        '
        Me.LabelNrIgnPointsMap2.AutoSize = True
        Me.LabelNrIgnPointsMap2.Location = New System.Drawing.Point(12, 204)
        Me.LabelNrIgnPointsMap2.Name = "LabelNrIgnPointsMap2"
        Me.LabelNrIgnPointsMap2.TabIndex = 16
        Me.LabelNrIgnPointsMap2.Text = "Map 2 points"
        '
        'NrIgnPointsMap2
        '
        Me.NrIgnPointsMap2.Location = New System.Drawing.Point(122, 201)
        Me.NrIgnPointsMap2.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NrIgnPointsMap2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NrIgnPointsMap2.Name = "NrIgnPointsMap2"
        Me.NrIgnPointsMap2.Size = New System.Drawing.Size(70, 20)
        Me.NrIgnPointsMap2.TabIndex = 17
        Me.NrIgnPointsMap2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelAdvance1
        '
        Me.LabelAdvance1.AutoSize = True
        Me.LabelAdvance1.Location = New System.Drawing.Point(220, 48)
        Me.LabelAdvance1.Name = "LabelAdvance1"
        Me.LabelAdvance1.TabIndex = 18
        Me.LabelAdvance1.Text = "Advance 1"
        '
        'Advance1
        '
        Me.Advance1.DecimalPlaces = 1
        Me.Advance1.Location = New System.Drawing.Point(330, 45)
        Me.Advance1.Maximum = New Decimal(New Integer() {127, 0, 0, 65536})
        Me.Advance1.Minimum = New Decimal(New Integer() {128, 0, 0, -2147418112})
        Me.Advance1.Name = "Advance1"
        Me.Advance1.Size = New System.Drawing.Size(70, 20)
        Me.Advance1.TabIndex = 19
        Me.Advance1.Value = New Decimal(New Integer() {128, 0, 0, -2147418112})
        '
        'LabelAdvance2
        '
        Me.LabelAdvance2.AutoSize = True
        Me.LabelAdvance2.Location = New System.Drawing.Point(220, 74)
        Me.LabelAdvance2.Name = "LabelAdvance2"
        Me.LabelAdvance2.TabIndex = 20
        Me.LabelAdvance2.Text = "Advance 2"
        '
        'Advance2
        '
        Me.Advance2.DecimalPlaces = 1
        Me.Advance2.Location = New System.Drawing.Point(330, 71)
        Me.Advance2.Maximum = New Decimal(New Integer() {127, 0, 0, 65536})
        Me.Advance2.Minimum = New Decimal(New Integer() {128, 0, 0, -2147418112})
        Me.Advance2.Name = "Advance2"
        Me.Advance2.Size = New System.Drawing.Size(70, 20)
        Me.Advance2.TabIndex = 21
        Me.Advance2.Value = New Decimal(New Integer() {128, 0, 0, -2147418112})
        '
        'LabelKillTime
        '
        Me.LabelKillTime.AutoSize = True
        Me.LabelKillTime.Location = New System.Drawing.Point(220, 100)
        Me.LabelKillTime.Name = "LabelKillTime"
        Me.LabelKillTime.TabIndex = 22
        Me.LabelKillTime.Text = "Shift kill"
        '
        'KillTime
        '
        Me.KillTime.Location = New System.Drawing.Point(330, 97)
        Me.KillTime.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.KillTime.Name = "KillTime"
        Me.KillTime.Size = New System.Drawing.Size(70, 20)
        Me.KillTime.TabIndex = 23
        '
        'LabelMinStartingRpm
        '
        Me.LabelMinStartingRpm.AutoSize = True
        Me.LabelMinStartingRpm.Location = New System.Drawing.Point(220, 126)
        Me.LabelMinStartingRpm.Name = "LabelMinStartingRpm"
        Me.LabelMinStartingRpm.TabIndex = 24
        Me.LabelMinStartingRpm.Text = "Min. starting rpm"
        '
        'MinStartingRpm
        '
        Me.MinStartingRpm.Location = New System.Drawing.Point(330, 123)
        Me.MinStartingRpm.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.MinStartingRpm.Name = "MinStartingRpm"
        Me.MinStartingRpm.Size = New System.Drawing.Size(70, 20)
        Me.MinStartingRpm.TabIndex = 25
        '
        'LabelNrRevsWithoutIgn
        '
        Me.LabelNrRevsWithoutIgn.AutoSize = True
        Me.LabelNrRevsWithoutIgn.Location = New System.Drawing.Point(220, 152)
        Me.LabelNrRevsWithoutIgn.Name = "LabelNrRevsWithoutIgn"
        Me.LabelNrRevsWithoutIgn.TabIndex = 26
        Me.LabelNrRevsWithoutIgn.Text = "Revs without ign."
        '
        'NrRevsWithoutIgn
        '
        Me.NrRevsWithoutIgn.Location = New System.Drawing.Point(330, 149)
        Me.NrRevsWithoutIgn.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NrRevsWithoutIgn.Name = "NrRevsWithoutIgn"
        Me.NrRevsWithoutIgn.Size = New System.Drawing.Size(70, 20)
        Me.NrRevsWithoutIgn.TabIndex = 27
        '
        'LabelTrigMode
        '
        Me.LabelTrigMode.AutoSize = True
        Me.LabelTrigMode.Location = New System.Drawing.Point(220, 178)
        Me.LabelTrigMode.Name = "LabelTrigMode"
        Me.LabelTrigMode.TabIndex = 28
        Me.LabelTrigMode.Text = "Trigger mode"
        '
        'TrigMode
        '
        Me.TrigMode.Location = New System.Drawing.Point(330, 175)
        Me.TrigMode.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.TrigMode.Name = "TrigMode"
        Me.TrigMode.Size = New System.Drawing.Size(70, 20)
        Me.TrigMode.TabIndex = 29
        '
        'LabelShiftLight
        '
        Me.LabelShiftLight.AutoSize = True
        Me.LabelShiftLight.Location = New System.Drawing.Point(220, 204)
        Me.LabelShiftLight.Name = "LabelShiftLight"
        Me.LabelShiftLight.TabIndex = 30
        Me.LabelShiftLight.Text = "Shift light rpm"
        '
        'ShiftLight
        '
        Me.ShiftLight.Location = New System.Drawing.Point(330, 201)
        Me.ShiftLight.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.ShiftLight.Name = "ShiftLight"
        Me.ShiftLight.Size = New System.Drawing.Size(70, 20)
        Me.ShiftLight.TabIndex = 31
        '
        'MapSwitch
        '
        Me.MapSwitch.AutoSize = True
        Me.MapSwitch.Location = New System.Drawing.Point(430, 45)
        Me.MapSwitch.Name = "MapSwitch"
        Me.MapSwitch.TabIndex = 32
        Me.MapSwitch.Text = "Map switch"
        Me.MapSwitch.UseVisualStyleBackColor = True
        '
        'InvertPickupPolarity
        '
        Me.InvertPickupPolarity.AutoSize = True
        Me.InvertPickupPolarity.Location = New System.Drawing.Point(430, 71)
        Me.InvertPickupPolarity.Name = "InvertPickupPolarity"
        Me.InvertPickupPolarity.TabIndex = 33
        Me.InvertPickupPolarity.Text = "Invert pickup polarity"
        Me.InvertPickupPolarity.UseVisualStyleBackColor = True
        '
        'HighLevelStop
        '
        Me.HighLevelStop.AutoSize = True
        Me.HighLevelStop.Location = New System.Drawing.Point(430, 97)
        Me.HighLevelStop.Name = "HighLevelStop"
        Me.HighLevelStop.TabIndex = 34
        Me.HighLevelStop.Text = "High level stop"
        Me.HighLevelStop.UseVisualStyleBackColor = True
        '
        'ButtonConnect
        '
        Me.ButtonConnect.Location = New System.Drawing.Point(210, 11)
        Me.ButtonConnect.Name = "ButtonConnect"
        Me.ButtonConnect.Size = New System.Drawing.Size(75, 23)
        Me.ButtonConnect.TabIndex = 35
        Me.ButtonConnect.Text = "Connect"
        Me.ButtonConnect.UseVisualStyleBackColor = True
        '
        'ButtonRead
        '
        Me.ButtonRead.Location = New System.Drawing.Point(620, 45)
        Me.ButtonRead.Name = "ButtonRead"
        Me.ButtonRead.Size = New System.Drawing.Size(75, 23)
        Me.ButtonRead.TabIndex = 36
        Me.ButtonRead.Text = "Read"
        Me.ButtonRead.UseVisualStyleBackColor = True
        '
        'ButtonWrite
        '
        Me.ButtonWrite.Location = New System.Drawing.Point(620, 71)
        Me.ButtonWrite.Name = "ButtonWrite"
        Me.ButtonWrite.Size = New System.Drawing.Size(75, 23)
        Me.ButtonWrite.TabIndex = 37
        Me.ButtonWrite.Text = "Write"
        Me.ButtonWrite.UseVisualStyleBackColor = True
        '
        'ButtonCoilTest
        '
        Me.ButtonCoilTest.Location = New System.Drawing.Point(620, 97)
        Me.ButtonCoilTest.Name = "ButtonCoilTest"
        Me.ButtonCoilTest.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCoilTest.TabIndex = 38
        Me.ButtonCoilTest.Text = "Coil test"
        Me.ButtonCoilTest.UseVisualStyleBackColor = True
        '
        'ButtonPvOpen
        '
        Me.ButtonPvOpen.Location = New System.Drawing.Point(620, 123)
        Me.ButtonPvOpen.Name = "ButtonPvOpen"
        Me.ButtonPvOpen.Size = New System.Drawing.Size(75, 23)
        Me.ButtonPvOpen.TabIndex = 39
        Me.ButtonPvOpen.Text = "Pv open"
        Me.ButtonPvOpen.UseVisualStyleBackColor = True
        '
        'ButtonPvClose
        '
        Me.ButtonPvClose.Location = New System.Drawing.Point(620, 149)
        Me.ButtonPvClose.Name = "ButtonPvClose"
        Me.ButtonPvClose.Size = New System.Drawing.Size(75, 23)
        Me.ButtonPvClose.TabIndex = 40
        Me.ButtonPvClose.Text = "Pv close"
        Me.ButtonPvClose.UseVisualStyleBackColor = True
        '
        'LabelMapRow1
        '
        Me.LabelMapRow1.AutoSize = True
        Me.LabelMapRow1.Location = New System.Drawing.Point(12, 243)
        Me.LabelMapRow1.Name = "LabelMapRow1"
        Me.LabelMapRow1.TabIndex = 41
        Me.LabelMapRow1.Text = "Map 1 angle"
        '
        'LabelMapRow2
        '
        Me.LabelMapRow2.AutoSize = True
        Me.LabelMapRow2.Location = New System.Drawing.Point(12, 269)
        Me.LabelMapRow2.Name = "LabelMapRow2"
        Me.LabelMapRow2.TabIndex = 42
        Me.LabelMapRow2.Text = "Map 1 rpm"
        '
        'LabelMapRow3
        '
        Me.LabelMapRow3.AutoSize = True
        Me.LabelMapRow3.Location = New System.Drawing.Point(12, 303)
        Me.LabelMapRow3.Name = "LabelMapRow3"
        Me.LabelMapRow3.TabIndex = 43
        Me.LabelMapRow3.Text = "Map 2 angle"
        '
        'LabelMapRow4
        '
        Me.LabelMapRow4.AutoSize = True
        Me.LabelMapRow4.Location = New System.Drawing.Point(12, 329)
        Me.LabelMapRow4.Name = "LabelMapRow4"
        Me.LabelMapRow4.TabIndex = 44
        Me.LabelMapRow4.Text = "Map 2 rpm"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1135, 360)
        Me.Controls.Add(Me.LabelMapRow4)
        Me.Controls.Add(Me.LabelMapRow3)
        Me.Controls.Add(Me.LabelMapRow2)
        Me.Controls.Add(Me.LabelMapRow1)
        Me.Controls.Add(Me.ButtonPvClose)
        Me.Controls.Add(Me.ButtonPvOpen)
        Me.Controls.Add(Me.ButtonCoilTest)
        Me.Controls.Add(Me.ButtonWrite)
        Me.Controls.Add(Me.ButtonRead)
        Me.Controls.Add(Me.ButtonConnect)
        Me.Controls.Add(Me.HighLevelStop)
        Me.Controls.Add(Me.InvertPickupPolarity)
        Me.Controls.Add(Me.MapSwitch)
        Me.Controls.Add(Me.ShiftLight)
        Me.Controls.Add(Me.LabelShiftLight)
        Me.Controls.Add(Me.TrigMode)
        Me.Controls.Add(Me.LabelTrigMode)
        Me.Controls.Add(Me.NrRevsWithoutIgn)
        Me.Controls.Add(Me.LabelNrRevsWithoutIgn)
        Me.Controls.Add(Me.MinStartingRpm)
        Me.Controls.Add(Me.LabelMinStartingRpm)
        Me.Controls.Add(Me.KillTime)
        Me.Controls.Add(Me.LabelKillTime)
        Me.Controls.Add(Me.Advance2)
        Me.Controls.Add(Me.LabelAdvance2)
        Me.Controls.Add(Me.Advance1)
        Me.Controls.Add(Me.LabelAdvance1)
        Me.Controls.Add(Me.NrIgnPointsMap2)
        Me.Controls.Add(Me.LabelNrIgnPointsMap2)
        Me.Controls.Add(Me.NrIgnPointsMap1)
        Me.Controls.Add(Me.LabelNrIgnPointsMap1)
        Me.Controls.Add(Me.SelectedIgnitionMap)
        Me.Controls.Add(Me.LabelSelectedIgnitionMap)
        Me.Controls.Add(Me.DelayComp)
        Me.Controls.Add(Me.LabelDelayComp)
        Me.Controls.Add(Me.RevLimit2)
        Me.Controls.Add(Me.LabelRevLimit2)
        Me.Controls.Add(Me.RevLimit1)
        Me.Controls.Add(Me.LabelRevLimit1)
        Me.Controls.Add(Me.StaticAngle)
        Me.Controls.Add(Me.LabelStaticAngle)
        Me.Controls.Add(Me.LabelDescription)
        Me.Controls.Add(Me.LabelDevice)
        Me.Controls.Add(Me.ComboBoxPort)
        Me.Controls.Add(Me.LabelPort)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DalveLin"
        CType(Me.StaticAngle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RevLimit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RevLimit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayComp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectedIgnitionMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NrIgnPointsMap1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NrIgnPointsMap2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Advance1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Advance2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KillTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinStartingRpm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NrRevsWithoutIgn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrigMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShiftLight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelPort As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPort As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDevice As System.Windows.Forms.Label
    Friend WithEvents LabelDescription As System.Windows.Forms.Label
    Friend WithEvents LabelStaticAngle As System.Windows.Forms.Label
    Friend WithEvents StaticAngle As DalveLin.ClassNumericUpDown
    Friend WithEvents LabelRevLimit1 As System.Windows.Forms.Label
    Friend WithEvents RevLimit1 As DalveLin.ClassNumericUpDown
    Friend WithEvents LabelRevLimit2 As System.Windows.Forms.Label
    Friend WithEvents RevLimit2 As DalveLin.ClassNumericUpDown
    Friend WithEvents LabelDelayComp As System.Windows.Forms.Label
    Friend WithEvents DelayComp As DalveLin.ClassNumericUpDown
    Friend WithEvents LabelSelectedIgnitionMap As System.Windows.Forms.Label
    Friend WithEvents SelectedIgnitionMap As DalveLin.ClassNumericUpDown
    Friend WithEvents LabelNrIgnPointsMap1 As System.Windows.Forms.Label
    Friend WithEvents NrIgnPointsMap1 As DalveLin.ClassNumericUpDown
    Friend WithEvents LabelNrIgnPointsMap2 As System.Windows.Forms.Label
    Friend WithEvents NrIgnPointsMap2 As DalveLin.ClassNumericUpDown
    Friend WithEvents LabelAdvance1 As System.Windows.Forms.Label
    Friend WithEvents Advance1 As DalveLin.ClassNumericUpDown
    Friend WithEvents LabelAdvance2 As System.Windows.Forms.Label
    Friend WithEvents Advance2 As DalveLin.ClassNumericUpDown
    Friend WithEvents LabelKillTime As System.Windows.Forms.Label
    Friend WithEvents KillTime As DalveLin.ClassNumericUpDown
    Friend WithEvents LabelMinStartingRpm As System.Windows.Forms.Label
    Friend WithEvents MinStartingRpm As DalveLin.ClassNumericUpDown
    Friend WithEvents LabelNrRevsWithoutIgn As System.Windows.Forms.Label
    Friend WithEvents NrRevsWithoutIgn As DalveLin.ClassNumericUpDown
    Friend WithEvents LabelTrigMode As System.Windows.Forms.Label
    Friend WithEvents TrigMode As DalveLin.ClassNumericUpDown
    Friend WithEvents LabelShiftLight As System.Windows.Forms.Label
    Friend WithEvents ShiftLight As DalveLin.ClassNumericUpDown
    Friend WithEvents MapSwitch As System.Windows.Forms.CheckBox
    Friend WithEvents InvertPickupPolarity As System.Windows.Forms.CheckBox
    Friend WithEvents HighLevelStop As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonConnect As System.Windows.Forms.Button
    Friend WithEvents ButtonRead As System.Windows.Forms.Button
    Friend WithEvents ButtonWrite As System.Windows.Forms.Button
    Friend WithEvents ButtonCoilTest As System.Windows.Forms.Button
    Friend WithEvents ButtonPvOpen As System.Windows.Forms.Button
    Friend WithEvents ButtonPvClose As System.Windows.Forms.Button
    Friend WithEvents LabelMapRow1 As System.Windows.Forms.Label
    Friend WithEvents LabelMapRow2 As System.Windows.Forms.Label
    Friend WithEvents LabelMapRow3 As System.Windows.Forms.Label
    Friend WithEvents LabelMapRow4 As System.Windows.Forms.Label
End Class
