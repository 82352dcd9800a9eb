Option Strict On
Option Explicit On
Option Infer Off

Module Methods

    ''' <summary>
    ''' Fügt ein & vor den ersten noch nicht vorkommenden Buchstaben ein.
    ''' </summary>
    ''' <param name="t">Zeichenkette, in die das & eingefügt werden soll.</param>
    ''' <param name="firstEntry">True, falls Eintrag der erste im Menü ist. Es wird dann der Zeichensatz zurückgesetzt.</param>
    ''' <returns>Menükürzel.</returns>
    ''' <remarks></remarks>
    Private g_sAccKeys As String
    ''' <summary>
    ''' Puts &amp; before the first letter not yet used in the current menu and records it. Keys are
    ''' compared in lower case, so "F" and "f" count as the same key. Example: with "f" already
    ''' taken, "File" becomes "F&amp;ile" and "i" is added to the list. g_sAccKeys starts as
    ''' Nothing, so the first entry of each menu must pass firstEntry = True; t must not be empty.
    ''' </summary>
    Friend Function AccessKey(ByVal t As String, Optional firstEntry As Boolean = False) As String
        Dim ind As Integer = -1

        If firstEntry Then g_sAccKeys = "" 'Reset list

        Do
            ind += 1
            ' One space or hyphen is stepped over so the & does not land in front of it.
            If t.Chars(ind) = " "c Or t.Chars(ind) = "-"c Then ind += 1
            ' Reaching the last index returns t without an &, so the last character is never
            ' chosen and a single-character t always comes back unchanged.
            If ind = t.Length - 1 Then Return t 'Fehler: Alle Buchstaben kommen bereit vor
        Loop Until (Not g_sAccKeys.Contains(t.Substring(ind, 1).ToLower))

        t = t.Insert(ind, "&")
        g_sAccKeys += t.Substring(ind + 1, 1).ToLower

        Return t
    End Function

    ''' <summary>
    ''' Hilfekommandos für GetHelp.
    ''' </summary>
    Friend Enum HelpMode
        Content = 0
        Index = 1
        Search = 2
    End Enum

    ''' <summary>
    ''' Wird eine Schaltfläche benutzt, wird eine Hilfe-Datei aufgerufen.
    ''' </summary>
    ''' <param name="sender">Hilfe aufrufendes Element</param>
    ''' <param name="command">Das auszuführende Hilfekommando.</param>
    ''' <remarks>0: Inhalt, 1: Index, 2: Suche, 3: Nach Thems, 4: WhatIsThis, 5: Hinzufügen einer ZOrder zu einem Fenster / Control um (mit WhatIsThis) Hilfe in Abhängigkeit der ZOrder aufzurufen.</remarks>
    Friend Sub GetHelp(sender As Control, command As Integer, Optional topic As String = "")
        ' Static keeps one provider for the whole run, so settings registered with commands 4 and
        ' 5 stay attached to their controls, while HelpNamespace is overwritten on every call.
        Static helpProvider As New HelpProvider


        Dim helpFileNameFromTheApplication As String = "FH52"
        Dim helpFilePathFromTheApplication As String = Application.StartupPath
        Dim helpFileFullpath As String

        'Sprache wählen
        'de-DE
        '*****************************************************************************************
        Select Case My.Settings.Language
            ' The user-specific file in the shared documents folder is preferred over the one next
            ' to the executable.
            Case "de-DE"
                'Nutzerspezifische Hilfe
                helpFileFullpath = My.Computer.FileSystem.CombinePath(helpFilePathFromTheApplication, "C:\Users\Public\Documents\Sync\Hilfe\FH 52 Teslameter\1.0\de\" & helpFileNameFromTheApplication & "d.chm")
                If My.Computer.FileSystem.FileExists(helpFileFullpath) Then
                    helpProvider.HelpNamespace = helpFileFullpath
                Else
                    'Programmierde Hilfe
                    helpProvider.HelpNamespace = My.Computer.FileSystem.CombinePath(helpFilePathFromTheApplication, helpFileNameFromTheApplication & "d.chm")
                End If
                'fr-FR
                '*****************************************************************************************
            Case "fr-FR"
                'Nutzerspezifische Hilfe
                helpFileFullpath = My.Computer.FileSystem.CombinePath(helpFilePathFromTheApplication, "C:\Users\Public\Documents\Sync\Hilfe\FH 52 Teslameter\1.0\en\" & helpFileNameFromTheApplication & "e.chm")
                ' fr-FR has no help file of its own and opens the English one, as does any other
                ' language.
                If My.Computer.FileSystem.FileExists(helpFileFullpath) Then
                    helpProvider.HelpNamespace = helpFileFullpath
                Else
                    'Programmierede Hilfe
                    helpProvider.HelpNamespace = My.Computer.FileSystem.CombinePath(helpFilePathFromTheApplication, helpFileNameFromTheApplication & "e.chm")
                End If
                'en-US
                '*****************************************************************************************
            Case Else
                'Nutzerspezifische Hilfe
                helpFileFullpath = My.Computer.FileSystem.CombinePath(helpFilePathFromTheApplication, "C:\Users\Public\Documents\Sync\Hilfe\FH 52 Teslameter\1.0\en\" & helpFileNameFromTheApplication & "e.chm")
                If My.Computer.FileSystem.FileExists(helpFileFullpath) Then
                    helpProvider.HelpNamespace = helpFileFullpath
                Else
                    'Programmierede Hilfe
                    helpProvider.HelpNamespace = My.Computer.FileSystem.CombinePath(helpFilePathFromTheApplication, helpFileNameFromTheApplication & "e.chm")
                End If
        End Select


        'Abbrechen, falls sich keine Hilfe-Datei gefunden wurde
        If helpProvider.HelpNamespace = "" Then Return

        ' Commands 0 to 3 open the help window at once; 4 and 5 only register the sender so that
        ' F1 opens help later. Any other value just updates the help file.
        Select Case command
            Case HelpMode.Content
                Help.ShowHelp(Sender, helpProvider.HelpNamespace, HelpNavigator.TableOfContents)
            Case HelpMode.Index
                Help.ShowHelp(Sender, helpProvider.HelpNamespace, HelpNavigator.Index)
            Case HelpMode.Search 'Find > Help Files
                Help.ShowHelp(Sender, helpProvider.HelpNamespace, HelpNavigator.Find, "")
            Case 3 'Nach Thema
                Help.ShowHelp(Sender, helpProvider.HelpNamespace, HelpNavigator.Topic, Topic)
            Case 4
                'HelpProvider-Eigenschaft WhatIsThis aufrufen
                helpProvider.SetHelpNavigator(Sender, HelpNavigator.TableOfContents)
            Case 5
                'Hilfe wird in Abhängigkeit der Eigenschaft ZOrder aufgerufen. For Sender.ID=ZOrder Next
                helpProvider.SetHelpKeyword(Sender, Topic)
                helpProvider.SetHelpNavigator(Sender, HelpNavigator.Topic)
        End Select

    End Sub

    ''' <summary>
    ''' Wechseln der Sprache.
    ''' </summary>
    ''' <param name="frm">Hauptfenster, in dem Sprache gewechselt werden soll.</param>
    ''' <param name="language"></param>
    ''' <remarks>
    ''' Sprachabhängigkeit erreicht man, wenn Designer die Texte erstellt, die anderen Sprachen jedoch angepasst.
    ''' Andernfalls müsste man einen englischen Text festlegen und für weitere Sprachen automatisch übersetzen oder auch einen deutschen Standardtext und übersetzen übrige Sprachen aus Deutsch.
    ''' Der Aufwand hierfür und um zu verstehen warum ein Text angegeben ist ist bei obigen Vorgehen geringer: nur Tabellen anpassen. Ändert sich ein Text in der Software ändert sich der Text in der Sprache automatisch.
    ''' Um anstelle einer festgelegten Anzahl von Sprachen, beliebig viele Sprachen unterstützen zu können, ist anstatt von Select-Case-Blöcken TextResourceManagern geeigneter, welche Anzahl dynamisch auslasen.
    ''' </remarks>
    Friend Sub SetLanguageTexts(ByRef frm As FrmMain, language As String)
        ' Command 4 picks the help file for the language in My.Settings and registers F1 on the
        ' form for the table of contents.
        GetHelp(frm, 4)

        'Menügruppe: Sprache
        frm.MnuLanguageGerman.Checked = language.Equals("de-DE")
        frm.MnuLanguageEnglish.Checked = language.Equals("en-US")
        frm.MnuLanguageFrench.Checked = language.Equals("fr-FR")


        ' The resource texts below are looked up for the thread's UI culture, so this must run
        ' before them. It follows My.Settings.Language, not the language argument, so the caller
        ' has to store the new language first or the checks above and the texts disagree.
        System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.GetCultureInfo(My.Settings.Language)

        frm.MnuFile.Text = My.Resources.FormStrings.MnuFile
        frm.MnuEdit.Text = My.Resources.FormStrings.MnuEdit
        frm.MnuUnit.Text = My.Resources.FormStrings.MnuUnit
        frm.MnuRange.Text = My.Resources.FormStrings.MnuRange
        frm.MnuSettings.Text = My.Resources.FormStrings.MnuSettings
        frm.MnuExtras.Text = My.Resources.FormStrings.MnuExtras
        frm.MnuHelp.Text = My.Resources.FormStrings.MnuHelp


        frm.MnuFileNewList.Text = My.Resources.FormStrings.MnuFileNewList
        frm.MnuFileOpenList.Text = My.Resources.FormStrings.MnuFileOpenList & "..."
        frm.MnuFileSaveList.Text = My.Resources.FormStrings.MnuFileSaveListAs & "..."
        frm.MnuFileExit.Text = My.Resources.FormStrings.MnuExit

        frm.MnuEditCut.Text = My.Resources.FormStrings.MnuEditCut
        frm.MnuEditCopy.Text = My.Resources.FormStrings.MnuEditCopy
        frm.MnuEditPaste.Text = My.Resources.FormStrings.MnuEditPaste
        frm.MnuEditSelectAll.Text = My.Resources.FormStrings.MnuEditSelectAll
        frm.MnuEditClearAll.Text = My.Resources.FormStrings.MnuEditClearAll
        frm.MnuEditShowList.Text = My.Resources.FormStrings.MnuEditShowList

        frm.MnuUnitTesla.Text = My.Resources.FormStrings.MnuUnitT
        frm.MnuUnitGauss.Text = My.Resources.FormStrings.MnuUnitG
        frm.MnuUnitAmperePerMeter.Text = My.Resources.FormStrings.MnuUnitkAm
        frm.MnuUnitAmperePerCentimeter.Text = My.Resources.FormStrings.MnuUnitAcm
        frm.MnuUnitOersted.Text = My.Resources.FormStrings.MnuUnitOe

        frm.MnuSettingsZero.Text = My.Resources.FormStrings.MnuSettingsZero
        frm.MnuSettingsMax.Text = My.Resources.FormStrings.MnuSettingsMax
        frm.MnuSettingsSignal.Text = My.Resources.FormStrings.MnuSettingsMode
        frm.MnuSettingsLimit.Text = My.Resources.FormStrings.MnuSettingsLimit & "..."
        frm.MnuSettingsRelative.Text = My.Resources.FormStrings.MnuSettingsRelative & "..."

        frm.MnuSettingsFilter.Text = My.Resources.FormStrings.MnuSettingsFilter
        frm.MnuSettingsSampling.Text = My.Resources.FormStrings.MnuSettingsSampling
        frm.MnuSettingsDisplay.Text = My.Resources.FormStrings.MnuSettingsDisplay & "..."
        frm.MnuSettingsTest.Text = My.Resources.FormStrings.MnuSettingsTest & "..."

        ' Memory read and clear are offered under Extras; their entries in the settings menu are
        ' hidden again on every switch.
        frm.SepSettingsMemory.Visible = False
        frm.MnuSettingsMemoryRead.Visible = False
        frm.MnuSettingsMemoryClear.Visible = False

        frm.MnuMaxDisabled.Text = My.Resources.FormStrings.MnuMaxDisabled
        frm.MnuMaxAbsolute.Text = My.Resources.FormStrings.MnuMaxAbsolute
        frm.MnuMaxMin.Text = My.Resources.FormStrings.MnuMaxMin


        frm.MnuSampling4.Text = "4.17 Hz (" & My.Resources.FormStrings.Standard & ")"
        frm.MnuSampling6.Text = "6.25 Hz"
        frm.MnuSampling8.Text = "8.33 Hz"
        frm.MnuSampling10.Text = "10 Hz"
        frm.MnuSampling12.Text = "12.5 Hz"
        frm.MnuSampling16a.Text = "16.7 Hz"

        For Each Item As ToolStripItem In frm.MnuSettingsSampling.DropDownItems
            ' This must follow the assignments above, which reset every text to a point on each
            ' call; that is what lets a switch back to en-US restore the points. Example: under
            ' de-DE "4.17 Hz" becomes "4,17 Hz". Every item in the sampling menu is changed,
            ' including any point in the translated Standard text.
            Item.Text = Item.Text.Replace(".", System.Globalization.CultureInfo.CurrentUICulture.NumberFormat.NumberDecimalSeparator)
        Next

        frm.MnuLanguageGerman.Text = My.Resources.FormStrings.MnuLanguageGerman
        frm.MnuLanguageEnglish.Text = My.Resources.FormStrings.MnuLanguageEnglish
        frm.MnuLanguageFrench.Text = My.Resources.FormStrings.MnuLanguageFrench

        frm.MnuExtrasTimer.Text = My.Resources.FormStrings.MnuOptionsTimer & "..."
        frm.MnuExtrasTimerStart.Text = My.Resources.FormStrings.MnuOptionsTimerStart
        frm.MnuExtrasTimerStop.Text = My.Resources.FormStrings.MnuOptionsTimerStop
        frm.MnuExtrasLanguage.Text = My.Resources.FormStrings.MnuOptionsLanguage
        frm.MnuExtrasStoreToMemory.Text = My.Resources.FormStrings.MnuExtrasStore
        frm.MnuExtrasReadMemory.Text = My.Resources.FormStrings.MnuSettingsMemoryRead
        frm.MnuExtrasClearMemory.Text = My.Resources.FormStrings.MnuSettingsMemoryClear

        frm.MnuHelpContent.Text = My.Resources.FormStrings.MnuHelpContent & "..."
        frm.MnuHelpIndex.Text = My.Resources.FormStrings.MnuHelpIndex & "..."
        frm.MnuHelpSearch.Text = My.Resources.FormStrings.MnuHelpSearch & "..."
        frm.MnuHelpAbout.Text = My.Resources.FormStrings.MnuHelpAbout & "..."
        frm.MnuHelpProbe.Text = My.Resources.FormStrings.MnuHelpProbe & "..."

        frm.ButtonFileNewList.ToolTipText = My.Resources.FormStrings.MnuFileNewList
        frm.ButtonFileOpenList.ToolTipText = My.Resources.FormStrings.MnuFileOpenList
        frm.ButtonFileSaveList.ToolTipText = My.Resources.FormStrings.MnuFileSaveList
        frm.ButtonEditShowList.ToolTipText = My.Resources.FormStrings.MnuEditShowList
        frm.ButtonEditCut.ToolTipText = My.Resources.FormStrings.MnuEditCut
        frm.ButtonEditCopy.ToolTipText = My.Resources.FormStrings.MnuEditCopy
        frm.ButtonEditPaste.ToolTipText = My.Resources.FormStrings.MnuEditPaste
        frm.ButtonOptionsTimer.ToolTipText = My.Resources.FormStrings.MnuOptionsTimer
        frm.ButtonOptionsTimerStart.ToolTipText = My.Resources.FormStrings.MnuOptionsTimerStart
        frm.ButtonOptionsTimerPause.ToolTipText = My.Resources.FormStrings.TimerPause
        frm.ButtonOptionsTimerStop.ToolTipText = My.Resources.FormStrings.MnuOptionsTimerStop
        frm.ButtonHelp.ToolTipText = My.Resources.FormStrings.MnuHelp

        frm.GroupList.Text = My.Resources.FormStrings.GroupList
        frm.ButtonCapture.Text = My.Resources.FormStrings.ButtonCapture
        frm.ButtonReset.Text = My.Resources.FormStrings.ButtonReset
        frm.StatusLabelFilter.Text = My.Resources.FormStrings.MnuSettingsFilter
        frm.StatusLabelProbe.Text = ""

    End Sub


    ''' <summary>
    ''' Konvertiert Text in Single ohne Fehler auszulösen.
    ''' </summary>
    ''' <param name="t">Zu konvertierter Text</param>
    ''' <returns>Wert</returns>
    ''' <remarks>
    ''' Möglich Fehler: 5,64775732 und 567b</remarks>
    Friend Function ToSingle(t As String) As Single
        ' Val reads only a point as decimal separator, whatever the culture, so commas are turned
        ' into points first. It stops at the first character it cannot read and returns 0 if there
        ' is no number: "5,64775732" gives about 5.647757, "567b" gives 567. A thousands separator
        ' therefore cuts the value: "1,234.5" gives 1.234. t must not be Nothing.
        Return CSng(Val(t.Replace(","c, "."c)))
    End Function

    Friend Function ToDouble(t As String) As Double
        ' Same parsing as ToSingle, without the narrowing to Single.
        Return Val(t.Replace(","c, "."c))
    End Function

End Module
