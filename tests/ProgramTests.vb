Imports TalleRia
Imports Teslameter
Imports Strings = Teslameter.My.Resources.FormStrings

''' <summary>The jobs of the program, each through its main window as a user does them.</summary>
Public Class ProgramTests
    Implements IDisposable

    ''' <summary>
    ''' Each test that opens the window keeps it here so that Dispose can close it. The RunProgram
    ''' tests leave it Nothing, and Close then returns at once.
    ''' </summary>
    Private form As FrmMain

    ''' <summary>
    ''' Dispose runs after every test, passed or failed. Close stops both timers, removes the
    ''' window's error handler, disposes answers still waiting and resets the UI culture, so the
    ''' next test's window starts from the same state.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Close(form)
    End Sub

    ''' <summary>The meter that the window shows, as the window holds it.</summary>
    Private Function Shown() As FH52
        ' Reads the window's private _device field, so assertions see the meter object the window
        ' is using right now, including after a switch of serial number.
        Return DirectCast(Hidden(form, "_device"), FH52)
    End Function

    <Fact>
    Public Sub Job01_StartShowsTheReadingAndTheStatusBar()
        ' The probe file is written before RunProgram because the program looks for meters as it
        ' starts. One line gives one meter, here with serial 52001.
        Probes("0.0123456")
        Dim display = "", serial = "", signal = "", probe = "", filter As Boolean
        ' The values are copied inside work, while the window still exists. Clicking Exit ends
        ' Application.Run, and RunProgram returns only after that.
        RunProgram(Sub(main)
                       display = main.LabelDisplay.Text
                       serial = main.StatusDropDownSerial.Text
                       signal = main.StatusLabelSignal.Text
                       probe = main.StatusLabelProbe.Text
                       filter = main.StatusLabelFilter.Visible
                       main.MnuFileExit.PerformClick()
                   End Sub)
        ' 0.0123456 T is 12.3456 mT, shown with three decimals and a sign as +12.346 mT.
        Assert.Equal("+12.346 mT", display)
        Assert.Equal("Serial no. 52001", serial)
        Assert.Equal("DC", signal)
        Assert.Equal("HS-SIM", probe)
        Assert.False(filter)
    End Sub

    <Fact>
    Public Sub Job01_NoMeterAsksToConnectOneAndRetries()
        ' The answer is registered before Start because the connection message is modal. Its timer
        ' must already be running to click Retry. The callback writes a probe before the click, so
        ' the retry finds a meter.
        Dim message As String = Nothing
        AnswerMessage("Retry", Sub(text)
                                   message = text
                                   Probes("0.5")
                               End Sub)
        ' Start writes an empty probe file, so the window starts with no meter. NextTick then
        ' waits for the reading that follows the retry: 0.5 T shown as +500.0 mT.
        form = Start()
        NextTick(form)
        Assert.Equal(Strings.MsgConnection, message)
        Assert.Equal("+500.0 mT", form.LabelDisplay.Text)
    End Sub

    <Fact>
    Public Sub Job01_ALostMeterIsOfferedARetry()
        ' The window first reads 10 mT, so it has a meter before that meter is taken away.
        form = Open("0.01")
        Dim message As String = Nothing
        AnswerMessage("Retry", Sub(text)
                                   message = text
                                   Probes("0.02")
                               End Sub)
        ' Probes with no lines empties the file, which makes the connected meter disappear at the
        ' next reading.
        Probes()
        ' Two ticks are awaited: one during which the loss is met and Retry answered, and one
        ' showing the new 0.02 T reading, +20.000 mT.
        NextTick(form)
        NextTick(form)
        Assert.Equal(Strings.MsgConnection, message)
        Assert.Equal("+20.000 mT", form.LabelDisplay.Text)
    End Sub

    <Fact>
    Public Sub Job02_TheSerialNumberDropDownSwitchesTheMeter()
        ' Two probe lines give two meters, listed in line order as serials 52001 and 52002.
        form = Open("0.0123456", "-0.5")
        Assert.Equal({"52001", "52002"}, form.StatusDropDownSerial.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text))
        ' Item 1 is the second meter. Its -0.5 T reading appears as -500.0 mT after the next tick.
        form.StatusDropDownSerial.DropDownItems(1).PerformClick()
        NextTick(form)
        Assert.Equal("Serial no. 52002", form.StatusDropDownSerial.Text)
        Assert.Equal("-500.0 mT", form.LabelDisplay.Text)
    End Sub

    <Fact>
    Public Sub Job03_TheUnitMenuSetsTheUnitAndChecksIt()
        ' Each unit is traced from 0.0123456 T. In gauss, ×10,000 gives 123.456 G, shown as
        ' +123.46 G. In A/m, dividing by 4π×10⁻⁷ gives about 9,824 A/m, shown as 9.824 kA/m. In
        ' A/cm that is 98.24. Oersted matches gauss at 123.46.
        form = Open("0.0123456")
        form.MnuUnitGauss.PerformClick()
        NextTick(form)
        Assert.Equal("+123.46 G", form.LabelDisplay.Text)
        form.MnuUnitAmperePerMeter.PerformClick()
        NextTick(form)
        Assert.Equal("+9.824 kA/m", form.LabelDisplay.Text)
        ' Checked is read while the drop-down is open, as a user would see it, and the menu is
        ' hidden again before the next click.
        form.MnuUnit.ShowDropDown()
        Assert.Equal({False, False, True, False, False}, {form.MnuUnitTesla, form.MnuUnitGauss, form.MnuUnitAmperePerMeter, form.MnuUnitAmperePerCentimeter, form.MnuUnitOersted}.Select(Function(i) i.Checked))
        form.MnuUnit.HideDropDown()
        form.MnuUnitAmperePerCentimeter.PerformClick()
        NextTick(form)
        Assert.Equal("+98.24 A/cm", form.LabelDisplay.Text)
        form.MnuUnitOersted.PerformClick()
        NextTick(form)
        Assert.Equal("+123.46 Oe", form.LabelDisplay.Text)
        form.MnuUnitTesla.PerformClick()
        NextTick(form)
        Assert.Equal("+12.346 mT", form.LabelDisplay.Text)
    End Sub

    ''' <summary>
    ''' Joins each range item's text with a trailing * when it is checked, for example "Auto*|20
    ''' mT|200 mT|2 T". Only ToolStripMenuItems are taken, so any other item in the drop-down is
    ''' left out.
    ''' </summary>
    Private Function RangeMenu() As String
        form.MnuRange.ShowDropDown()
        Dim items = form.MnuRange.DropDownItems.OfType(Of ToolStripMenuItem).Select(Function(i) i.Text & If(i.Checked, "*", ""))
        form.MnuRange.HideDropDown()
        Return String.Join("|", items)
    End Function

    <Fact>
    Public Sub Job04_TheRangeMenuOffersAutoAndTheUnitsRanges()
        form = Open("0.0123456")
        Assert.Equal("Auto*|20 mT|200 mT|2 T", RangeMenu())
        ' DropDownItems also counts the non-menu item that RangeMenu skips. Index 3 is therefore
        ' 200 mT, not 2 T.
        form.MnuRange.DropDownItems(3).PerformClick()
        NextTick(form)
        ' In the fixed 200 mT range the reading has two decimals: 12.35 rather than 12.346.
        Assert.Equal("+12.35 mT", form.LabelDisplay.Text)
        Assert.Equal("Auto|20 mT|200 mT*|2 T", RangeMenu())
        form.MnuUnitGauss.PerformClick()
        ' The ranges are relabelled in the new unit, and the checked one stays 200 mT, now shown
        ' as 2 kG.
        Assert.Equal("Auto|200 G|2 kG*|20 kG", RangeMenu())
        form.MnuRange.DropDownItems(0).PerformClick()
        Assert.True(Shown().AutoRange)
    End Sub

    <Fact>
    Public Sub Job05_ZeroTakesThePresentFieldAsOffset()
        ' Zeroing at 0.0123456 T makes that field the offset, so the display reads +0.000 mT.
        form = Open("0.0123456")
        form.MnuSettingsZero.PerformClick()
        NextTick(form)
        Assert.Equal("+0.000 mT", form.LabelDisplay.Text)
        Probes("0.0223456")
        Dim zero = Hidden(form, "_ButtonZero")
        ' The window keeps the button in the private field _ButtonZero, and invoking the protected
        ' OnClick raises its Click directly.
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(zero, {EventArgs.Empty})
        NextTick(form)
        Assert.Equal("+0.000 mT", form.LabelDisplay.Text)
        ' Precision 0 compares both values rounded to whole numbers. The offset matches the full
        ' present field, 0.0223456 T, which as 22345.6 rounds to 22346.
        Assert.Equal(22346, Shown().ProbeOffset, 0)
    End Sub

    <Fact>
    Public Sub Job06_ModeAcHidesTheSign()
        ' With a negative field, AC can be seen to drop the minus sign, and DC can be seen to
        ' bring it back.
        form = Open("-0.0123456")
        form.MnuSignalAc.PerformClick()
        NextTick(form)
        Assert.Equal("12.346 mT", form.LabelDisplay.Text)
        Assert.Equal("AC", form.StatusLabelSignal.Text)
        form.MnuSettingsSignal.ShowDropDown()
        Assert.True(form.MnuSignalAc.Checked)
        form.MnuSettingsSignal.HideDropDown()
        form.MnuSignalDc.PerformClick()
        NextTick(form)
        Assert.Equal("-12.346 mT", form.LabelDisplay.Text)
        Assert.Equal("DC", form.StatusLabelSignal.Text)
    End Sub

    <Fact>
    Public Sub Job07_FilterShowsItsStatusLabel()
        form = Open("0.01")
        ' The menu item toggles the filter: the first click turns it on and shows the label, and
        ' the second click turns it off.
        form.MnuSettingsFilter.PerformClick()
        NextTick(form)
        Assert.True(Shown().Filter)
        Assert.True(form.StatusLabelFilter.Visible)
        Assert.Equal("Filter", form.StatusLabelFilter.Text)
        form.MnuSettings.ShowDropDown()
        form.MnuSettings.HideDropDown()
        form.MnuSettingsFilter.PerformClick()
        NextTick(form)
        Assert.False(form.StatusLabelFilter.Visible)
    End Sub

    <Fact>
    Public Sub Job08_MaxModesShowTheirLabelsAndResetStartsAgain()
        ' The window starts at -15 mT. After the mode is chosen the field drops to 5 mT, yet the
        ' absolute maximum stays +15.000 mT.
        form = Open("-0.015")
        form.MnuMaxAbsolute.PerformClick()
        Probes("0.005")
        NextTick(form)
        Assert.True(MaxLabel(form, "LabelAbsolute").Visible)
        Assert.Equal("+15.000 mT", MaxLabel(form, "LabelAbsoluteValue").Text)
        Assert.True(form.ButtonReset.Visible)
        form.MnuMaxMin.PerformClick()
        ' Both readings are taken under Max/Min. The maximum is +5, the minimum -15, and the span
        ' is 5 - (-15) = +20 mT.
        Probes("-0.015")
        NextTick(form)
        Probes("0.005")
        NextTick(form)
        Assert.False(MaxLabel(form, "LabelAbsolute").Visible)
        Assert.Equal("+5.000 mT", MaxLabel(form, "LabelMaxValue").Text)
        Assert.Equal("-15.000 mT", MaxLabel(form, "LabelMinValue").Text)
        Assert.Equal("+20.000 mT", MaxLabel(form, "LabelMaxMinValue").Text)
        ' After Reset, max and min both come from the next 5 mT reading, so the span is 0.
        form.ButtonReset.PerformClick()
        NextTick(form)
        Assert.Equal("+0.000 mT", MaxLabel(form, "LabelMaxMinValue").Text)
        form.MnuMaxDisabled.PerformClick()
        NextTick(form)
        Assert.False(MaxLabel(form, "LabelMaxValue").Visible)
        Assert.False(form.ButtonReset.Visible)
    End Sub

    <Fact>
    Public Sub Job09_TheLimitDialogSetsLimitsInTheCurrentUnit()
        ' The field is 0.03 T, that is 300 G, and the limits are entered in gauss.
        form = Open("0.03")
        form.MnuUnitGauss.PerformClick()
        Dim refused As String = Nothing
        ' The dialog is answered from inside its modal loop. Text that does not parse sets the
        ' error provider, and the dialog stays open. Then 200 G and 100 G become 0.02 T and 0.01
        ' T.
        Answer(Of DlgLimit)(Sub(dialog)
                                dialog.CheckLimit.Checked = True
                                dialog.ComboLimitMode.SelectedIndex = 0
                                dialog.TextLimitHigh.Text = "abc"
                                dialog.AcceptButton.PerformClick()
                                refused = dialog.ErrorProvider1.GetError(dialog.TextLimitHigh)
                                dialog.TextLimitHigh.Text = "200"
                                dialog.TextLimitLow.Text = "100"
                                dialog.AcceptButton.PerformClick()
                            End Sub)
        form.MnuSettingsLimit.PerformClick()
        Assert.Equal("Invalid input!", refused)
        Assert.Equal(0.02, Shown().LimitHigh, 6)
        Assert.Equal(0.01, Shown().LimitLow, 6)
        NextTick(form)
        ' 300 G lies above the 200 G high limit, so the status reads High on red. 0.015 T lies
        ' between the limits, giving OK on light green.
        Assert.Equal("High", form.StatusLabelLimit.Text)
        Assert.Equal(Color.Red, form.LabelDisplay.BackColor)
        Probes("0.015")
        NextTick(form)
        Assert.Equal("OK", form.StatusLabelLimit.Text)
        Assert.Equal(Color.LightGreen, form.LabelDisplay.BackColor)
        ' 30000 G lies outside ±20000 G and is refused. Cancel then leaves LimitHigh at 0.02 T.
        Answer(Of DlgLimit)(Sub(dialog)
                                dialog.TextLimitHigh.Text = "30000"
                                dialog.AcceptButton.PerformClick()
                                refused = dialog.ErrorProvider1.GetError(dialog.TextLimitHigh)
                                dialog.CancelButton.PerformClick()
                            End Sub)
        form.MnuSettingsLimit.PerformClick()
        Assert.Equal("-20000 G < x < 20000 G", refused)
        Assert.Equal(0.02, Shown().LimitHigh, 6)
    End Sub

    <Fact>
    Public Sub Job10_TheRelativeDialogSetsTheValueInTheCurrentUnit()
        ' 0.015 T is about 119.37 A/cm, and the dialog takes its unit label from the window, A/cm.
        form = Open("0.015")
        form.MnuUnitAmperePerCentimeter.PerformClick()
        Dim refused As String = Nothing, unit As String = Nothing
        ' "1,2x" is refused. 39.79 A/cm is about 3,979 A/m, which times 4π×10⁻⁷ is 0.005 T, the
        ' asserted relative value.
        Answer(Of DlgRelative)(Sub(dialog)
                                   unit = dialog.LabelUnit.Text
                                   dialog.CheckRelative.Checked = True
                                   dialog.TextRelative.Text = "1,2x"
                                   dialog.ButtonOk.PerformClick()
                                   refused = dialog.ErrorProvider1.GetError(dialog.TextRelative)
                                   dialog.TextRelative.Text = "39.79"
                                   dialog.ButtonOk.PerformClick()
                               End Sub)
        form.MnuSettingsRelative.PerformClick()
        Assert.Equal("A/cm", unit)
        Assert.Equal("Invalid input!", refused)
        Assert.True(Shown().Relative)
        Assert.Equal(0.005, Shown().RelativeValue, 5)
        NextTick(form)
        ' The display shows the difference, 0.015 - 0.005 = 0.010 T, which is 79.58 A/cm.
        Assert.Equal("+79.58 A/cm", form.LabelDisplay.Text)
        Assert.True(form.StatusLabelRelative.Visible)
    End Sub

    <Fact>
    Public Sub Job11_TheDisplayDialogSetsTheMetersDisplay()
        form = Open("-0.01")
        Dim whileMoving As Byte
        ' The contrast is read inside the callback, before OK or Cancel, to show that moving the
        ' slider already sets the meter.
        Answer(Of DlgDisplay)(Sub(dialog)
                                  dialog.CheckBargraph.Checked = True
                                  dialog.CheckPolarity.Checked = True
                                  dialog.TrackContrast.Value = 12
                                  whileMoving = Shown().Contrast
                                  dialog.ComboLanguage.SelectedIndex = 2
                                  dialog.ButtonOk.PerformClick()
                              End Sub)
        form.MnuSettingsDisplay.PerformClick()
        Assert.Equal(CByte(12), whileMoving)
        Assert.True(Shown().Bargraph)
        Assert.Equal(FH52.Languages.French, Shown().Language)
        NextTick(form)
        Assert.Equal("Polarity S", form.StatusLabelPolarity.Text)
        ' Cancel after moving the slider to 3 restores the contrast accepted before, 12.
        Answer(Of DlgDisplay)(Sub(dialog)
                                  dialog.TrackContrast.Value = 3
                                  whileMoving = Shown().Contrast
                                  dialog.ButtonCancel.PerformClick()
                              End Sub)
        form.MnuSettingsDisplay.PerformClick()
        Assert.Equal(CByte(3), whileMoving)
        Assert.Equal(CByte(12), Shown().Contrast)
        ' In AC the polarity label is hidden, even though polarity display stays chosen.
        form.MnuSignalAc.PerformClick()
        NextTick(form)
        Assert.False(form.StatusLabelPolarity.Visible)
    End Sub

    <Fact>
    Public Sub Job12_TheListCapturesEditsAndKeepsReadings()
        form = Open("0.0123456")
        form.ButtonEditShowList.PerformClick()
        Assert.True(form.GroupList.Visible)
        ' Each capture adds the current reading as a line ending in CRLF.
        form.ButtonCapture.PerformClick()
        form.ButtonCapture.PerformClick()
        Assert.Equal("+12.346 mT" & vbCrLf & "+12.346 mT" & vbCrLf, form.TextList.Text)
        ' The first 10 characters are exactly "+12.346 mT", the text expected on the clipboard.
        form.TextList.Select(0, 10)
        form.ButtonEditCopy.PerformClick()
        Assert.Equal("+12.346 mT", Clipboard.GetText())
        form.MnuEditSelectAll.PerformClick()
        form.MnuEditCut.PerformClick()
        Assert.Equal("", form.TextList.Text)
        ' Cut left both lines on the clipboard. Pasting them twice, once from the menu and once
        ' from the button, gives four matching lines.
        form.MnuEditPaste.PerformClick()
        form.ButtonEditPaste.PerformClick()
        Assert.Equal(4, form.TextList.Lines.Count(Function(l) l = "+12.346 mT"))
        ' A new GUID name in the temp folder keeps each run's file apart.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        ' The file dialog is found by its caption. The path is typed into its first empty combo
        ' box, and the button labelled Save is pressed.
        Answer(Of Form)(Sub(dialog)
                            dialog.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "").Text = file
                            dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                        End Sub, Function(dialog) dialog.Text = Strings.MnuFileSaveListAs)
        form.MnuFileSaveList.PerformClick()
        Assert.Equal(form.TextList.Text, IO.File.ReadAllText(file))
        form.MnuEditClearAll.PerformClick()
        Assert.Equal("", form.TextList.Text)
        Answer(Of Form)(Sub(dialog)
                            dialog.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "").Text = file
                            dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                        End Sub, Function(dialog) dialog.Text = Strings.MnuFileOpenList)
        form.ButtonFileOpenList.PerformClick()
        Assert.Equal(IO.File.ReadAllText(file), form.TextList.Text)
        ' Hiding the list also disables Cut. New list shows the list again, empty.
        form.MnuEditShowList.PerformClick()
        Assert.False(form.GroupList.Visible)
        Assert.False(form.MnuEditCut.Enabled)
        form.MnuFileNewList.PerformClick()
        Assert.True(form.GroupList.Visible)
        Assert.Equal("", form.TextList.Text)
    End Sub

    <Fact>
    Public Sub Job13_TheTimerLogsReadingsIntoTheList()
        form = Open("0.0123456")
        Dim results As New List(Of DialogResult)
        ' 70 and 0 are refused and leave DialogResult at None, so the dialog stays open. 2 is
        ' accepted, which closes it with OK and sets a 2000 ms interval.
        Answer(Of DlgTimer)(Sub(dialog)
                                For Each seconds In {"70", "0", "2"}
                                    dialog.TextTimer.Text = seconds
                                    dialog.AcceptButton.PerformClick()
                                    results.Add(dialog.DialogResult)
                                Next
                            End Sub)
        form.ButtonOptionsTimer.PerformClick()
        Assert.Equal(New DialogResult() {DialogResult.None, DialogResult.None, DialogResult.OK}, results.ToArray())
        Assert.Equal(2000, form.TimerList.Interval)
        form.MnuExtrasTimerStart.PerformClick()
        Assert.True(form.GroupList.Visible)
        ' Text ending in CRLF splits into the line plus an empty string. More than one element
        ' therefore means the first logged reading has arrived, and Pump's five seconds cover a 2
        ' s interval.
        Pump(Function() form.TextList.Lines.Length > 1)
        form.ButtonOptionsTimerStop.PerformClick()
        Assert.False(form.TimerList.Enabled)
        Assert.Equal("+12.346 mT" & vbCrLf, form.TextList.Text)
    End Sub

    <Fact>
    Public Sub Job14_MemoryStoresReadsAndClearsNumberedValues()
        ' Two values are stored, 0.0123456 T and then -0.5 T, into the first two memory slots.
        form = Open("0.0123456")
        form.MnuExtrasStoreToMemory.PerformClick()
        Probes("-0.5")
        NextTick(form)
        form.MnuExtrasStoreToMemory.PerformClick()
        form.MnuExtrasReadMemory.PerformClick()
        Dim lines = form.TextList.Lines
        ' Reading memory lists 120 numbered slots. The final CRLF adds an empty 121st element, and
        ' unused slots read 0.00 T.
        Assert.Equal(121, lines.Length)
        Assert.Equal("1" & vbTab & "0.01235 T", lines(0))
        Assert.Equal("2" & vbTab & "-0.50 T", lines(1))
        Assert.Equal("120" & vbTab & "0.00 T", lines(119))
        form.MnuExtrasClearMemory.PerformClick()
        ' Clearing sets every slot of the meter's memory to zero.
        Assert.All(Shown().Memory(), Sub(v) Assert.Equal(0.0F, v))
    End Sub

    <Fact>
    Public Sub Job15_TheLanguageMenuTranslatesTheWindow()
        form = Open("0.01")
        form.MnuLanguageGerman.PerformClick()
        ' The top-level menus are compared in order with their German titles.
        Assert.Equal({"Datei", "Bearbeiten", "Bereich", "Einheit", "Einstellungen", "Extras", "Hilfe"}, {form.MnuFile, form.MnuEdit, form.MnuRange, form.MnuUnit, form.MnuSettings, form.MnuExtras, form.MnuHelp}.Select(Function(m) m.Text))
        Assert.Equal("Liste", form.GroupList.Text)
        Assert.True(form.MnuLanguageGerman.Checked)
        form.MnuLanguageFrench.PerformClick()
        Assert.Equal("Fichier", form.MnuFile.Text)
        Assert.Equal("Saisir", form.ButtonCapture.Text)
        Assert.False(form.MnuLanguageGerman.Checked)
        form.MnuLanguageEnglish.PerformClick()
        Assert.Equal("File", form.MnuFile.Text)
        ' Choosing English stores the culture name in the settings, where it is kept for the next
        ' start.
        Assert.Equal("en-US", Global.Teslameter.My.MySettings.Default.Language)
    End Sub

    ''' <summary>The help file that the help menu has chosen, kept in GetHelp's static help provider.</summary>
    Private Function HelpFile() As String
        ' Finds the first non-public static field of type HelpProvider in Teslameter.Methods.
        ' First throws if there is none.
        Dim provider = GetType(FrmMain).Assembly.GetType("Teslameter.Methods").GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).First(Function(f) f.FieldType Is GetType(HelpProvider))
        Return DirectCast(provider.GetValue(Nothing), HelpProvider).HelpNamespace
    End Function

    <Fact>
    Public Sub Job16_HelpChoosesTheFileByLanguageAndAboutShowsTheProduct()
        form = Open("0.01")
        form.MnuHelpContent.PerformClick()
        ' English uses FH52e and German FH52d. French has no file of its own in these assertions
        ' and also gets FH52e.
        Assert.EndsWith("FH52e.chm", HelpFile())
        form.MnuLanguageGerman.PerformClick()
        form.MnuHelpIndex.PerformClick()
        Assert.EndsWith("FH52d.chm", HelpFile())
        form.MnuLanguageFrench.PerformClick()
        form.MnuHelpSearch.PerformClick()
        Assert.EndsWith("FH52e.chm", HelpFile())
        Dim caption = "", product = ""
        Answer(Of DlgAbout)(Sub(dialog)
                                caption = dialog.Text
                                product = dialog.LabelProduct.Text
                                dialog.ButtonOk.PerformClick()
                            End Sub)
        form.MnuHelpAbout.PerformClick()
        ' The About caption is French because French was chosen last.
        Assert.Equal("À propos", caption)
        Assert.Equal("FH 52 Teslameter", product)
    End Sub

    ''' <summary>
    ''' Sets the field and the limit mode, then waits one tick so the status reflects a reading
    ''' taken under that mode.
    ''' </summary>
    Private Function LimitStatus(field As String, mode As FH52.LimitModes) As String
        Probes(field)
        Shown().LimitMode = mode
        NextTick(form)
        Return form.StatusLabelLimit.Text
    End Function

    <Fact>
    Public Sub LimitStatusComparesTheMagnitudeOrTheSignedValue()
        ' Limits are 0.01 T to 0.02 T. Absolute mode compares magnitudes: -0.015 gives OK and
        ' -0.025 gives High. Signed mode compares the value itself: -0.015 gives Low. A field of
        ' exactly 0.02 counts as OK.
        form = Open("0.01")
        Shown().Limit = True
        Shown().LimitHigh = 0.02
        Shown().LimitLow = 0.01
        Assert.Equal("OK", LimitStatus("-0.015", FH52.LimitModes.Absolute))
        Assert.Equal("Low", LimitStatus("-0.015", FH52.LimitModes.Signed))
        Assert.Equal("Low", LimitStatus("0.005", FH52.LimitModes.Absolute))
        Assert.Equal("High", LimitStatus("-0.025", FH52.LimitModes.Absolute))
        Assert.Equal("OK", LimitStatus("0.02", FH52.LimitModes.Signed))
        Assert.Equal("High", LimitStatus("0.025", FH52.LimitModes.Signed))
    End Sub

    <Fact>
    Public Sub TheSamplingMenuFollowsTheLanguagesDecimalSeparator()
        form = Open("0.01")
        form.MnuLanguageGerman.PerformClick()
        ' The sampling rates are formatted in the chosen language, so German shows 4,17 and 12,5
        ' with a decimal comma.
        Assert.Equal("4,17 Hz (Standard)", form.MnuSampling4.Text)
        Assert.Equal("12,5 Hz", form.MnuSampling12.Text)
        form.MnuLanguageEnglish.PerformClick()
        Assert.Equal("4.17 Hz (Standard)", form.MnuSampling4.Text)
    End Sub

    <Fact>
    Public Sub Job17_ExitKeepsLanguageListAndIntervalForTheNextStart()
        Probes("0.01")
        ' The settings are reset here because RunProgram, unlike Start, does not reset them.
        Global.Teslameter.My.MySettings.Default.Reset()
        RunProgram(Sub(main)
                       main.MnuLanguageGerman.PerformClick()
                       main.MnuEditShowList.PerformClick()
                       Answer(Of DlgTimer)(Sub(dialog)
                                               dialog.TextTimer.Text = "3"
                                               dialog.AcceptButton.PerformClick()
                                           End Sub)
                       ' This opens the timer dialog answered above. 3 seconds is stored as 3000
                       ' ms.
                       main.MnuExtrasTimer.PerformClick()
                       main.MnuFileExit.PerformClick()
                   End Sub)
        ' A new MySettings instance loads what Exit saved, not the values held by Default.
        Dim file As New Global.Teslameter.My.MySettings()
        Assert.Equal("de-DE", file.Language)
        Assert.True(file.ListVisible)
        Assert.Equal(CUShort(3000), file.TimerInterval)
        Dim menu = "", list As Boolean, interval As Integer
        ' A second run reads the saved settings: German menus, a visible list and a 3000 ms
        ' interval.
        RunProgram(Sub(main)
                       menu = main.MnuFile.Text
                       list = main.GroupList.Visible
                       interval = main.TimerList.Interval
                       main.MnuFileExit.PerformClick()
                   End Sub)
        Assert.Equal("Datei", menu)
        Assert.True(list)
        Assert.Equal(3000, interval)
    End Sub

End Class
