<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.chkSaveWindowState = New System.Windows.Forms.CheckBox
        Me.gbEndOfClockDuration = New System.Windows.Forms.GroupBox
        Me.txtEndOfDurationMessageText = New System.Windows.Forms.TextBox
        Me.rbEndOfDurationDisplayMessage = New System.Windows.Forms.RadioButton
        Me.rbEndOfDurationAutoResetStart = New System.Windows.Forms.RadioButton
        Me.rbEndOfDurationNothing = New System.Windows.Forms.RadioButton
        Me.chkShowDecimalUnderOneMinute = New System.Windows.Forms.CheckBox
        Me.cdsPeriodDirection = New MD.Options.ClockDirectionSelect
        Me.tsClockWarning = New MD.Options.TimeSelect
        Me.Label3 = New System.Windows.Forms.Label
        Me.tsTitle = New MD.Options.TextSelect
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkStartClockonReset = New System.Windows.Forms.CheckBox
        Me.tsClockLength = New MD.Options.TimeSelect
        Me.chkShowControlScreen = New System.Windows.Forms.CheckBox
        Me.dsDigitType = New MD.Options.DigitTypeSelect
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.ssClockWarning = New MD.Options.SoundSelect
        Me.ssEndOfPeriod = New MD.Options.SoundSelect
        Me.ssBuzzer = New MD.Options.SoundSelect
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnResetColors = New System.Windows.Forms.Button
        Me.csPeriodTime = New MD.Options.ColorSelect
        Me.csText = New MD.Options.ColorSelect
        Me.Label2 = New System.Windows.Forms.Label
        Me.udSelectedThickness = New System.Windows.Forms.NumericUpDown
        Me.csSelectedElement = New MD.Options.ColorSelect
        Me.csFormBackground = New MD.Options.ColorSelect
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnPrintForm = New System.Windows.Forms.Button
        Me.ksStartStopShotClock = New MD.Options.KeySelect
        Me.ksClearShotClock = New MD.Options.KeySelect
        Me.ksResetShotClock = New MD.Options.KeySelect
        Me.btnResetKeys = New System.Windows.Forms.Button
        Me.ksBuzzer = New MD.Options.KeySelect
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.TabPage5.SuspendLayout()
        Me.gbEndOfClockDuration.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.udSelectedThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(471, 301)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(552, 301)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.chkSaveWindowState)
        Me.TabPage5.Controls.Add(Me.gbEndOfClockDuration)
        Me.TabPage5.Controls.Add(Me.chkShowDecimalUnderOneMinute)
        Me.TabPage5.Controls.Add(Me.cdsPeriodDirection)
        Me.TabPage5.Controls.Add(Me.tsClockWarning)
        Me.TabPage5.Controls.Add(Me.Label3)
        Me.TabPage5.Controls.Add(Me.tsTitle)
        Me.TabPage5.Controls.Add(Me.Label4)
        Me.TabPage5.Controls.Add(Me.chkStartClockonReset)
        Me.TabPage5.Controls.Add(Me.tsClockLength)
        Me.TabPage5.Controls.Add(Me.chkShowControlScreen)
        Me.TabPage5.Controls.Add(Me.dsDigitType)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(606, 248)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Other Settings"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'chkSaveWindowState
        '
        Me.chkSaveWindowState.AutoSize = True
        Me.chkSaveWindowState.Location = New System.Drawing.Point(348, 200)
        Me.chkSaveWindowState.Name = "chkSaveWindowState"
        Me.chkSaveWindowState.Size = New System.Drawing.Size(188, 17)
        Me.chkSaveWindowState.TabIndex = 11
        Me.chkSaveWindowState.Text = "Save size and position of windows"
        Me.chkSaveWindowState.UseVisualStyleBackColor = True
        '
        'gbEndOfClockDuration
        '
        Me.gbEndOfClockDuration.Controls.Add(Me.txtEndOfDurationMessageText)
        Me.gbEndOfClockDuration.Controls.Add(Me.rbEndOfDurationDisplayMessage)
        Me.gbEndOfClockDuration.Controls.Add(Me.rbEndOfDurationAutoResetStart)
        Me.gbEndOfClockDuration.Controls.Add(Me.rbEndOfDurationNothing)
        Me.gbEndOfClockDuration.Location = New System.Drawing.Point(39, 131)
        Me.gbEndOfClockDuration.Name = "gbEndOfClockDuration"
        Me.gbEndOfClockDuration.Size = New System.Drawing.Size(262, 103)
        Me.gbEndOfClockDuration.TabIndex = 5
        Me.gbEndOfClockDuration.TabStop = False
        Me.gbEndOfClockDuration.Text = "At end of clock duration:"
        '
        'txtEndOfDurationMessageText
        '
        Me.txtEndOfDurationMessageText.Location = New System.Drawing.Point(119, 68)
        Me.txtEndOfDurationMessageText.Name = "txtEndOfDurationMessageText"
        Me.txtEndOfDurationMessageText.Size = New System.Drawing.Size(131, 20)
        Me.txtEndOfDurationMessageText.TabIndex = 3
        '
        'rbEndOfDurationDisplayMessage
        '
        Me.rbEndOfDurationDisplayMessage.AutoSize = True
        Me.rbEndOfDurationDisplayMessage.Location = New System.Drawing.Point(6, 69)
        Me.rbEndOfDurationDisplayMessage.Name = "rbEndOfDurationDisplayMessage"
        Me.rbEndOfDurationDisplayMessage.Size = New System.Drawing.Size(107, 17)
        Me.rbEndOfDurationDisplayMessage.TabIndex = 2
        Me.rbEndOfDurationDisplayMessage.TabStop = True
        Me.rbEndOfDurationDisplayMessage.Text = "Display message:"
        Me.rbEndOfDurationDisplayMessage.UseVisualStyleBackColor = True
        '
        'rbEndOfDurationAutoResetStart
        '
        Me.rbEndOfDurationAutoResetStart.AutoSize = True
        Me.rbEndOfDurationAutoResetStart.Location = New System.Drawing.Point(6, 46)
        Me.rbEndOfDurationAutoResetStart.Name = "rbEndOfDurationAutoResetStart"
        Me.rbEndOfDurationAutoResetStart.Size = New System.Drawing.Size(186, 17)
        Me.rbEndOfDurationAutoResetStart.TabIndex = 1
        Me.rbEndOfDurationAutoResetStart.TabStop = True
        Me.rbEndOfDurationAutoResetStart.Text = "Automatically reset and start clock"
        Me.rbEndOfDurationAutoResetStart.UseVisualStyleBackColor = True
        '
        'rbEndOfDurationNothing
        '
        Me.rbEndOfDurationNothing.AutoSize = True
        Me.rbEndOfDurationNothing.Location = New System.Drawing.Point(6, 23)
        Me.rbEndOfDurationNothing.Name = "rbEndOfDurationNothing"
        Me.rbEndOfDurationNothing.Size = New System.Drawing.Size(77, 17)
        Me.rbEndOfDurationNothing.TabIndex = 0
        Me.rbEndOfDurationNothing.TabStop = True
        Me.rbEndOfDurationNothing.Text = "Do nothing"
        Me.rbEndOfDurationNothing.UseVisualStyleBackColor = True
        '
        'chkShowDecimalUnderOneMinute
        '
        Me.chkShowDecimalUnderOneMinute.AutoSize = True
        Me.chkShowDecimalUnderOneMinute.Location = New System.Drawing.Point(348, 177)
        Me.chkShowDecimalUnderOneMinute.Name = "chkShowDecimalUnderOneMinute"
        Me.chkShowDecimalUnderOneMinute.Size = New System.Drawing.Size(165, 17)
        Me.chkShowDecimalUnderOneMinute.TabIndex = 10
        Me.chkShowDecimalUnderOneMinute.Text = "Show decimal under 1 minute"
        Me.chkShowDecimalUnderOneMinute.UseVisualStyleBackColor = True
        '
        'cdsPeriodDirection
        '
        Me.cdsPeriodDirection.BackColor = System.Drawing.Color.Transparent
        Me.cdsPeriodDirection.BoxWidth = CType(70, Long)
        Me.cdsPeriodDirection.ClockDirectionLabel = "Clock direction:"
        Me.cdsPeriodDirection.ClockDirectionSetting = MD.Timing.TimeKeeper.CountDirectionEnum.Down
        Me.cdsPeriodDirection.LabelWidth = CType(100, Long)
        Me.cdsPeriodDirection.Location = New System.Drawing.Point(348, 93)
        Me.cdsPeriodDirection.Name = "cdsPeriodDirection"
        Me.cdsPeriodDirection.Size = New System.Drawing.Size(170, 21)
        Me.cdsPeriodDirection.TabIndex = 7
        '
        'tsClockWarning
        '
        Me.tsClockWarning.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsClockWarning.BackColor = System.Drawing.Color.Transparent
        Me.tsClockWarning.BoxWidthHours = CType(40, Long)
        Me.tsClockWarning.BoxWidthMinutes = CType(40, Long)
        Me.tsClockWarning.BoxWidthSeconds = CType(40, Long)
        Me.tsClockWarning.LabelWidth = CType(130, Long)
        Me.tsClockWarning.Location = New System.Drawing.Point(39, 93)
        Me.tsClockWarning.MaxHours = CType(0, Long)
        Me.tsClockWarning.MaxMinutes = CType(99, Long)
        Me.tsClockWarning.MaxSeconds = New Decimal(New Integer() {59, 0, 0, 0})
        Me.tsClockWarning.Name = "tsClockWarning"
        Me.tsClockWarning.Size = New System.Drawing.Size(220, 20)
        Me.tsClockWarning.TabIndex = 4
        Me.tsClockWarning.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsClockWarning.TimeLabel = "Clock warning:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(213, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Seconds"
        '
        'tsTitle
        '
        Me.tsTitle.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTitle.BackColor = System.Drawing.Color.Transparent
        Me.tsTitle.BoxWidth = CType(150, Long)
        Me.tsTitle.LabelWidth = CType(80, Long)
        Me.tsTitle.Location = New System.Drawing.Point(39, 27)
        Me.tsTitle.MaxLength = 32767
        Me.tsTitle.Name = "tsTitle"
        Me.tsTitle.Size = New System.Drawing.Size(230, 20)
        Me.tsTitle.TabIndex = 0
        Me.tsTitle.Text = Nothing
        Me.tsTitle.TextLabel = "Event name:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(162, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Minutes"
        '
        'chkStartClockonReset
        '
        Me.chkStartClockonReset.AutoSize = True
        Me.chkStartClockonReset.Location = New System.Drawing.Point(348, 131)
        Me.chkStartClockonReset.Name = "chkStartClockonReset"
        Me.chkStartClockonReset.Size = New System.Drawing.Size(237, 17)
        Me.chkStartClockonReset.TabIndex = 8
        Me.chkStartClockonReset.Text = "Autostart clock on reset if previously running."
        Me.chkStartClockonReset.UseVisualStyleBackColor = True
        '
        'tsClockLength
        '
        Me.tsClockLength.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsClockLength.BackColor = System.Drawing.Color.Transparent
        Me.tsClockLength.BoxWidthHours = CType(40, Long)
        Me.tsClockLength.BoxWidthMinutes = CType(40, Long)
        Me.tsClockLength.BoxWidthSeconds = CType(40, Long)
        Me.tsClockLength.LabelWidth = CType(130, Long)
        Me.tsClockLength.Location = New System.Drawing.Point(39, 67)
        Me.tsClockLength.MaxHours = CType(0, Long)
        Me.tsClockLength.MaxMinutes = CType(99, Long)
        Me.tsClockLength.MaxSeconds = New Decimal(New Integer() {59, 0, 0, 0})
        Me.tsClockLength.Name = "tsClockLength"
        Me.tsClockLength.Size = New System.Drawing.Size(220, 20)
        Me.tsClockLength.TabIndex = 3
        Me.tsClockLength.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsClockLength.TimeLabel = "Clock duration:"
        '
        'chkShowControlScreen
        '
        Me.chkShowControlScreen.AutoSize = True
        Me.chkShowControlScreen.Location = New System.Drawing.Point(348, 154)
        Me.chkShowControlScreen.Name = "chkShowControlScreen"
        Me.chkShowControlScreen.Size = New System.Drawing.Size(123, 17)
        Me.chkShowControlScreen.TabIndex = 9
        Me.chkShowControlScreen.Text = "Show control screen"
        Me.chkShowControlScreen.UseVisualStyleBackColor = True
        '
        'dsDigitType
        '
        Me.dsDigitType.BackColor = System.Drawing.Color.Transparent
        Me.dsDigitType.BoxWidth = CType(120, Long)
        Me.dsDigitType.DigitSize = CType(45, Long)
        Me.dsDigitType.DigitTypeLabel = "Digit type:"
        Me.dsDigitType.DigitTypeSetting = MD.LED.LEDTypeEnum.Segments
        Me.dsDigitType.Location = New System.Drawing.Point(348, 21)
        Me.dsDigitType.Name = "dsDigitType"
        Me.dsDigitType.Size = New System.Drawing.Size(158, 55)
        Me.dsDigitType.TabIndex = 6
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ssClockWarning)
        Me.TabPage4.Controls.Add(Me.ssEndOfPeriod)
        Me.TabPage4.Controls.Add(Me.ssBuzzer)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(606, 248)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Sound Settings"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'ssClockWarning
        '
        Me.ssClockWarning.BackColor = System.Drawing.Color.Transparent
        Me.ssClockWarning.ChangeButtonText = "Change"
        Me.ssClockWarning.ClearButtonText = "Clear"
        Me.ssClockWarning.DefaultButtonText = "Default"
        Me.ssClockWarning.FileNameWidth = CType(100, Long)
        Me.ssClockWarning.Location = New System.Drawing.Point(133, 164)
        Me.ssClockWarning.Name = "ssClockWarning"
        Me.ssClockWarning.Size = New System.Drawing.Size(343, 39)
        Me.ssClockWarning.Sound = Nothing
        Me.ssClockWarning.SoundLabel = "Clock warning:"
        Me.ssClockWarning.TabIndex = 3
        '
        'ssEndOfPeriod
        '
        Me.ssEndOfPeriod.BackColor = System.Drawing.Color.Transparent
        Me.ssEndOfPeriod.ChangeButtonText = "Change"
        Me.ssEndOfPeriod.ClearButtonText = "Clear"
        Me.ssEndOfPeriod.DefaultButtonText = "Default"
        Me.ssEndOfPeriod.FileNameWidth = CType(100, Long)
        Me.ssEndOfPeriod.Location = New System.Drawing.Point(133, 104)
        Me.ssEndOfPeriod.Name = "ssEndOfPeriod"
        Me.ssEndOfPeriod.Size = New System.Drawing.Size(343, 39)
        Me.ssEndOfPeriod.Sound = Nothing
        Me.ssEndOfPeriod.SoundLabel = "End of clock duration:"
        Me.ssEndOfPeriod.TabIndex = 2
        '
        'ssBuzzer
        '
        Me.ssBuzzer.BackColor = System.Drawing.Color.Transparent
        Me.ssBuzzer.ChangeButtonText = "Change"
        Me.ssBuzzer.ClearButtonText = "Clear"
        Me.ssBuzzer.DefaultButtonText = "Default"
        Me.ssBuzzer.FileNameWidth = CType(100, Long)
        Me.ssBuzzer.Location = New System.Drawing.Point(133, 44)
        Me.ssBuzzer.Name = "ssBuzzer"
        Me.ssBuzzer.Size = New System.Drawing.Size(343, 39)
        Me.ssBuzzer.Sound = Nothing
        Me.ssBuzzer.SoundLabel = "Buzzer:"
        Me.ssBuzzer.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnResetColors)
        Me.TabPage2.Controls.Add(Me.csPeriodTime)
        Me.TabPage2.Controls.Add(Me.csText)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.udSelectedThickness)
        Me.TabPage2.Controls.Add(Me.csSelectedElement)
        Me.TabPage2.Controls.Add(Me.csFormBackground)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(606, 248)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Color Settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnResetColors
        '
        Me.btnResetColors.Location = New System.Drawing.Point(491, 212)
        Me.btnResetColors.Name = "btnResetColors"
        Me.btnResetColors.Size = New System.Drawing.Size(95, 23)
        Me.btnResetColors.TabIndex = 10
        Me.btnResetColors.Text = "Reset All Colors"
        Me.btnResetColors.UseVisualStyleBackColor = True
        '
        'csPeriodTime
        '
        Me.csPeriodTime.BackColor = System.Drawing.Color.Transparent
        Me.csPeriodTime.ChangeButtonText = "Change"
        Me.csPeriodTime.ColorLabel = "Clock time:"
        Me.csPeriodTime.Location = New System.Drawing.Point(185, 45)
        Me.csPeriodTime.Name = "csPeriodTime"
        Me.csPeriodTime.SelectedColor = System.Drawing.Color.Empty
        Me.csPeriodTime.Size = New System.Drawing.Size(86, 39)
        Me.csPeriodTime.TabIndex = 5
        '
        'csText
        '
        Me.csText.BackColor = System.Drawing.Color.Transparent
        Me.csText.ChangeButtonText = "Change"
        Me.csText.ColorLabel = "Text:"
        Me.csText.Location = New System.Drawing.Point(321, 45)
        Me.csText.Name = "csText"
        Me.csText.SelectedColor = System.Drawing.Color.Empty
        Me.csText.Size = New System.Drawing.Size(86, 39)
        Me.csText.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(453, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Thickness:"
        '
        'udSelectedThickness
        '
        Me.udSelectedThickness.Location = New System.Drawing.Point(518, 95)
        Me.udSelectedThickness.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udSelectedThickness.Name = "udSelectedThickness"
        Me.udSelectedThickness.Size = New System.Drawing.Size(44, 20)
        Me.udSelectedThickness.TabIndex = 9
        '
        'csSelectedElement
        '
        Me.csSelectedElement.BackColor = System.Drawing.Color.Transparent
        Me.csSelectedElement.ChangeButtonText = "Change"
        Me.csSelectedElement.ColorLabel = "Selected element:"
        Me.csSelectedElement.Location = New System.Drawing.Point(456, 45)
        Me.csSelectedElement.Name = "csSelectedElement"
        Me.csSelectedElement.SelectedColor = System.Drawing.Color.Empty
        Me.csSelectedElement.Size = New System.Drawing.Size(109, 39)
        Me.csSelectedElement.TabIndex = 8
        '
        'csFormBackground
        '
        Me.csFormBackground.BackColor = System.Drawing.Color.Transparent
        Me.csFormBackground.ChangeButtonText = "Change"
        Me.csFormBackground.ColorLabel = "Background:"
        Me.csFormBackground.Location = New System.Drawing.Point(41, 45)
        Me.csFormBackground.Name = "csFormBackground"
        Me.csFormBackground.SelectedColor = System.Drawing.Color.Empty
        Me.csFormBackground.Size = New System.Drawing.Size(86, 39)
        Me.csFormBackground.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnPrintForm)
        Me.TabPage1.Controls.Add(Me.ksStartStopShotClock)
        Me.TabPage1.Controls.Add(Me.ksClearShotClock)
        Me.TabPage1.Controls.Add(Me.ksResetShotClock)
        Me.TabPage1.Controls.Add(Me.btnResetKeys)
        Me.TabPage1.Controls.Add(Me.ksBuzzer)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(606, 248)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Key Settings"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnPrintForm
        '
        Me.btnPrintForm.Location = New System.Drawing.Point(17, 212)
        Me.btnPrintForm.Name = "btnPrintForm"
        Me.btnPrintForm.Size = New System.Drawing.Size(75, 23)
        Me.btnPrintForm.TabIndex = 22
        Me.btnPrintForm.Text = "Print Keys"
        Me.btnPrintForm.UseVisualStyleBackColor = True
        '
        'ksStartStopShotClock
        '
        Me.ksStartStopShotClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksStartStopShotClock.BackColor = System.Drawing.Color.Transparent
        Me.ksStartStopShotClock.BackColorActive = System.Drawing.Color.Yellow
        Me.ksStartStopShotClock.BoxWidth = CType(100, Long)
        Me.ksStartStopShotClock.KeyCode = System.Windows.Forms.Keys.None
        Me.ksStartStopShotClock.KeyLabel = "Start / stop clock:"
        Me.ksStartStopShotClock.KeyName = "Start / Stop Clock"
        Me.ksStartStopShotClock.LabelWidth = CType(120, Long)
        Me.ksStartStopShotClock.Location = New System.Drawing.Point(193, 65)
        Me.ksStartStopShotClock.Name = "ksStartStopShotClock"
        Me.ksStartStopShotClock.Size = New System.Drawing.Size(220, 20)
        Me.ksStartStopShotClock.TabIndex = 19
        '
        'ksClearShotClock
        '
        Me.ksClearShotClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksClearShotClock.BackColor = System.Drawing.Color.Transparent
        Me.ksClearShotClock.BackColorActive = System.Drawing.Color.Yellow
        Me.ksClearShotClock.BoxWidth = CType(100, Long)
        Me.ksClearShotClock.KeyCode = System.Windows.Forms.Keys.None
        Me.ksClearShotClock.KeyLabel = "Clear clock:"
        Me.ksClearShotClock.KeyName = "Clear Clock"
        Me.ksClearShotClock.LabelWidth = CType(120, Long)
        Me.ksClearShotClock.Location = New System.Drawing.Point(193, 117)
        Me.ksClearShotClock.Name = "ksClearShotClock"
        Me.ksClearShotClock.Size = New System.Drawing.Size(220, 20)
        Me.ksClearShotClock.TabIndex = 20
        '
        'ksResetShotClock
        '
        Me.ksResetShotClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksResetShotClock.BackColor = System.Drawing.Color.Transparent
        Me.ksResetShotClock.BackColorActive = System.Drawing.Color.Yellow
        Me.ksResetShotClock.BoxWidth = CType(100, Long)
        Me.ksResetShotClock.KeyCode = System.Windows.Forms.Keys.None
        Me.ksResetShotClock.KeyLabel = "Reset clock:"
        Me.ksResetShotClock.KeyName = "Reset Clock"
        Me.ksResetShotClock.LabelWidth = CType(120, Long)
        Me.ksResetShotClock.Location = New System.Drawing.Point(193, 91)
        Me.ksResetShotClock.Name = "ksResetShotClock"
        Me.ksResetShotClock.Size = New System.Drawing.Size(220, 20)
        Me.ksResetShotClock.TabIndex = 3
        '
        'btnResetKeys
        '
        Me.btnResetKeys.Location = New System.Drawing.Point(491, 212)
        Me.btnResetKeys.Name = "btnResetKeys"
        Me.btnResetKeys.Size = New System.Drawing.Size(95, 23)
        Me.btnResetKeys.TabIndex = 18
        Me.btnResetKeys.Text = "Reset All Keys"
        Me.btnResetKeys.UseVisualStyleBackColor = True
        '
        'ksBuzzer
        '
        Me.ksBuzzer.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksBuzzer.BackColor = System.Drawing.Color.Transparent
        Me.ksBuzzer.BackColorActive = System.Drawing.Color.Yellow
        Me.ksBuzzer.BoxWidth = CType(100, Long)
        Me.ksBuzzer.KeyCode = System.Windows.Forms.Keys.None
        Me.ksBuzzer.KeyLabel = "Buzzer sound:"
        Me.ksBuzzer.KeyName = "Buzzer Sound"
        Me.ksBuzzer.LabelWidth = CType(120, Long)
        Me.ksBuzzer.Location = New System.Drawing.Point(193, 143)
        Me.ksBuzzer.Name = "ksBuzzer"
        Me.ksBuzzer.Size = New System.Drawing.Size(220, 20)
        Me.ksBuzzer.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(210, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Click on current key to change."
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(614, 274)
        Me.TabControl1.TabIndex = 0
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 338)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options - ChronoTimer"
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.gbEndOfClockDuration.ResumeLayout(False)
        Me.gbEndOfClockDuration.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.udSelectedThickness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents tsClockLength As MD.Options.TimeSelect
    Friend WithEvents chkShowControlScreen As System.Windows.Forms.CheckBox
    Friend WithEvents dsDigitType As MD.Options.DigitTypeSelect
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ssBuzzer As MD.Options.SoundSelect
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnResetColors As System.Windows.Forms.Button
    Friend WithEvents csPeriodTime As MD.Options.ColorSelect
    Friend WithEvents csText As MD.Options.ColorSelect
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents udSelectedThickness As System.Windows.Forms.NumericUpDown
    Friend WithEvents csSelectedElement As MD.Options.ColorSelect
    Friend WithEvents csFormBackground As MD.Options.ColorSelect
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ksResetShotClock As MD.Options.KeySelect
    Friend WithEvents btnResetKeys As System.Windows.Forms.Button
    Friend WithEvents ksBuzzer As MD.Options.KeySelect
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents ksStartStopShotClock As MD.Options.KeySelect
    Friend WithEvents ksClearShotClock As MD.Options.KeySelect
    Friend WithEvents chkStartClockonReset As System.Windows.Forms.CheckBox
    Friend WithEvents ssEndOfPeriod As MD.Options.SoundSelect
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tsTitle As MD.Options.TextSelect
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tsClockWarning As MD.Options.TimeSelect
    Friend WithEvents ssClockWarning As MD.Options.SoundSelect
    Friend WithEvents cdsPeriodDirection As MD.Options.ClockDirectionSelect
    Friend WithEvents chkShowDecimalUnderOneMinute As System.Windows.Forms.CheckBox
    Friend WithEvents btnPrintForm As System.Windows.Forms.Button
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents gbEndOfClockDuration As System.Windows.Forms.GroupBox
    Friend WithEvents rbEndOfDurationNothing As System.Windows.Forms.RadioButton
    Friend WithEvents rbEndOfDurationDisplayMessage As System.Windows.Forms.RadioButton
    Friend WithEvents rbEndOfDurationAutoResetStart As System.Windows.Forms.RadioButton
    Friend WithEvents txtEndOfDurationMessageText As System.Windows.Forms.TextBox
    Friend WithEvents chkSaveWindowState As System.Windows.Forms.CheckBox
End Class
