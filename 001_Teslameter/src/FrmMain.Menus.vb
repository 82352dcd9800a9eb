' Connects the main form's menus and toolbar buttons to a magnetic field meter held in the shared
' device field. Drop-downs rebuild or re-check their items from the device's current properties
' each time they open, and clicks write the choice back to the device. Settings dialogs are filled
' from the device: stored tesla values are converted into the unit on display, and on OK the text
' fields are parsed and converted back to tesla. SetMaxEnabled and ShowList share one height
' formula, so the form's size follows whichever optional panels are showing. List timer, memory
' and capture actions append their output to TextList.
Imports System.Resources
Imports System.Globalization
Imports TalleRia.FH52

Partial Public Class FrmMain

    Inherits System.Windows.Forms.Form

#Region " Range Menu (Device.Range) "

    ''' <summary>
    ''' Set up range menu
    ''' </summary>
    Private Sub MnuRange_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuRange.DropDownOpening

        ' Range reads as 1 to 3 here; the drop-down maps these to the three fixed-range items that
        ' follow the Auto entry and the separator.
        Dim i As Integer = device.Range
        Dim auto As Boolean = device.AutoRange
        Dim unit As TalleRia.FH52.Units = device.Unit

        ' Items are cleared and recreated on every opening, so labels follow the current unit and
        ' each new item gets one Click handler below instead of handlers piling up on reused
        ' items.
        MnuRange.DropDownItems.Clear()
        MnuRange.DropDownItems.Add(NewRangeItem(My.Resources.FormStrings.MnuRangeAuto, auto))
        ' Adding "-" creates a separator at index 1, so the finished list is Auto, separator and
        ' three ranges: five entries, the count MnuRanges_Click tests for.
        MnuRange.DropDownItems.Add("-")
        ' Only the five listed units add range items; for any other unit the menu holds just Auto
        ' and the separator.
        Select Case unit
            Case TalleRia.FH52.Units.Tesla
                ' A fixed range is checked only when auto range is off; e.g. Range 2 with
                ' AutoRange True checks only Auto, while Range 2 with AutoRange False checks "200
                ' mT".
                MnuRange.DropDownItems.Add(NewRangeItem("20 mT", i = 1 And Not auto))
                MnuRange.DropDownItems.Add(NewRangeItem("200 mT", i = 2 And Not auto))
                MnuRange.DropDownItems.Add(NewRangeItem("2 T", i = 3 And Not auto))
            Case TalleRia.FH52.Units.Gauss
                MnuRange.DropDownItems.Add(NewRangeItem("200 G", i = 1 And Not auto))
                MnuRange.DropDownItems.Add(NewRangeItem("2 kG", i = 2 And Not auto))
                MnuRange.DropDownItems.Add(NewRangeItem("20 kG", i = 3 And Not auto))
            Case TalleRia.FH52.Units.AmperePerMeter
                MnuRange.DropDownItems.Add(NewRangeItem("16 kA/m", i = 1 And Not auto))
                MnuRange.DropDownItems.Add(NewRangeItem("160 kA/m", i = 2 And Not auto))
                MnuRange.DropDownItems.Add(NewRangeItem("1600 kA/m", i = 3 And Not auto))
            Case TalleRia.FH52.Units.AmperePerCentimeter
                MnuRange.DropDownItems.Add(NewRangeItem("160 A/cm", i = 1 And Not auto))
                MnuRange.DropDownItems.Add(NewRangeItem("1600 A/cm", i = 2 And Not auto))
                MnuRange.DropDownItems.Add(NewRangeItem("16 kA/cm", i = 3 And Not auto))
            Case TalleRia.FH52.Units.Oersted
                MnuRange.DropDownItems.Add(NewRangeItem("200 Oe", i = 1 And Not auto))
                MnuRange.DropDownItems.Add(NewRangeItem("2 kOe", i = 2 And Not auto))
                MnuRange.DropDownItems.Add(NewRangeItem("20 kOe", i = 3 And Not auto))
        End Select

        ' The separator is not a ToolStripMenuItem, so the type test skips it and only clickable
        ' entries get their text adjusted and the handler.
        For Each menu_item As ToolStripItem In MnuRange.DropDownItems
            If TypeOf (menu_item) Is ToolStripMenuItem Then
                ' Periods and commas are both replaced by the UI culture's decimal separator, so
                ' any decimal in a label shows in local form; under de-DE a "." becomes ",".
                menu_item.Text = menu_item.Text.Replace(".", CultureInfo.CurrentUICulture.NumberFormat.NumberDecimalSeparator)
                menu_item.Text = menu_item.Text.Replace(",", CultureInfo.CurrentUICulture.NumberFormat.NumberDecimalSeparator)
                AddHandler menu_item.Click, AddressOf MnuRanges_Click
            End If
        Next

    End Sub

    ''' <summary>
    ''' Select range
    ''' </summary>
    Friend Sub MnuRanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The sender is one of the items created on opening; it is identified by comparing it with
        ' the entries at fixed positions in the current list.
        Dim mnu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        ' Five entries is the layout built on opening: index 0 Auto, 1 separator, 2 to 4 the fixed
        ' ranges, which map to Range 1 to 3, the same numbering used to check them.
        If MnuRange.DropDownItems.Count = 5 Then
            If mnu.Equals(MnuRange.DropDownItems(0)) Then device.AutoRange = True
            If mnu.Equals(MnuRange.DropDownItems(2)) Then device.Range = 1
            If mnu.Equals(MnuRange.DropDownItems(3)) Then device.Range = 2
            If mnu.Equals(MnuRange.DropDownItems(4)) Then device.Range = 3
        End If

        If MnuRange.DropDownItems.Count = 6 Then
            If mnu.Equals(MnuRange.DropDownItems(0)) Then device.AutoRange = True
            If mnu.Equals(MnuRange.DropDownItems(2)) Then device.Range = 0
            If mnu.Equals(MnuRange.DropDownItems(3)) Then device.Range = 1
            If mnu.Equals(MnuRange.DropDownItems(4)) Then device.Range = 2
            If mnu.Equals(MnuRange.DropDownItems(4)) Then device.Range = 3
        End If
    End Sub

#End Region

#Region " Settings Menu "

    ''' <summary>
    ''' Set up settings menu
    ''' </summary>
    Private Sub MnuSettings_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSettings.DropDownOpening

        ' The null check lets the menu open without a device object; the Filter item then keeps
        ' its previous check state.
        If Not device Is Nothing Then
            MnuSettingsFilter.Checked = device.Filter
        End If
    End Sub

    ''' <summary>
    ''' Sub menu settings zero (no dialog)
    ''' </summary>
    Private Sub MnuSettingsZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSettingsZero.Click

        ' Same action as ButtonZero_Click, so menu and toolbar zeroing behave alike.
        device.Zero = True

    End Sub

    ''' <summary>
    ''' Sub menu settings relative (show dialog to enter relative value)
    ''' </summary>
    Private Sub MnuSettingsRelative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSettingsRelative.Click

        Using dialog As New DlgRelative()

            ' The dialog is filled from the device in its current unit; the Current button is
            ' hidden in this use.
            dialog.CheckRelative.Checked = device.Relative
            dialog.ButtonCurrent.Visible = False

            Dim value As Single

            ' The relative value is kept in tesla on the device and converted only for display;
            ' Tesla and any unit not listed fall to Case Else and are shown unchanged with "T".
            Select Case device.Unit
                Case TalleRia.FH52.Units.Gauss
                    dialog.LabelUnit.Text = "G"
                    value = device.ToGauss(device.RelativeValue)

                Case TalleRia.FH52.Units.Oersted
                    dialog.LabelUnit.Text = "Oe"
                    value = device.ToOersted(device.RelativeValue)

                Case TalleRia.FH52.Units.AmperePerMeter
                    dialog.LabelUnit.Text = "kA/m"
                    ' Dividing by 1000 before converting scales the field to kA/m to match the
                    ' label; the write-back multiplies by 1000 again before ToTesla, so an
                    ' untouched value comes back at the same scale.
                    value = device.ToAmperePerMeter(device.RelativeValue / 1000)

                Case TalleRia.FH52.Units.AmperePerCentimeter
                    dialog.LabelUnit.Text = "A/cm"
                    value = device.ToAmperePerCentimeter(device.RelativeValue)

                Case Else
                    dialog.LabelUnit.Text = "T"
                    value = device.RelativeValue

            End Select

            ' ToString here and CSng on write-back both use the current culture, so the shown text
            ' parses back the same way.
            dialog.TextRelative.Text = value.ToString()

            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                device.Relative = dialog.CheckRelative.Checked
                ' The write-back branches on the label set above rather than on device.Unit, so
                ' the number is converted with the unit it was entered in. A non-numeric entry
                ' makes CSng throw an InvalidCastException.
                Select Case dialog.LabelUnit.Text
                    Case "T"
                        device.RelativeValue = CSng(dialog.TextRelative.Text)
                    Case "G"
                        device.RelativeValue = device.ToTesla(CSng(dialog.TextRelative.Text), TalleRia.FH52.Units.Gauss)
                    Case "Oe"
                        device.RelativeValue = device.ToTesla(CSng(dialog.TextRelative.Text), TalleRia.FH52.Units.Oersted)
                    Case "kA/m"
                        device.RelativeValue = device.ToTesla(CSng(dialog.TextRelative.Text) * 1000, TalleRia.FH52.Units.AmperePerMeter)
                    Case "A/cm"
                        device.RelativeValue = device.ToTesla(CSng(dialog.TextRelative.Text), TalleRia.FH52.Units.AmperePerCentimeter)
                End Select
            End If

        End Using

    End Sub

    ''' <summary>
    ''' Sub menu settings filter (no dialog, on/off)
    ''' </summary>
    Private Sub MnuSettingsFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSettingsFilter.Click

        ' The device takes the item's Checked state as it stands when Click fires, so the filter
        ' follows what the menu item shows after the click.
        device.Filter = MnuSettingsFilter.Checked

    End Sub

    ''' <summary>
    ''' Sub menu settings sampling (no dialog, just sub menu with selection)
    ''' </summary>
    Private Sub MnuSettingsSampling_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSettingsSampling.DropDownOpening

        ' Each sampling item is checked only if it equals the device rate; a rate outside these
        ' six leaves none checked.
        Dim sample As TalleRia.FH52.SamplingRates = device.SamplingRate

        MnuSampling4.Checked = sample = SamplingRates.Rate4Hz17
        MnuSampling6.Checked = sample = SamplingRates.Rate6Hz25
        MnuSampling8.Checked = sample = SamplingRates.Rate8Hz33
        MnuSampling10.Checked = sample = SamplingRates.Rate10Hz
        MnuSampling12.Checked = sample = SamplingRates.Rate12Hz5
        MnuSampling16a.Checked = sample = SamplingRates.Rate16Hz7

    End Sub

    ''' <summary>
    ''' Sub menu settings sampling rate: link to sub menu items
    ''' </summary>
    Private Sub MnuSampling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MnuSampling4.Click, MnuSampling6.Click, MnuSampling8.Click, MnuSampling10.Click, MnuSampling12.Click, MnuSampling16a.Click

        ' The rate is chosen from the ending of the clicked item's name.
        Dim sender_item As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

        ' The suffixes do not overlap: MnuSampling16a ends in "a", so it matches only "16a" and
        ' not "6", and MnuSampling10 and MnuSampling12 end in "0" and "2", so they match only "10"
        ' and "12".
        If sender_item.Name.EndsWith("4") Then device.SamplingRate = SamplingRates.Rate4Hz17
        If sender_item.Name.EndsWith("6") Then device.SamplingRate = SamplingRates.Rate6Hz25
        If sender_item.Name.EndsWith("8") Then device.SamplingRate = SamplingRates.Rate8Hz33
        If sender_item.Name.EndsWith("10") Then device.SamplingRate = SamplingRates.Rate10Hz
        If sender_item.Name.EndsWith("12") Then device.SamplingRate = SamplingRates.Rate12Hz5
        If sender_item.Name.EndsWith("16a") Then device.SamplingRate = SamplingRates.Rate16Hz7

    End Sub

    ''' <summary>
    ''' Sub menu settings max (no dialog, just sub menu with selection)
    ''' </summary>
    Private Sub MnuSettingsMax_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSettingsMax.DropDownOpening

        ' Each item is compared with the device's current MaxMode, so at most one of the three is
        ' checked.
        MnuMaxDisabled.Checked = device.MaxMode = TalleRia.FH52.MaxModes.[Disabled]
        MnuMaxAbsolute.Checked = device.MaxMode = TalleRia.FH52.MaxModes.[Absolute]
        MnuMaxMin.Checked = device.MaxMode = TalleRia.FH52.MaxModes.[MaxMin]

    End Sub

    ''' <summary>
    ''' Sub menu settings max off
    ''' </summary>
    Private Sub MnuMaxDisabled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuMaxDisabled.Click

        device.MaxMode = TalleRia.FH52.MaxModes.[Disabled]

    End Sub

    ''' <summary>
    ''' Sub menu settings settings max absolut
    ''' </summary>
    Private Sub MnuMaxAbsolute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuMaxAbsolute.Click

        Me.device.MaxMode = TalleRia.FH52.MaxModes.[Absolute]

    End Sub

    ''' <summary>
    ''' Sub menu settings max min
    ''' </summary>
    Private Sub MnuMaxMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuMaxMin.Click

        Me.device.MaxMode = TalleRia.FH52.MaxModes.[MaxMin]

    End Sub


    Private Sub MnuSettingsSignal_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSettingsSignal.DropDownOpening

        MnuSignalAc.Checked = device.SignalMode = SignalModes.Ac
        MnuSignalDc.Checked = device.SignalMode = SignalModes.Dc

    End Sub

    Private Sub MnuSignalAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSignalAc.Click

        device.SignalMode = SignalModes.Ac

    End Sub

    Private Sub MnuSignalDc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSignalDc.Click

        device.SignalMode = SignalModes.Dc

    End Sub

    Private Sub MenuLanguageGerman_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLanguageGerman.Click

        ' The culture is stored in settings first and then passed to SetLanguageTexts to apply it
        ' to this form; the three language handlers differ only in the culture name.
        My.Settings.Language = "de-DE"
        Methods.SetLanguageTexts(Me, My.Settings.Language)

    End Sub

    Private Sub MenuLanguageEnglish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLanguageEnglish.Click

        My.Settings.Language = "en-US"
        Methods.SetLanguageTexts(Me, My.Settings.Language)
    End Sub

    Private Sub MenuLanguageFrench_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLanguageFrench.Click

        My.Settings.Language = "fr-FR"
        Methods.SetLanguageTexts(Me, My.Settings.Language)

    End Sub

    Private Sub MnuSettingsLimit_Click(sender As System.Object, e As System.EventArgs) Handles MnuSettingsLimit.Click

        Using dialog As New DlgLimit()

            ' The two-value frame is moved to the four-value frame's position, so it takes that
            ' place while the other is hidden.
            dialog.FrameFourfold.Visible = False
            dialog.FrameTwofold.Visible = True
            dialog.FrameTwofold.Location = dialog.FrameFourfold.Location

            dialog.CheckLimit.Checked = device.Limit
            ' Assigning by index requires the combo to already hold at least two items. Index 0
            ' means absolute and index 1 means signed, matching the write-back below.
            dialog.ComboLimitMode.Items(0) = My.Resources.FormStrings.LimitAbsolute
            dialog.ComboLimitMode.Items(1) = "+/-"
            If device.LimitMode = LimitModes.[Absolute] Then
                dialog.ComboLimitMode.SelectedIndex = 0
            Else
                dialog.ComboLimitMode.SelectedIndex = 1
            End If

            Dim value1 As Single, value2 As Single

            ' Limits, like the relative value, are stored in tesla; high and low are converted
            ' separately into the displayed unit, and for kA/m each is divided by 1000 here and
            ' multiplied by 1000 again on write-back.
            Select Case device.Unit
                Case TalleRia.FH52.Units.Gauss
                    dialog.Unit = "G" : value1 = device.ToGauss(device.LimitHigh) : value2 = device.ToGauss(device.LimitLow)

                Case TalleRia.FH52.Units.Oersted
                    dialog.Unit = "Oe" : value1 = device.ToOersted(device.LimitHigh) : value2 = device.ToOersted(device.LimitLow)

                Case TalleRia.FH52.Units.AmperePerMeter
                    dialog.Unit = "kA/m" : value1 = device.ToAmperePerMeter(device.LimitHigh / 1000) : value2 = device.ToAmperePerMeter(device.LimitLow / 1000)

                Case TalleRia.FH52.Units.AmperePerCentimeter
                    dialog.Unit = "A/cm" : value1 = device.ToAmperePerCentimeter(device.LimitHigh) : value2 = device.ToAmperePerCentimeter(device.LimitLow)

                Case Else
                    dialog.Unit = "T" : value1 = device.LimitHigh : value2 = device.LimitLow

            End Select

            dialog.TextLimitHigh.Text = value1.ToString()
            dialog.TextLimitLow.Text = value2.ToString()


            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                device.Limit = dialog.CheckLimit.Checked
                ' Any index other than 0 is stored as signed.
                If dialog.ComboLimitMode.SelectedIndex = 0 Then
                    device.LimitMode = LimitModes.[Absolute]
                Else
                    device.LimitMode = LimitModes.[Signed]
                End If

                ' dialog.Unit, set above, picks the reverse conversion, so both limits go back to
                ' tesla with the unit they were shown in. The high limit is written before the low
                ' one is parsed, so a non-numeric low entry makes CSng throw after LimitHigh has
                ' already changed.
                Select Case dialog.Unit
                    Case "T"
                        device.LimitHigh = CSng(dialog.TextLimitHigh.Text) : device.LimitLow = CSng(dialog.TextLimitLow.Text)
                    Case "G"
                        device.LimitHigh = Me.device.ToTesla(CSng(dialog.TextLimitHigh.Text), TalleRia.FH52.Units.Gauss) : device.LimitLow = device.ToTesla(CSng(dialog.TextLimitLow.Text), TalleRia.FH52.Units.Gauss)
                    Case "Oe"
                        device.LimitHigh = device.ToTesla(CSng(dialog.TextLimitHigh.Text), TalleRia.FH52.Units.Oersted) : device.LimitLow = device.ToTesla(CSng(dialog.TextLimitLow.Text), TalleRia.FH52.Units.Oersted)
                    Case "kA/m"
                        device.LimitHigh = device.ToTesla(CSng(dialog.TextLimitHigh.Text) * 1000, TalleRia.FH52.Units.AmperePerMeter) : device.LimitLow = device.ToTesla(CSng(dialog.TextLimitLow.Text) * 1000, TalleRia.FH52.Units.AmperePerMeter)
                    Case "A/cm"
                        device.LimitHigh = device.ToTesla(CSng(dialog.TextLimitHigh.Text), TalleRia.FH52.Units.AmperePerCentimeter) : device.LimitLow = device.ToTesla(CSng(dialog.TextLimitLow.Text), TalleRia.FH52.Units.AmperePerCentimeter)

                End Select

            End If
        End Using

    End Sub

    Private Sub MnuSettingsDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSettingsDisplay.Click

        ' save original values of dialog values to resume in case of cancel
        Dim originalContrast As Byte = device.Contrast

        Using dialog As New DlgDisplay()

            ' The dialog receives the device object itself, and the cancel branch writes the saved
            ' contrast back, so a contrast change made through it while open is undone on cancel.
            dialog.dev = Me.device
            dialog.CheckBargraph.Checked = device.Bargraph
            dialog.CheckPolarity.Checked = device.Polarity
            dialog.TrackContrast.Value = originalContrast
            ' Languages are added in the order the write-back maps indexes 0 to 3, and
            ' SelectedIndex is taken from the device's Language value, which must be in that 0 to
            ' 3 range or the combo box throws.
            dialog.ComboLanguage.Items.Add(My.Resources.FormStrings.MnuLanguageEnglish)
            dialog.ComboLanguage.Items.Add(My.Resources.FormStrings.MnuLanguageGerman)
            dialog.ComboLanguage.Items.Add(My.Resources.FormStrings.MnuLanguageFrench)
            dialog.ComboLanguage.Items.Add(My.Resources.FormStrings.MnuLanguageSpanish)
            dialog.ComboLanguage.SelectedIndex = device.Language

            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                device.Bargraph = dialog.CheckBargraph.Checked
                device.Polarity = dialog.CheckPolarity.Checked
                device.Contrast = dialog.TrackContrast.Value
                ' An index outside 0 to 3 matches no case and leaves the device language
                ' unchanged.
                Select Case dialog.ComboLanguage.SelectedIndex
                    Case 0
                        device.Language = Languages.English
                    Case 1
                        device.Language = Languages.German
                    Case 2
                        device.Language = Languages.French
                    Case 3
                        device.Language = Languages.Spanish
                End Select

            Else
                ' selection canceled -> resume original values
                device.Contrast = originalContrast
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Sub menu settings test
    ''' </summary>
    Private Sub MnuSettingsTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSettingsTest.Click

        Using dialog As New DlgTest

            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            End If

        End Using

    End Sub

#End Region

#Region " Extras Menu "

    ''' <summary>
    ''' Sub menu extras timer (dialog for logging interval)
    ''' </summary>
    Private Sub OptionsTimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExtrasTimer.Click, ButtonOptionsTimer.Click

        Using dialog As New DlgTimer

            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Only the interval held in My.Settings is copied to TimerList, so a new interval
                ' takes effect only if the dialog stored it there.
                TimerList.Interval = My.Settings.TimerInterval
            End If

        End Using

    End Sub

    ''' <summary>
    ''' Sub menu extras timer start
    ''' </summary>
    Private Sub OptionsTimerStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExtrasTimerStart.Click, ButtonOptionsTimerStart.Click

        ' Starting also shows the list and saves ListVisible when the list is hidden; a list
        ' already visible is left as is.
        TimerList.Enabled = True
        If Not GroupList.Visible Then
            My.Settings.ListVisible = True
            ShowList(My.Settings.ListVisible)
        End If

    End Sub

    ''' <summary>
    ''' Sub menu extras timer stop
    ''' </summary>
    Private Sub OptionsTimerStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExtrasTimerStop.Click, ButtonOptionsTimerStop.Click

        ' Stop has the same effect as setting Enabled to False; the interval and list visibility
        ' are left unchanged.
        TimerList.Stop()

    End Sub

#End Region

#Region " Help Menu "


    ''' <summary>
    ''' Help menu - link to browser help
    ''' </summary>
    Private Sub MnuHelpContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelpContent.Click, ButtonHelp.Click

        ' The help handlers differ only in the HelpMode passed; none gives a topic.
        Methods.GetHelp(Me, HelpMode.Content, "")

    End Sub

    ''' <summary>
    ''' Help menu - link to browser help
    ''' </summary>
    Private Sub MnuHelpIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelpIndex.Click

        Methods.GetHelp(Me, HelpMode.Index, "")

    End Sub

    ''' <summary>
    ''' Help menu - link to browser help
    ''' </summary>
    Private Sub MnuHelpSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelpSearch.Click

        Methods.GetHelp(Me, HelpMode.Search, "")

    End Sub

    ''' <summary>
    ''' Help menu - about dialog
    ''' </summary>
    Private Sub MnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelpAbout.Click

        Using dialog As New DlgAbout()
            dialog.ShowDialog()
        End Using

    End Sub

#End Region

#Region " Simulation Menu (Device.Simulation) - only on request "

    ''' <summary>
    ''' Service menu: restart the display timer
    ''' </summary>
    Private Sub MnuServiceDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuServiceDevice.Click

        ' Switching a Windows Forms timer off and on restarts its interval count from zero without
        ' changing the interval.
        TimerDisplay.Enabled = False
        TimerDisplay.Enabled = True

    End Sub

#End Region

#Region " Other Verious Stuff "

    Private Sub LabelMax_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelMax.DoubleClick

    End Sub

    ''' <summary>
    ''' Reset device
    ''' </summary>
    Private Sub ButtonReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReset.Click

        device.Reset()

    End Sub

    ''' <summary>
    ''' Capture current measured value to list box
    ''' </summary>
    Private Sub ButtonCapture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCapture.Click

        ' Putting the selection start at the end makes the SelectedText assignment append instead
        ' of replacing text.
        TextList.SelectionStart = TextList.TextLength
        ' Two characters are reserved for the CRLF; e.g. with 100 characters present and an
        ' 8-character reading, 110 must be below MaxLength, otherwise the capture is skipped
        ' without notice.
        If TextList.TextLength + LabelDisplay.Text.Length + 2 < TextList.MaxLength Then
            TextList.SelectedText = LabelDisplay.Text & vbCrLf
        End If

    End Sub


    ''' <summary>
    ''' Shows or hides the max. measured value
    ''' </summary>
    Friend Sub SetMaxEnabled(ByVal enabled As Boolean)

        ' Row 1 holds the max display: 44 high when enabled, 0 when hidden.
        MnuSettingsMax.Checked = enabled
        If enabled Then
            TableLayoutPanel1.RowStyles(1).Height = 44
        Else
            TableLayoutPanel1.RowStyles(1).Height = 0
        End If

        ' Height is recomputed from both rows, shared with ShowList, so the two calls can come in
        ' any order; e.g. max and list both shown give 190 + 40 + 44 + 320 = 594, and both hidden
        ' give 230.
        Me.Height = 190 + 40 + CInt(TableLayoutPanel1.RowStyles(1).Height + TableLayoutPanel1.RowStyles(2).Height)

    End Sub

    ''' <summary>
    ''' Shows or hides the relative offset value
    ''' </summary>
    Friend Sub SetRelative(ByVal enabled As Boolean, ByVal value As Single)

        StatusLabelRelative.Visible = enabled
        MnuSettingsRelative.Checked = enabled
        ' The label text is updated only when enabled, formatted with the UI culture; when hidden
        ' it keeps its last text.
        If enabled Then StatusLabelRelative.Text = My.Resources.FormStrings.MnuSettingsRelative & ": " & value.ToString(CultureInfo.CurrentUICulture.NumberFormat)

    End Sub

    ''' <summary>
    ''' Shows or hides the list
    ''' </summary>
    Friend Sub ShowList(ByVal isVisible As Boolean)

        ' Every cut, copy, paste, select-all and clear-all command on the menu and toolbar follows
        ' the list's visibility, and the Show List items show it as their check state.
        GroupList.Visible = isVisible
        MnuEditShowList.Checked = isVisible
        ButtonEditShowList.Checked = isVisible
        ButtonEditCut.Enabled = isVisible
        ButtonEditCopy.Enabled = isVisible
        ButtonEditPaste.Enabled = isVisible
        MnuEditCut.Enabled = isVisible
        MnuEditCopy.Enabled = isVisible
        MnuEditPaste.Enabled = isVisible
        MnuEditSelectAll.Enabled = isVisible
        MnuEditClearAll.Enabled = isVisible

        GroupList.Top = TextList.Bottom

        If isVisible Then
            ' Row 2 holds the list: 320 when shown, 0 when hidden, feeding the height formula
            ' below.
            TableLayoutPanel1.RowStyles(2).Height = 320
        Else
            TableLayoutPanel1.RowStyles(2).Height = 0
        End If

        Me.Height = 190 + 40 + CInt(TableLayoutPanel1.RowStyles(1).Height + TableLayoutPanel1.RowStyles(2).Height)

    End Sub
#End Region


    Private Sub ButtonZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZero.Click
        device.Zero = True
    End Sub

    Private Sub StatusLabelProbe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusLabelProbe.TextChanged
        If Not device Is Nothing Then
            ' The tooltip is cleared while the status reads probe missing or probe zeroing; for
            ' any other status it shows the probe serial number.
            If Me.StatusLabelProbe.Text = My.Resources.FormStrings.ProbeMissing Or Me.StatusLabelProbe.Text = My.Resources.FormStrings.ProbeZeroing Then
                StatusLabelProbe.ToolTipText = ""
            Else
                StatusLabelProbe.ToolTipText = My.Resources.FormStrings.ProbeSerialNo & " " & device.ProbeSerialNumber.ToString()
            End If
        End If
    End Sub


    Private Sub MnuMemoryClear_Click(sender As Object, e As EventArgs) Handles MnuSettingsMemoryClear.Click, MnuExtrasClearMemory.Click
        ' The Settings and Extras memory-clear items both lead here.
        device.ClearMemory()
    End Sub

    Private Sub MnuMemoryRead_Click(sender As Object, e As EventArgs) Handles MnuSettingsMemoryRead.Click, MnuExtrasReadMemory.Click
        ' Values are numbered from 1 and appended one per line; the format gives two to five
        ' decimals, with the culture's separator, and a literal " T", e.g. 0.5 becomes "0.50 T"
        ' and 1.234567 becomes "1.23457 T".
        Dim values As Single() = device.Memory()
        For i As Integer = 0 To values.Length - 1
            TextList.Text += (i + 1).ToString() + vbTab + values(i).ToString("0.00### T") + vbCrLf
        Next
    End Sub

    Private Sub MnuExtrasStoreToMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExtrasStoreToMemory.Click
        device.Store()
    End Sub

End Class
