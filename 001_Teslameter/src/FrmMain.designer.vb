Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.TimerDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.MnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFileNewList = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFileOpenList = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFileSaveList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEditCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEditCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEditPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuEditSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEditClearAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuEditShowList = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUnit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUnitTesla = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUnitGauss = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUnitAmperePerMeter = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUnitAmperePerCentimeter = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUnitOersted = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRange = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRangeAuto = New System.Windows.Forms.ToolStripMenuItem()
        Me.SepRange = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuExtras = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuExtrasTimer = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuExtrasTimerStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuExtrasTimerStop = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuExtrasStoreToMemory = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuExtrasReadMemory = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuExtrasClearMemory = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuExtrasLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLanguageGerman = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLanguageEnglish = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLanguageFrench = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettingsZero = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSettingsSignal = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSignalAc = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSignalDc = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettingsFilter = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettingsMax = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMaxDisabled = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMaxAbsolute = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMaxMin = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettingsLimit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettingsRelative = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSettingsDisplay = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettingsTest = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettingsSampling = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSampling4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSampling6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSampling8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSampling10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSampling12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSampling16a = New System.Windows.Forms.ToolStripMenuItem()
        Me.SepSettingsMemory = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSettingsMemoryRead = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettingsMemoryClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpContent = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpIndex = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpProbe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuService = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceDevice = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceSerialNo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceName = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceSensitivity = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceResolution = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceCalibrated = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceMaximumReading = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceNtc = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceTemperature = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceLinearization = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusDropDownSerial = New System.Windows.Forms.ToolStripDropDownButton()
        Me.StatusLabelPolarity = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelSignal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelFilter = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelLimit = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelRelative = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelZero = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelProbe = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TimerList = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonFileNewList = New System.Windows.Forms.ToolStripButton()
        Me.ButtonFileOpenList = New System.Windows.Forms.ToolStripButton()
        Me.ButtonFileSaveList = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButtonEditShowList = New System.Windows.Forms.ToolStripButton()
        Me.ButtonEditCut = New System.Windows.Forms.ToolStripButton()
        Me.ButtonEditCopy = New System.Windows.Forms.ToolStripButton()
        Me.ButtonEditPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButtonOptionsTimer = New System.Windows.Forms.ToolStripButton()
        Me.ButtonOptionsTimerStart = New System.Windows.Forms.ToolStripButton()
        Me.ButtonOptionsTimerPause = New System.Windows.Forms.ToolStripButton()
        Me.ButtonOptionsTimerStop = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButtonHelp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.GroupList = New System.Windows.Forms.GroupBox()
        Me.ButtonZero = New System.Windows.Forms.Button()
        Me.ButtonCapture = New System.Windows.Forms.Button()
        Me.TextList = New System.Windows.Forms.TextBox()
        Me.LabelDisplay = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelMax = New System.Windows.Forms.Panel()
        Me.ButtonReset = New System.Windows.Forms.Button()
        Me.LabelMaxMinValue = New System.Windows.Forms.Label()
        Me.LabelMinValue = New System.Windows.Forms.Label()
        Me.LabelMaxMin = New System.Windows.Forms.Label()
        Me.LabelMin = New System.Windows.Forms.Label()
        Me.LabelMaxValue = New System.Windows.Forms.Label()
        Me.LabelMax = New System.Windows.Forms.Label()
        Me.LabelAbsoluteValue = New System.Windows.Forms.Label()
        Me.LabelAbsolute = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupList.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelMax.SuspendLayout()
        Me.SuspendLayout()
        '
        'MnuFile
        '
        Me.MnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFileNewList, Me.MnuFileOpenList, Me.MnuFileSaveList, Me.ToolStripSeparator1, Me.MnuFileExit})
        Me.MnuFile.Name = "MnuFile"
        Me.MnuFile.Size = New System.Drawing.Size(37, 20)
        Me.MnuFile.Text = "File"
        '
        'MnuFileNewList
        '
        Me.MnuFileNewList.Image = My.Resources.Resources.NewDocument
        Me.MnuFileNewList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuFileNewList.Name = "MnuFileNewList"
        Me.MnuFileNewList.Size = New System.Drawing.Size(124, 22)
        Me.MnuFileNewList.Text = "New List"
        '
        'MnuFileOpenList
        '
        Me.MnuFileOpenList.Image = My.Resources.Resources.OPEN
        Me.MnuFileOpenList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuFileOpenList.Name = "MnuFileOpenList"
        Me.MnuFileOpenList.Size = New System.Drawing.Size(124, 22)
        Me.MnuFileOpenList.Text = "Open List"
        '
        'MnuFileSaveList
        '
        Me.MnuFileSaveList.Image = My.Resources.Resources.SAVE
        Me.MnuFileSaveList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuFileSaveList.Name = "MnuFileSaveList"
        Me.MnuFileSaveList.Size = New System.Drawing.Size(124, 22)
        Me.MnuFileSaveList.Text = "SaveList"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(121, 6)
        '
        'MnuFileExit
        '
        Me.MnuFileExit.Name = "MnuFileExit"
        Me.MnuFileExit.Size = New System.Drawing.Size(124, 22)
        Me.MnuFileExit.Text = "Exit"
        '
        'MnuEdit
        '
        Me.MnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEditCut, Me.MnuEditCopy, Me.MnuEditPaste, Me.ToolStripSeparator4, Me.MnuEditSelectAll, Me.MnuEditClearAll, Me.ToolStripSeparator8, Me.MnuEditShowList})
        Me.MnuEdit.Name = "MnuEdit"
        Me.MnuEdit.Size = New System.Drawing.Size(39, 20)
        Me.MnuEdit.Text = "Edit"
        '
        'MnuEditCut
        '
        Me.MnuEditCut.Image = My.Resources.Resources.CUT
        Me.MnuEditCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuEditCut.Name = "MnuEditCut"
        Me.MnuEditCut.ShortcutKeyDisplayString = "Ctrl+X"
        Me.MnuEditCut.Size = New System.Drawing.Size(164, 22)
        Me.MnuEditCut.Text = "Cut"
        '
        'MnuEditCopy
        '
        Me.MnuEditCopy.Image = My.Resources.Resources.COPY
        Me.MnuEditCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuEditCopy.Name = "MnuEditCopy"
        Me.MnuEditCopy.ShortcutKeyDisplayString = "Ctrl+C"
        Me.MnuEditCopy.Size = New System.Drawing.Size(164, 22)
        Me.MnuEditCopy.Text = "Copy"
        '
        'MnuEditPaste
        '
        Me.MnuEditPaste.Image = My.Resources.Resources.PASTE
        Me.MnuEditPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuEditPaste.Name = "MnuEditPaste"
        Me.MnuEditPaste.ShortcutKeyDisplayString = "Ctrl+V"
        Me.MnuEditPaste.Size = New System.Drawing.Size(164, 22)
        Me.MnuEditPaste.Text = "Paste"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(161, 6)
        '
        'MnuEditSelectAll
        '
        Me.MnuEditSelectAll.Name = "MnuEditSelectAll"
        Me.MnuEditSelectAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.MnuEditSelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.MnuEditSelectAll.Size = New System.Drawing.Size(164, 22)
        Me.MnuEditSelectAll.Text = "Select All"
        '
        'MnuEditClearAll
        '
        Me.MnuEditClearAll.Name = "MnuEditClearAll"
        Me.MnuEditClearAll.Size = New System.Drawing.Size(164, 22)
        Me.MnuEditClearAll.Text = "Clear All"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(161, 6)
        '
        'MnuEditShowList
        '
        Me.MnuEditShowList.CheckOnClick = True
        Me.MnuEditShowList.Image = My.Resources.Resources.Document
        Me.MnuEditShowList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuEditShowList.Name = "MnuEditShowList"
        Me.MnuEditShowList.Size = New System.Drawing.Size(164, 22)
        Me.MnuEditShowList.Text = "Show List"
        '
        'MnuUnit
        '
        Me.MnuUnit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuUnitTesla, Me.MnuUnitGauss, Me.MnuUnitAmperePerMeter, Me.MnuUnitAmperePerCentimeter, Me.MnuUnitOersted})
        Me.MnuUnit.Name = "MnuUnit"
        Me.MnuUnit.Size = New System.Drawing.Size(41, 20)
        Me.MnuUnit.Text = "Unit"
        '
        'MnuUnitTesla
        '
        Me.MnuUnitTesla.Name = "MnuUnitTesla"
        Me.MnuUnitTesla.Size = New System.Drawing.Size(198, 22)
        Me.MnuUnitTesla.Text = "Tesla"
        '
        'MnuUnitGauss
        '
        Me.MnuUnitGauss.Name = "MnuUnitGauss"
        Me.MnuUnitGauss.Size = New System.Drawing.Size(198, 22)
        Me.MnuUnitGauss.Text = "Gauss"
        '
        'MnuUnitAmperePerMeter
        '
        Me.MnuUnitAmperePerMeter.Name = "MnuUnitAmperePerMeter"
        Me.MnuUnitAmperePerMeter.Size = New System.Drawing.Size(198, 22)
        Me.MnuUnitAmperePerMeter.Text = "Ampere per Meter"
        '
        'MnuUnitAmperePerCentimeter
        '
        Me.MnuUnitAmperePerCentimeter.Name = "MnuUnitAmperePerCentimeter"
        Me.MnuUnitAmperePerCentimeter.Size = New System.Drawing.Size(198, 22)
        Me.MnuUnitAmperePerCentimeter.Text = "Ampere per Centimeter"
        '
        'MnuUnitOersted
        '
        Me.MnuUnitOersted.Name = "MnuUnitOersted"
        Me.MnuUnitOersted.Size = New System.Drawing.Size(198, 22)
        Me.MnuUnitOersted.Text = "Oersted"
        '
        'MnuRange
        '
        Me.MnuRange.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuRangeAuto, Me.SepRange})
        Me.MnuRange.Name = "MnuRange"
        Me.MnuRange.Size = New System.Drawing.Size(52, 20)
        Me.MnuRange.Text = "Range"
        '
        'MenuRangeAuto
        '
        Me.MenuRangeAuto.Name = "MenuRangeAuto"
        Me.MenuRangeAuto.Size = New System.Drawing.Size(100, 22)
        Me.MenuRangeAuto.Text = "Auto"
        '
        'SepRange
        '
        Me.SepRange.Name = "SepRange"
        Me.SepRange.Size = New System.Drawing.Size(97, 6)
        '
        'MnuExtras
        '
        Me.MnuExtras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuExtrasTimer, Me.MnuExtrasTimerStart, Me.MnuExtrasTimerStop, Me.ToolStripMenuItem3, Me.MnuExtrasStoreToMemory, Me.MnuExtrasReadMemory, Me.MnuExtrasClearMemory, Me.ToolStripMenuItem6, Me.MnuExtrasLanguage})
        Me.MnuExtras.Name = "MnuExtras"
        Me.MnuExtras.Size = New System.Drawing.Size(61, 20)
        Me.MnuExtras.Text = "Options"
        '
        'MnuExtrasTimer
        '
        Me.MnuExtrasTimer.Image = My.Resources.Resources.clock
        Me.MnuExtrasTimer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuExtrasTimer.Name = "MnuExtrasTimer"
        Me.MnuExtrasTimer.Size = New System.Drawing.Size(163, 22)
        Me.MnuExtrasTimer.Text = "Timer"
        '
        'MnuExtrasTimerStart
        '
        Me.MnuExtrasTimerStart.Image = My.Resources.Resources.Run
        Me.MnuExtrasTimerStart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuExtrasTimerStart.Name = "MnuExtrasTimerStart"
        Me.MnuExtrasTimerStart.Size = New System.Drawing.Size(163, 22)
        Me.MnuExtrasTimerStart.Text = "Start Timer"
        '
        'MnuExtrasTimerStop
        '
        Me.MnuExtrasTimerStop.Image = My.Resources.Resources._Stop
        Me.MnuExtrasTimerStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuExtrasTimerStop.Name = "MnuExtrasTimerStop"
        Me.MnuExtrasTimerStop.Size = New System.Drawing.Size(163, 22)
        Me.MnuExtrasTimerStop.Text = "Stop Timer"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(160, 6)
        '
        'MnuExtrasStoreToMemory
        '
        Me.MnuExtrasStoreToMemory.Name = "MnuExtrasStoreToMemory"
        Me.MnuExtrasStoreToMemory.Size = New System.Drawing.Size(163, 22)
        Me.MnuExtrasStoreToMemory.Text = "Store to Memory"
        '
        'MnuExtrasReadMemory
        '
        Me.MnuExtrasReadMemory.Name = "MnuExtrasReadMemory"
        Me.MnuExtrasReadMemory.Size = New System.Drawing.Size(163, 22)
        Me.MnuExtrasReadMemory.Text = "Read Memory"
        '
        'MnuExtrasClearMemory
        '
        Me.MnuExtrasClearMemory.Name = "MnuExtrasClearMemory"
        Me.MnuExtrasClearMemory.Size = New System.Drawing.Size(163, 22)
        Me.MnuExtrasClearMemory.Text = "Clear Memory"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(160, 6)
        '
        'MnuExtrasLanguage
        '
        Me.MnuExtrasLanguage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuLanguageGerman, Me.MnuLanguageEnglish, Me.MnuLanguageFrench})
        Me.MnuExtrasLanguage.Name = "MnuExtrasLanguage"
        Me.MnuExtrasLanguage.Size = New System.Drawing.Size(163, 22)
        Me.MnuExtrasLanguage.Text = "Language"
        '
        'MnuLanguageGerman
        '
        Me.MnuLanguageGerman.Name = "MnuLanguageGerman"
        Me.MnuLanguageGerman.Size = New System.Drawing.Size(116, 22)
        Me.MnuLanguageGerman.Text = "German"
        '
        'MnuLanguageEnglish
        '
        Me.MnuLanguageEnglish.Name = "MnuLanguageEnglish"
        Me.MnuLanguageEnglish.Size = New System.Drawing.Size(116, 22)
        Me.MnuLanguageEnglish.Text = "English"
        '
        'MnuLanguageFrench
        '
        Me.MnuLanguageFrench.Name = "MnuLanguageFrench"
        Me.MnuLanguageFrench.Size = New System.Drawing.Size(116, 22)
        Me.MnuLanguageFrench.Text = "French"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFile, Me.MnuEdit, Me.MnuRange, Me.MnuUnit, Me.MnuSettings, Me.MnuExtras, Me.MnuHelp, Me.MnuService})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(692, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSettings
        '
        Me.MnuSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSettingsZero, Me.ToolStripSeparator7, Me.MnuSettingsSignal, Me.MnuSettingsFilter, Me.MnuSettingsMax, Me.MnuSettingsLimit, Me.MnuSettingsRelative, Me.ToolStripSeparator9, Me.MnuSettingsDisplay, Me.MnuSettingsTest, Me.MnuSettingsSampling, Me.SepSettingsMemory, Me.MnuSettingsMemoryRead, Me.MnuSettingsMemoryClear})
        Me.MnuSettings.Name = "MnuSettings"
        Me.MnuSettings.Size = New System.Drawing.Size(61, 20)
        Me.MnuSettings.Text = "Settings"
        '
        'MnuSettingsZero
        '
        Me.MnuSettingsZero.Name = "MnuSettingsZero"
        Me.MnuSettingsZero.Size = New System.Drawing.Size(149, 22)
        Me.MnuSettingsZero.Text = "Zero Probe"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(146, 6)
        '
        'MnuSettingsSignal
        '
        Me.MnuSettingsSignal.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSignalAc, Me.MnuSignalDc})
        Me.MnuSettingsSignal.Name = "MnuSettingsSignal"
        Me.MnuSettingsSignal.Size = New System.Drawing.Size(149, 22)
        Me.MnuSettingsSignal.Text = "Signal Mode"
        '
        'MnuSignalAc
        '
        Me.MnuSignalAc.Name = "MnuSignalAc"
        Me.MnuSignalAc.Size = New System.Drawing.Size(90, 22)
        Me.MnuSignalAc.Text = "AC"
        '
        'MnuSignalDc
        '
        Me.MnuSignalDc.Name = "MnuSignalDc"
        Me.MnuSignalDc.Size = New System.Drawing.Size(90, 22)
        Me.MnuSignalDc.Text = "DC"
        '
        'MnuSettingsFilter
        '
        Me.MnuSettingsFilter.CheckOnClick = True
        Me.MnuSettingsFilter.Name = "MnuSettingsFilter"
        Me.MnuSettingsFilter.Size = New System.Drawing.Size(149, 22)
        Me.MnuSettingsFilter.Text = "Filter"
        '
        'MnuSettingsMax
        '
        Me.MnuSettingsMax.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMaxDisabled, Me.MnuMaxAbsolute, Me.MnuMaxMin})
        Me.MnuSettingsMax.Name = "MnuSettingsMax"
        Me.MnuSettingsMax.Size = New System.Drawing.Size(149, 22)
        Me.MnuSettingsMax.Text = "Max. Mode"
        '
        'MnuMaxDisabled
        '
        Me.MnuMaxDisabled.Name = "MnuMaxDisabled"
        Me.MnuMaxDisabled.Size = New System.Drawing.Size(126, 22)
        Me.MnuMaxDisabled.Text = "Disabled"
        '
        'MnuMaxAbsolute
        '
        Me.MnuMaxAbsolute.Name = "MnuMaxAbsolute"
        Me.MnuMaxAbsolute.Size = New System.Drawing.Size(126, 22)
        Me.MnuMaxAbsolute.Text = "Absolute"
        '
        'MnuMaxMin
        '
        Me.MnuMaxMin.Name = "MnuMaxMin"
        Me.MnuMaxMin.Size = New System.Drawing.Size(126, 22)
        Me.MnuMaxMin.Text = "Max. Min."
        '
        'MnuSettingsLimit
        '
        Me.MnuSettingsLimit.Name = "MnuSettingsLimit"
        Me.MnuSettingsLimit.Size = New System.Drawing.Size(149, 22)
        Me.MnuSettingsLimit.Text = "Limit"
        '
        'MnuSettingsRelative
        '
        Me.MnuSettingsRelative.Name = "MnuSettingsRelative"
        Me.MnuSettingsRelative.Size = New System.Drawing.Size(149, 22)
        Me.MnuSettingsRelative.Text = "Relative"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(146, 6)
        '
        'MnuSettingsDisplay
        '
        Me.MnuSettingsDisplay.Name = "MnuSettingsDisplay"
        Me.MnuSettingsDisplay.Size = New System.Drawing.Size(149, 22)
        Me.MnuSettingsDisplay.Text = "Display"
        '
        'MnuSettingsTest
        '
        Me.MnuSettingsTest.Name = "MnuSettingsTest"
        Me.MnuSettingsTest.Size = New System.Drawing.Size(149, 22)
        Me.MnuSettingsTest.Text = "Test"
        Me.MnuSettingsTest.Visible = False
        '
        'MnuSettingsSampling
        '
        Me.MnuSettingsSampling.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSampling4, Me.MnuSampling6, Me.MnuSampling8, Me.MnuSampling10, Me.MnuSampling12, Me.MnuSampling16a})
        Me.MnuSettingsSampling.Name = "MnuSettingsSampling"
        Me.MnuSettingsSampling.Size = New System.Drawing.Size(149, 22)
        Me.MnuSettingsSampling.Text = "Sampling"
        Me.MnuSettingsSampling.Visible = False
        '
        'MnuSampling4
        '
        Me.MnuSampling4.Name = "MnuSampling4"
        Me.MnuSampling4.Size = New System.Drawing.Size(170, 22)
        Me.MnuSampling4.Tag = "Rate4Hz17"
        Me.MnuSampling4.Text = "4.17 Hz (Standard)"
        '
        'MnuSampling6
        '
        Me.MnuSampling6.Name = "MnuSampling6"
        Me.MnuSampling6.Size = New System.Drawing.Size(170, 22)
        Me.MnuSampling6.Tag = "Rate6Hz25"
        Me.MnuSampling6.Text = "6.25 Hz"
        '
        'MnuSampling8
        '
        Me.MnuSampling8.Name = "MnuSampling8"
        Me.MnuSampling8.Size = New System.Drawing.Size(170, 22)
        Me.MnuSampling8.Tag = "Rate8Hz33"
        Me.MnuSampling8.Text = "8.33 Hz"
        '
        'MnuSampling10
        '
        Me.MnuSampling10.Name = "MnuSampling10"
        Me.MnuSampling10.Size = New System.Drawing.Size(170, 22)
        Me.MnuSampling10.Tag = "Rate10Hz"
        Me.MnuSampling10.Text = "10 Hz"
        '
        'MnuSampling12
        '
        Me.MnuSampling12.Name = "MnuSampling12"
        Me.MnuSampling12.Size = New System.Drawing.Size(170, 22)
        Me.MnuSampling12.Tag = "Rate12Hz5"
        Me.MnuSampling12.Text = "12.5 Hz"
        '
        'MnuSampling16a
        '
        Me.MnuSampling16a.Name = "MnuSampling16a"
        Me.MnuSampling16a.Size = New System.Drawing.Size(170, 22)
        Me.MnuSampling16a.Tag = "Rate16Hz7"
        Me.MnuSampling16a.Text = "16.7 Hz"
        '
        'SepSettingsMemory
        '
        Me.SepSettingsMemory.Name = "SepSettingsMemory"
        Me.SepSettingsMemory.Size = New System.Drawing.Size(146, 6)
        '
        'MnuSettingsMemoryRead
        '
        Me.MnuSettingsMemoryRead.Name = "MnuSettingsMemoryRead"
        Me.MnuSettingsMemoryRead.Size = New System.Drawing.Size(149, 22)
        Me.MnuSettingsMemoryRead.Text = "Read Memory"
        '
        'MnuSettingsMemoryClear
        '
        Me.MnuSettingsMemoryClear.Name = "MnuSettingsMemoryClear"
        Me.MnuSettingsMemoryClear.Size = New System.Drawing.Size(149, 22)
        Me.MnuSettingsMemoryClear.Text = "Clear Memory"
        '
        'MnuHelp
        '
        Me.MnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuHelpContent, Me.MnuHelpIndex, Me.MnuHelpSearch, Me.ToolStripMenuItem5, Me.MnuHelpAbout, Me.MnuHelpProbe})
        Me.MnuHelp.Name = "MnuHelp"
        Me.MnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.MnuHelp.Text = "Help"
        '
        'MnuHelpContent
        '
        Me.MnuHelpContent.Image = My.Resources.Resources.HELP
        Me.MnuHelpContent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuHelpContent.Name = "MnuHelpContent"
        Me.MnuHelpContent.Size = New System.Drawing.Size(175, 22)
        Me.MnuHelpContent.Text = "Content"
        '
        'MnuHelpIndex
        '
        Me.MnuHelpIndex.Name = "MnuHelpIndex"
        Me.MnuHelpIndex.Size = New System.Drawing.Size(175, 22)
        Me.MnuHelpIndex.Text = "Index"
        '
        'MnuHelpSearch
        '
        Me.MnuHelpSearch.Name = "MnuHelpSearch"
        Me.MnuHelpSearch.Size = New System.Drawing.Size(175, 22)
        Me.MnuHelpSearch.Text = "Search"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(172, 6)
        '
        'MnuHelpAbout
        '
        Me.MnuHelpAbout.Name = "MnuHelpAbout"
        Me.MnuHelpAbout.Size = New System.Drawing.Size(175, 22)
        Me.MnuHelpAbout.Text = "About"
        '
        'MnuHelpProbe
        '
        Me.MnuHelpProbe.Name = "MnuHelpProbe"
        Me.MnuHelpProbe.Size = New System.Drawing.Size(175, 22)
        Me.MnuHelpProbe.Text = "Device Information"
        Me.MnuHelpProbe.Visible = False
        '
        'MnuService
        '
        Me.MnuService.CheckOnClick = True
        Me.MnuService.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuServiceDevice, Me.MnuServiceSerialNo, Me.MnuServiceName, Me.MnuServiceSensitivity, Me.MnuServiceResolution, Me.MnuServiceCalibrated, Me.MnuServiceMaximumReading, Me.MnuServiceNtc, Me.MnuServiceTemperature, Me.MnuServiceLinearization})
        Me.MnuService.Name = "MnuService"
        Me.MnuService.Size = New System.Drawing.Size(56, 20)
        Me.MnuService.Text = "Service"
        Me.MnuService.Visible = False
        '
        'MnuServiceDevice
        '
        Me.MnuServiceDevice.Name = "MnuServiceDevice"
        Me.MnuServiceDevice.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceDevice.Text = "Device Data..."
        '
        'MnuServiceSerialNo
        '
        Me.MnuServiceSerialNo.Name = "MnuServiceSerialNo"
        Me.MnuServiceSerialNo.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceSerialNo.Text = "Serial Number"
        Me.MnuServiceSerialNo.Visible = False
        '
        'MnuServiceName
        '
        Me.MnuServiceName.Name = "MnuServiceName"
        Me.MnuServiceName.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceName.Text = "Name"
        Me.MnuServiceName.Visible = False
        '
        'MnuServiceSensitivity
        '
        Me.MnuServiceSensitivity.Name = "MnuServiceSensitivity"
        Me.MnuServiceSensitivity.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceSensitivity.Text = "Sensitivity"
        Me.MnuServiceSensitivity.Visible = False
        '
        'MnuServiceResolution
        '
        Me.MnuServiceResolution.Name = "MnuServiceResolution"
        Me.MnuServiceResolution.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceResolution.Text = "Resolution"
        Me.MnuServiceResolution.Visible = False
        '
        'MnuServiceCalibrated
        '
        Me.MnuServiceCalibrated.Name = "MnuServiceCalibrated"
        Me.MnuServiceCalibrated.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceCalibrated.Text = "Calibrated up to"
        Me.MnuServiceCalibrated.Visible = False
        '
        'MnuServiceMaximumReading
        '
        Me.MnuServiceMaximumReading.Name = "MnuServiceMaximumReading"
        Me.MnuServiceMaximumReading.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceMaximumReading.Text = "Maximum Reading"
        Me.MnuServiceMaximumReading.Visible = False
        '
        'MnuServiceNtc
        '
        Me.MnuServiceNtc.CheckOnClick = True
        Me.MnuServiceNtc.Name = "MnuServiceNtc"
        Me.MnuServiceNtc.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceNtc.Text = "Contains NTC"
        Me.MnuServiceNtc.Visible = False
        '
        'MnuServiceTemperature
        '
        Me.MnuServiceTemperature.Name = "MnuServiceTemperature"
        Me.MnuServiceTemperature.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceTemperature.Text = "Temperature"
        '
        'MnuServiceLinearization
        '
        Me.MnuServiceLinearization.Name = "MnuServiceLinearization"
        Me.MnuServiceLinearization.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceLinearization.Text = "Linearization"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusDropDownSerial, Me.StatusLabelPolarity, Me.StatusLabelSignal, Me.StatusLabelFilter, Me.StatusLabelLimit, Me.StatusLabelRelative, Me.StatusLabelZero, Me.StatusLabelProbe})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 492)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(692, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'StatusDropDownSerial
        '
        Me.StatusDropDownSerial.AutoToolTip = False
        Me.StatusDropDownSerial.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusDropDownSerial.Image = CType(resources.GetObject("StatusDropDownSerial.Image"), System.Drawing.Image)
        Me.StatusDropDownSerial.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StatusDropDownSerial.Name = "StatusDropDownSerial"
        Me.StatusDropDownSerial.Size = New System.Drawing.Size(105, 20)
        Me.StatusDropDownSerial.Text = "DropDownSerial"
        '
        'StatusLabelPolarity
        '
        Me.StatusLabelPolarity.Name = "StatusLabelPolarity"
        Me.StatusLabelPolarity.Size = New System.Drawing.Size(75, 17)
        Me.StatusLabelPolarity.Text = "LabelPolarity"
        '
        'StatusLabelSignal
        '
        Me.StatusLabelSignal.Name = "StatusLabelSignal"
        Me.StatusLabelSignal.Size = New System.Drawing.Size(67, 17)
        Me.StatusLabelSignal.Text = "LabelSignal"
        '
        'StatusLabelFilter
        '
        Me.StatusLabelFilter.Name = "StatusLabelFilter"
        Me.StatusLabelFilter.Size = New System.Drawing.Size(61, 17)
        Me.StatusLabelFilter.Text = "LabelFilter"
        '
        'StatusLabelLimit
        '
        Me.StatusLabelLimit.Name = "StatusLabelLimit"
        Me.StatusLabelLimit.Size = New System.Drawing.Size(62, 17)
        Me.StatusLabelLimit.Text = "LabelLimit"
        '
        'StatusLabelRelative
        '
        Me.StatusLabelRelative.Name = "StatusLabelRelative"
        Me.StatusLabelRelative.Size = New System.Drawing.Size(76, 17)
        Me.StatusLabelRelative.Text = "LabelRelative"
        '
        'StatusLabelZero
        '
        Me.StatusLabelZero.Name = "StatusLabelZero"
        Me.StatusLabelZero.Size = New System.Drawing.Size(59, 17)
        Me.StatusLabelZero.Text = "LabelZero"
        '
        'StatusLabelProbe
        '
        Me.StatusLabelProbe.Name = "StatusLabelProbe"
        Me.StatusLabelProbe.Size = New System.Drawing.Size(66, 17)
        Me.StatusLabelProbe.Text = "LabelProbe"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TimerList
        '
        Me.TimerList.Interval = 1000
        '
        'ButtonFileNewList
        '
        Me.ButtonFileNewList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonFileNewList.Image = My.Resources.Resources.NewDocument
        Me.ButtonFileNewList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonFileNewList.Name = "ButtonFileNewList"
        Me.ButtonFileNewList.Size = New System.Drawing.Size(23, 20)
        Me.ButtonFileNewList.Text = "ToolStripButton1"
        '
        'ButtonFileOpenList
        '
        Me.ButtonFileOpenList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonFileOpenList.Image = My.Resources.Resources.OPEN
        Me.ButtonFileOpenList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonFileOpenList.Name = "ButtonFileOpenList"
        Me.ButtonFileOpenList.Size = New System.Drawing.Size(23, 20)
        Me.ButtonFileOpenList.Text = "ToolStripButton2"
        '
        'ButtonFileSaveList
        '
        Me.ButtonFileSaveList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonFileSaveList.Image = My.Resources.Resources.SAVE
        Me.ButtonFileSaveList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonFileSaveList.Name = "ButtonFileSaveList"
        Me.ButtonFileSaveList.Size = New System.Drawing.Size(23, 20)
        Me.ButtonFileSaveList.Text = "ToolStripButton3"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '
        'ButtonEditShowList
        '
        Me.ButtonEditShowList.CheckOnClick = True
        Me.ButtonEditShowList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonEditShowList.Image = My.Resources.Resources.Document
        Me.ButtonEditShowList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonEditShowList.Name = "ButtonEditShowList"
        Me.ButtonEditShowList.Size = New System.Drawing.Size(23, 20)
        Me.ButtonEditShowList.Text = "ToolStripButton1"
        '
        'ButtonEditCut
        '
        Me.ButtonEditCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonEditCut.Image = My.Resources.Resources.CUT
        Me.ButtonEditCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonEditCut.Name = "ButtonEditCut"
        Me.ButtonEditCut.Size = New System.Drawing.Size(23, 20)
        Me.ButtonEditCut.Text = "ToolStripButton4"
        '
        'ButtonEditCopy
        '
        Me.ButtonEditCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonEditCopy.Image = My.Resources.Resources.COPY
        Me.ButtonEditCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonEditCopy.Name = "ButtonEditCopy"
        Me.ButtonEditCopy.Size = New System.Drawing.Size(23, 20)
        Me.ButtonEditCopy.Text = "ToolStripButton5"
        '
        'ButtonEditPaste
        '
        Me.ButtonEditPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonEditPaste.Image = My.Resources.Resources.PASTE
        Me.ButtonEditPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonEditPaste.Name = "ButtonEditPaste"
        Me.ButtonEditPaste.Size = New System.Drawing.Size(23, 20)
        Me.ButtonEditPaste.Text = "ToolStripButton6"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'ButtonOptionsTimer
        '
        Me.ButtonOptionsTimer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonOptionsTimer.Image = My.Resources.Resources.clock
        Me.ButtonOptionsTimer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonOptionsTimer.Name = "ButtonOptionsTimer"
        Me.ButtonOptionsTimer.Size = New System.Drawing.Size(23, 20)
        Me.ButtonOptionsTimer.Text = "ToolStripButton2"
        '
        'ButtonOptionsTimerStart
        '
        Me.ButtonOptionsTimerStart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonOptionsTimerStart.Image = My.Resources.Resources.Run
        Me.ButtonOptionsTimerStart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonOptionsTimerStart.Name = "ButtonOptionsTimerStart"
        Me.ButtonOptionsTimerStart.Size = New System.Drawing.Size(23, 20)
        Me.ButtonOptionsTimerStart.Text = "ToolStripButton1"
        '
        'ButtonOptionsTimerPause
        '
        Me.ButtonOptionsTimerPause.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonOptionsTimerPause.Image = My.Resources.Resources.Pause
        Me.ButtonOptionsTimerPause.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonOptionsTimerPause.Name = "ButtonOptionsTimerPause"
        Me.ButtonOptionsTimerPause.Size = New System.Drawing.Size(23, 20)
        Me.ButtonOptionsTimerPause.Text = "ToolStripButton3"
        Me.ButtonOptionsTimerPause.Visible = False
        '
        'ButtonOptionsTimerStop
        '
        Me.ButtonOptionsTimerStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonOptionsTimerStop.Image = My.Resources.Resources._Stop
        Me.ButtonOptionsTimerStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonOptionsTimerStop.Name = "ButtonOptionsTimerStop"
        Me.ButtonOptionsTimerStop.Size = New System.Drawing.Size(23, 20)
        Me.ButtonOptionsTimerStop.Text = "ToolStripButton4"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 23)
        '
        'ButtonHelp
        '
        Me.ButtonHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonHelp.Image = My.Resources.Resources.HELP
        Me.ButtonHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(23, 20)
        Me.ButtonHelp.Text = "ToolStripButton7"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonFileNewList, Me.ButtonFileOpenList, Me.ButtonFileSaveList, Me.ToolStripSeparator2, Me.ButtonEditShowList, Me.ButtonEditCut, Me.ButtonEditCopy, Me.ButtonEditPaste, Me.ToolStripSeparator3, Me.ButtonOptionsTimer, Me.ButtonOptionsTimerStart, Me.ButtonOptionsTimerPause, Me.ButtonOptionsTimerStop, Me.ToolStripSeparator6, Me.ButtonHelp})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(692, 23)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'GroupList
        '
        Me.GroupList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GroupList.Controls.Add(Me.ButtonZero)
        Me.GroupList.Controls.Add(Me.ButtonCapture)
        Me.GroupList.Controls.Add(Me.TextList)
        Me.GroupList.Location = New System.Drawing.Point(163, 179)
        Me.GroupList.Name = "GroupList"
        Me.GroupList.Size = New System.Drawing.Size(366, 263)
        Me.GroupList.TabIndex = 7
        Me.GroupList.TabStop = False
        Me.GroupList.Text = "List"
        '
        'ButtonZero
        '
        Me.ButtonZero.Location = New System.Drawing.Point(20, 226)
        Me.ButtonZero.Name = "ButtonZero"
        Me.ButtonZero.Size = New System.Drawing.Size(75, 23)
        Me.ButtonZero.TabIndex = 9
        Me.ButtonZero.Text = "ButtonZero"
        Me.ButtonZero.UseVisualStyleBackColor = True
        Me.ButtonZero.Visible = False
        '
        'ButtonCapture
        '
        Me.ButtonCapture.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonCapture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCapture.Location = New System.Drawing.Point(126, 226)
        Me.ButtonCapture.Name = "ButtonCapture"
        Me.ButtonCapture.Size = New System.Drawing.Size(115, 31)
        Me.ButtonCapture.TabIndex = 7
        Me.ButtonCapture.Text = "Capture"
        Me.ButtonCapture.UseVisualStyleBackColor = True
        '
        'TextList
        '
        Me.TextList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.TextList.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextList.Location = New System.Drawing.Point(56, 19)
        Me.TextList.Multiline = True
        Me.TextList.Name = "TextList"
        Me.TextList.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextList.Size = New System.Drawing.Size(254, 201)
        Me.TextList.TabIndex = 6
        Me.TextList.WordWrap = False
        '
        'LabelDisplay
        '
        Me.LabelDisplay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDisplay.BackColor = System.Drawing.SystemColors.Window
        Me.LabelDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDisplay.Location = New System.Drawing.Point(3, 3)
        Me.LabelDisplay.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelDisplay.Name = "LabelDisplay"
        Me.LabelDisplay.Size = New System.Drawing.Size(686, 120)
        Me.LabelDisplay.TabIndex = 1
        Me.LabelDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupList, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelDisplay, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelMax, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 47)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 126.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(692, 445)
        Me.TableLayoutPanel1.TabIndex = 8
        '
        'PanelMax
        '
        Me.PanelMax.Controls.Add(Me.ButtonReset)
        Me.PanelMax.Controls.Add(Me.LabelMaxMinValue)
        Me.PanelMax.Controls.Add(Me.LabelMinValue)
        Me.PanelMax.Controls.Add(Me.LabelMaxMin)
        Me.PanelMax.Controls.Add(Me.LabelMin)
        Me.PanelMax.Controls.Add(Me.LabelMaxValue)
        Me.PanelMax.Controls.Add(Me.LabelMax)
        Me.PanelMax.Controls.Add(Me.LabelAbsoluteValue)
        Me.PanelMax.Controls.Add(Me.LabelAbsolute)
        Me.PanelMax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMax.Location = New System.Drawing.Point(3, 129)
        Me.PanelMax.Name = "PanelMax"
        Me.PanelMax.Size = New System.Drawing.Size(686, 44)
        Me.PanelMax.TabIndex = 8
        '
        'ButtonReset
        '
        Me.ButtonReset.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ButtonReset.Location = New System.Drawing.Point(579, 8)
        Me.ButtonReset.Name = "ButtonReset"
        Me.ButtonReset.Size = New System.Drawing.Size(98, 26)
        Me.ButtonReset.TabIndex = 8
        Me.ButtonReset.Text = "Reset"
        Me.ButtonReset.UseVisualStyleBackColor = True
        '
        'LabelMaxMinValue
        '
        Me.LabelMaxMinValue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelMaxMinValue.AutoSize = True
        Me.LabelMaxMinValue.BackColor = System.Drawing.SystemColors.Window
        Me.LabelMaxMinValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMaxMinValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMaxMinValue.Location = New System.Drawing.Point(449, 13)
        Me.LabelMaxMinValue.Name = "LabelMaxMinValue"
        Me.LabelMaxMinValue.Size = New System.Drawing.Size(19, 18)
        Me.LabelMaxMinValue.TabIndex = 7
        Me.LabelMaxMinValue.Text = "   " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LabelMaxMinValue.UseCompatibleTextRendering = True
        '
        'LabelMinValue
        '
        Me.LabelMinValue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelMinValue.AutoSize = True
        Me.LabelMinValue.BackColor = System.Drawing.SystemColors.Window
        Me.LabelMinValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMinValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMinValue.Location = New System.Drawing.Point(259, 13)
        Me.LabelMinValue.Name = "LabelMinValue"
        Me.LabelMinValue.Size = New System.Drawing.Size(19, 18)
        Me.LabelMinValue.TabIndex = 6
        Me.LabelMinValue.Text = "   "
        Me.LabelMinValue.UseCompatibleTextRendering = True
        '
        'LabelMaxMin
        '
        Me.LabelMaxMin.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelMaxMin.AutoSize = True
        Me.LabelMaxMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMaxMin.Location = New System.Drawing.Point(384, 13)
        Me.LabelMaxMin.Name = "LabelMaxMin"
        Me.LabelMaxMin.Size = New System.Drawing.Size(67, 16)
        Me.LabelMaxMin.TabIndex = 5
        Me.LabelMaxMin.Text = "Max.-Min.:"
        '
        'LabelMin
        '
        Me.LabelMin.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelMin.AutoSize = True
        Me.LabelMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMin.Location = New System.Drawing.Point(226, 13)
        Me.LabelMin.Name = "LabelMin"
        Me.LabelMin.Size = New System.Drawing.Size(35, 16)
        Me.LabelMin.TabIndex = 4
        Me.LabelMin.Text = "Min.:"
        '
        'LabelMaxValue
        '
        Me.LabelMaxValue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelMaxValue.AutoSize = True
        Me.LabelMaxValue.BackColor = System.Drawing.SystemColors.Window
        Me.LabelMaxValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMaxValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMaxValue.Location = New System.Drawing.Point(106, 13)
        Me.LabelMaxValue.Name = "LabelMaxValue"
        Me.LabelMaxValue.Size = New System.Drawing.Size(19, 18)
        Me.LabelMaxValue.TabIndex = 3
        Me.LabelMaxValue.Text = "   "
        Me.LabelMaxValue.UseCompatibleTextRendering = True
        '
        'LabelMax
        '
        Me.LabelMax.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelMax.AutoSize = True
        Me.LabelMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMax.Location = New System.Drawing.Point(69, 13)
        Me.LabelMax.Name = "LabelMax"
        Me.LabelMax.Size = New System.Drawing.Size(39, 16)
        Me.LabelMax.TabIndex = 2
        Me.LabelMax.Text = "Max.:"
        '
        'LabelAbsoluteValue
        '
        Me.LabelAbsoluteValue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelAbsoluteValue.AutoSize = True
        Me.LabelAbsoluteValue.BackColor = System.Drawing.SystemColors.Window
        Me.LabelAbsoluteValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelAbsoluteValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAbsoluteValue.Location = New System.Drawing.Point(349, 13)
        Me.LabelAbsoluteValue.Name = "LabelAbsoluteValue"
        Me.LabelAbsoluteValue.Size = New System.Drawing.Size(19, 18)
        Me.LabelAbsoluteValue.TabIndex = 1
        Me.LabelAbsoluteValue.Text = "   "
        Me.LabelAbsoluteValue.UseCompatibleTextRendering = True
        '
        'LabelAbsolute
        '
        Me.LabelAbsolute.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelAbsolute.AutoSize = True
        Me.LabelAbsolute.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAbsolute.Location = New System.Drawing.Point(306, 13)
        Me.LabelAbsolute.Name = "LabelAbsolute"
        Me.LabelAbsolute.Size = New System.Drawing.Size(45, 16)
        Me.LabelAbsolute.TabIndex = 0
        Me.LabelAbsolute.Text = "|Max.|:"
        '
        'FrmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(692, 514)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(700, 230)
        Me.Name = "FrmMain"
        Me.Text = "TalleRia FH 52 Gauss-/Teslameter"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupList.ResumeLayout(False)
        Me.GroupList.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelMax.ResumeLayout(False)
        Me.PanelMax.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
