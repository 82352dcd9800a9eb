' Drives the main window's display of readings from one or more FH52 instruments, plus a text log
' of those readings. On load it creates the first instrument and retries until one is found. It
' then fills the devices array with one instance per index and starts a display timer. The form's
' device field names the instrument that the display timer, status bar, unit menu and error
' handler act on, and choosing a serial number in the status bar swaps it. A second timer appends
' the current reading text to TextList, which can be cleared, saved, loaded and edited through the
' clipboard.
Option Infer On
Option Strict On
Imports TalleRia
Imports TalleRia.FH52

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "form code"
    Private WithEvents ButtonZero As System.Windows.Forms.Button
#End Region

    ''' <summary>
    ''' The instrument currently shown. It is replaced by the serial-number drop-down and read by
    ''' the display timer, the unit menu and the error handler.
    ''' </summary>
    Private WithEvents device As FH52

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In demo mode no instrument is created and the display timer is not started, so device
        ' stays Nothing. InitializeStatus still runs and checks device before its only direct use
        ' of it.
        If Not demo Then
            device = New TalleRia.FH52 'Connect to instrument
            ' The loop re-checks NumberOfDevices after each new FH52 is created. Retry disposes
            ' the old instance before building the next one. Cancel closes the form and skips the
            ' rest of the load.
            Do While NumberOfDevices < 1
                If MsgBox(My.Resources.FormStrings.MsgConnection, MsgBoxStyle.Critical Or MsgBoxStyle.RetryCancel, Nothing) = MsgBoxResult.Retry Then
                    device.Dispose()
                    device = New FH52
                Else
                    Me.Close()
                    Exit Sub
                End If
            Loop
            'Assign Eventhandler
            AddHandler TalleRia.FH52.ErrorOccurred, AddressOf Me.DeviceErrorHandler
            'Build up array of the devices
            ReDim devices(NumberOfDevices - 1)
            ' The handler above was attached through the type name, so it receives ErrorOccurred
            ' from every FH52 instance and not only from device. Index 0 reuses the instance
            ' already connected, while indices 1 and up use the FH52(i) constructor. For example,
            ' NumberOfDevices 3 gives devices(0) = device, devices(1) = New FH52(1) and devices(2)
            ' = New FH52(2).
            devices(0) = device
            If NumberOfDevices > 1 Then
                For i As Integer = 1 To NumberOfDevices - 1
                    devices(i) = New FH52(i)
                Next
            End If
            'Start Timer for display update
            TimerDisplay.Interval = 300
            ' The interval is in milliseconds, so the reading refreshes about three times a
            ' second. The list timer gets its interval from settings in InitializeStatus.
            TimerDisplay.Start()
        End If
        InitializeStatus()
    End Sub

    Private Sub Main_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        'Form is now completely rendered; change language
        Methods.SetLanguageTexts(Me, My.Settings.Language)
    End Sub

    Private Sub Main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Integer division centres the list group and the reading label on each resize. For
        ' example, Width 800 and GroupList.Width 300 give Left 250.
        GroupList.Left = (Me.Width - Me.GroupList.Width) \ 2
        LabelDisplay.Left = (Me.Width - Me.LabelDisplay.Width) \ 2
    End Sub

    ''' <summary>
    ''' Resets the status bar and the serial-number menu from the devices array. It runs once, at
    ''' the end of the load.
    ''' </summary>
    Private Sub InitializeStatus()
        'Visibility
        TimerList.Interval = My.Settings.TimerInterval
        ShowList(My.Settings.ListVisible)
        'Fill Status Bar
        Dim c As Control
        ' All controls in PanelMax start hidden. UpdateDisplay shows the ones that match the max
        ' mode on the first tick.
        For Each c In PanelMax.Controls
            c.Visible = False
        Next
        Me.StatusStrip1.ShowItemToolTips = True
        ' Every status item is blanked, so nothing is shown until UpdateDisplay fills the items
        ' in.
        For Each i As ToolStripItem In StatusStrip1.Items
            i.Text = ""
        Next
        'get available serial numbers
        Me.StatusDropDownSerial.ShowDropDownArrow = NumberOfDevices > 1
        Me.StatusDropDownSerial.DropDownItems.Clear()

        ' Each item's Name holds the array index as text and its Text holds the serial number. The
        ' click handler turns Name back into an index, so the second instrument gets Name "1".
        For i As Integer = 0 To NumberOfDevices - 1
            Dim MenuItem As New ToolStripMenuItem(devices(i).SerialNumber.ToString)
            MenuItem.Name = i.ToString
            Me.StatusDropDownSerial.DropDownItems.Add(MenuItem)
        Next
        If device IsNot Nothing Then
            ' Item 0 comes from devices(0), which is the same instance as device, so the first
            ' label matches the selected instrument.
            StatusDropDownSerial.Text = My.Resources.FormStrings.ProbeSerNo & " " & StatusDropDownSerial.DropDownItems.Item(0).Text
        End If
    End Sub

    Private Sub StatusDropDownSerial_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles StatusDropDownSerial.DropDownItemClicked
        ' IsNumeric screens out names that are not an index before CInt runs. The probe label is
        ' cleared because UpdateDisplay keeps any text starting with "HS". Clearing it lets the
        ' next tick write the new instrument's probe name.
        If IsNumeric(e.ClickedItem.Name) Then
            Me.device = devices(CInt(e.ClickedItem.Name))
            StatusDropDownSerial.Text = My.Resources.FormStrings.ProbeSerNo & " " & device.SerialNumber.ToString
            StatusLabelProbe.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The display timer is stopped so that no tick reads the instrument while a dialog is open.
    ''' After a pipe read or write error the user is asked again until device.Restore returns True,
    ''' or until Cancel closes the form. Other messages are only shown. The sender is not consulted.
    ''' </summary>
    Private Sub DeviceErrorHandler(ByVal sender As Object, ByVal e As ErrorEventArgs)
        'for new Driver
        TimerDisplay.Stop()
        If e.Message.StartsWith("Readpipe Read Error") Or e.Message.StartsWith("Writepipe Write Error") Then
            Do
                If MsgBox(My.Resources.FormStrings.MsgConnection, MsgBoxStyle.Critical Or MsgBoxStyle.RetryCancel, Nothing) = MsgBoxResult.Cancel Then
                    Me.Close()
                    Exit Sub
                End If
            Loop Until device.Restore
        Else
            MsgBox(e.Message, MsgBoxStyle.Critical, Nothing)
        End If
        TimerDisplay.Start()
    End Sub

    Private Sub device_DataReceived(ByVal sender As Object, ByVal e As System.EventArgs)
        'not used
        Dim device As TalleRia.FH52 = DirectCast(sender, TalleRia.FH52)
    End Sub

    Private Sub TimerDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDisplay.Tick
        ' Each tick renders only the selected instrument, not the whole devices array.
        UpdateDisplay(device)
    End Sub

    ''' <summary>
    ''' All property reads happen between SuspendRead and ResumeRead, so ResumeRead must stay the
    ''' last step of this method.
    ''' </summary>
    Public Sub UpdateDisplay(ByVal device As FH52)
        'update status display
        device.SuspendRead(True)
        Me.StatusLabelFilter.Visible = device.Filter
        Select Case device.SignalMode
            Case SignalModes.AC
                ' The text is written only when it differs from what is shown. A signal mode other
                ' than AC or DC leaves the label unchanged.
                If Me.StatusLabelSignal.Text <> "AC" Then StatusLabelSignal.Text = "AC"
            Case SignalModes.DC
                If Me.StatusLabelSignal.Text <> "DC" Then StatusLabelSignal.Text = "DC"
        End Select
        ' Polarity is shown only in DC mode with Polarity on. The sign of Tesla picks the letter:
        ' a value of 0 or above gives N, and a negative value gives S.
        Me.StatusLabelPolarity.Visible = (device.SignalMode = FH52.SignalModes.DC) AndAlso device.Polarity
        If Me.StatusLabelPolarity.Visible Then
            Me.StatusLabelPolarity.Text = My.Resources.FormStrings.Polarity
            If device.Tesla >= 0 Then
                Me.StatusLabelPolarity.Text &= " N"
            Else
                Me.StatusLabelPolarity.Text &= " S"
            End If
        End If
        ' A missing probe blanks the reading. Otherwise the zeroing notice takes the place of the
        ' probe name.
        If device.ProbeMissing Then
            Me.StatusLabelProbe.Text = My.Resources.FormStrings.ProbeMissing
            Me.LabelDisplay.Text = ""
        Else
            If device.Zero Then
                Me.StatusLabelProbe.Text = My.Resources.FormStrings.ProbeZeroing
            Else
                'hack: show only the name of the sensor, not the serial number
                If Not Me.StatusLabelProbe.Text.StartsWith("HS") Then
                    ' The probe name is written only while the label does not start with "HS".
                    ' Once such a name is set, it stays until the serial-number selection clears
                    ' the label.
                    Me.StatusLabelProbe.Text = device.ProbeName
                End If
            End If
            ' TimerList copies this same text into the list.
            Me.LabelDisplay.Text = device.ToString
        End If
        Me.StatusLabelLimit.Visible = device.Limit
        If Me.StatusLabelLimit.Visible Then
            ' Signed mode compares the signed value; the other mode compares the magnitude.
            ' Example: Tesla -0.5, LimitLow 0.1, LimitHigh 1 gives Low here but OK below, since
            ' |-0.5| = 0.5. A value equal to a limit counts as OK.
            If device.LimitMode = LimitModes.Signed Then
                If device.Tesla > device.LimitHigh Then
                    Me.StatusLabelLimit.Text = My.Resources.FormStrings.High
                    Me.LabelDisplay.BackColor = Color.Red
                ElseIf device.Tesla < device.LimitLow Then
                    Me.StatusLabelLimit.Text = My.Resources.FormStrings.Low
                    Me.LabelDisplay.BackColor = Color.Red
                Else
                    Me.StatusLabelLimit.Text = "OK"
                    Me.LabelDisplay.BackColor = Color.LightGreen
                End If
            Else
                If Math.Abs(device.Tesla) > device.LimitHigh Then
                    Me.StatusLabelLimit.Text = My.Resources.FormStrings.High
                    Me.LabelDisplay.BackColor = Color.Red
                ElseIf Math.Abs(device.Tesla) < device.LimitLow Then
                    Me.StatusLabelLimit.Text = My.Resources.FormStrings.Low
                    Me.LabelDisplay.BackColor = Color.Red
                Else
                    Me.StatusLabelLimit.Text = "OK"
                    Me.LabelDisplay.BackColor = Color.LightGreen
                End If
            End If
        Else
            ' Without limits the background goes back to the window colour, so no earlier red or
            ' green is left behind.
            Me.LabelDisplay.BackColor = SystemColors.Window
        End If
        Me.StatusLabelRelative.Visible = device.Relative
        ' The text is rebuilt on every tick, even while the label is hidden, so it is current when
        ' Relative turns on.
        Me.StatusLabelRelative.Text = "Rel." & device.RelativeValue.ToString & " T"
        Dim m As MaxModes = device.MaxMode
        ' Absolute shows a single maximum. MaxMin shows maximum, minimum and max-min. Any other
        ' mode hides both sets.
        If m = MaxModes.Absolute Then
            Me.LabelAbsolute.Visible = True
            Me.LabelAbsoluteValue.Visible = True
        Else
            Me.LabelAbsolute.Visible = False
            Me.LabelAbsoluteValue.Visible = False
        End If
        If m = MaxModes.Absolute Then
            Me.LabelAbsoluteValue.Text = device.ToStringMax
        End If
        If m = MaxModes.MaxMin Then
            Me.LabelMax.Visible = True
            Me.LabelMin.Visible = True
            Me.LabelMaxMin.Visible = True
            Me.LabelMaxValue.Visible = True
            Me.LabelMinValue.Visible = True
            Me.LabelMaxMinValue.Visible = True
            Me.LabelMaxValue.Text = device.ToStringMax
            Me.LabelMinValue.Text = device.ToStringMin
            Me.LabelMaxMinValue.Text = device.ToStringMaxMin
        Else
            Me.LabelMax.Visible = False
            Me.LabelMin.Visible = False
            Me.LabelMaxMin.Visible = False
            Me.LabelMaxValue.Visible = False
            Me.LabelMinValue.Visible = False
            Me.LabelMaxMinValue.Visible = False
        End If
        ' Reset is offered for any max mode except Disabled.
        Me.ButtonReset.Visible = m <> MaxModes.Disabled
        ' This resume call is the counterpart of the SuspendRead call at the top of the method.
        device.ResumeRead(False)
    End Sub

    ''' <summary>
    ''' The unit symbol is chosen first and the prefix letter is then put in front of it. For
    ''' example, Milli with Gauss gives "mG", and a leading space is added after that. An unknown
    ''' unit leaves only the prefix.
    ''' </summary>
    Friend Function ToUnit(ByVal value As Single, ByVal prefix As Prefixes, ByVal unit As Units) As String
        Dim text As String
        Select Case unit
            Case Units.Tesla
                text = "T"
            Case Units.Gauss
                text = "G"
            Case Units.Oersted
                text = "Oe"
            Case Units.AmperePerMeter
                text = "A/m"
            Case Units.AmperePerCentimeter
                text = "A/cm"
            Case Else
                text = ""
        End Select
        Dim fvalue As Single
        Select Case prefix
            Case Prefixes.mikro
                text = "µ" & text
                fvalue *= 1000000
            Case Prefixes.Milli
                text = "m" & text
                fvalue *= 1000
            Case Prefixes.Kilo
                text = "k" & text
                fvalue *= 0.001!
            Case Prefixes.Mega
                text = "M" & text
                fvalue *= 0.000001!
        End Select
        text = " " & text
        Return ""
    End Function

    Private Sub TimerList_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerList.Tick
        ' The caret is moved to the end so that SelectedText appends instead of replacing a
        ' selection. A reading is added only if it and the two newline characters stay under
        ' MaxLength; otherwise it is dropped. For example, 32760 + 10 + 2 is not below 32767, so
        ' nothing is added.
        Me.TextList.SelectionStart = Me.TextList.TextLength
        If TextList.TextLength + LabelDisplay.Text.Length + 2 < TextList.MaxLength Then
            Me.TextList.SelectedText = LabelDisplay.Text & vbNewLine
        End If
    End Sub


    Private Sub FileNewList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileNewList.Click, ButtonFileNewList.Click
        ' A new list clears the text and forces the list visible, and the choice is saved to
        ' settings.
        Me.TextList.Text = ""
        My.Settings.ListVisible = True
        ShowList(My.Settings.ListVisible)
    End Sub

    Private Sub FileSaveList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileSaveList.Click, ButtonFileSaveList.Click
        Me.SaveFileDialog1.Title = My.Resources.FormStrings.MnuFileSaveListAs
        Me.SaveFileDialog1.CheckPathExists = True
        Me.SaveFileDialog1.AddExtension = True
        Me.SaveFileDialog1.DefaultExt = "txt"
        Me.SaveFileDialog1.Filter = My.Resources.FormStrings.FileText & " (*.txt)|*.txt|" & My.Resources.FormStrings.FileAll & " (*.*)|*.*"
        If Me.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Passing False overwrites the chosen file instead of appending to it.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, TextList.Text, False)
        End If
    End Sub

    Private Sub FileOpenList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileOpenList.Click, ButtonFileOpenList.Click
        Me.OpenFileDialog1.Title = My.Resources.FormStrings.MnuFileOpenList
        Me.OpenFileDialog1.Filter = My.Resources.FormStrings.FileText & " (*.txt)|*.txt|" & My.Resources.FormStrings.FileAll & " (*.*)|*.*"
        Me.OpenFileDialog1.FileName = ""
        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Loading replaces the whole list. The list is shown afterwards even if the dialog was
            ' cancelled.
            Me.TextList.Text = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName)
        End If
        My.Settings.ListVisible = True
        ShowList(My.Settings.ListVisible)
    End Sub

    Private Sub MnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileExit.Click
        Me.Close()
    End Sub

    Private Sub EditCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuEditCut.Click, ButtonEditCut.Click
        ' Clipboard.SetText rejects an empty string, so only a non-empty selection is copied. The
        ' selection is removed either way.
        If TextList.SelectedText <> "" Then
            My.Computer.Clipboard.SetText(TextList.SelectedText)
        End If
        TextList.SelectedText = ""
    End Sub

    Private Sub EditCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuEditCopy.Click, ButtonEditCopy.Click
        If TextList.SelectedText <> "" Then
            My.Computer.Clipboard.SetText(TextList.SelectedText)
        End If
    End Sub

    Private Sub EditPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuEditPaste.Click, ButtonEditPaste.Click
        ' The clipboard text replaces the current selection, or is inserted at the caret when
        ' nothing is selected.
        TextList.SelectedText = My.Computer.Clipboard.GetText()
    End Sub

    Private Sub MnuEditSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuEditSelectAll.Click
        ' Focus comes first so that the selection is visible to the user.
        TextList.Focus()
        TextList.SelectAll()
    End Sub

    Private Sub MenuEditClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuEditClearAll.Click
        TextList.Text = ""
    End Sub

    Private Sub MnuEditShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuEditShowList.Click
        ' The item's Checked state becomes the saved setting. DirectCast requires the sender to be
        ' a ToolStripMenuItem.
        My.Settings.ListVisible = DirectCast(sender, ToolStripMenuItem).Checked
        ShowList(My.Settings.ListVisible)
    End Sub

    Private Sub ButtonEditShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEditShowList.Click
        ' This mirrors the menu handler for the toolbar button. Here the sender must be a
        ' ToolStripButton.
        My.Settings.ListVisible = DirectCast(sender, ToolStripButton).Checked
        ShowList(My.Settings.ListVisible)
    End Sub

    Private Sub MnuUnit_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuUnit.DropDownOpening
        ' The checks are refreshed from device.Unit each time the menu opens, so at most one item
        ' is checked, and it always matches the instrument.
        Dim u As Units = device.Unit
        MnuUnitTesla.Checked = u = Units.Tesla
        MnuUnitGauss.Checked = u = Units.Gauss
        MnuUnitAmperePerMeter.Checked = u = Units.AmperePerMeter
        MnuUnitAmperePerCentimeter.Checked = u = Units.AmperePerCentimeter
        MnuUnitOersted.Checked = u = Units.Oersted
    End Sub

    Private Sub MnuUnitTesla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuUnitTesla.Click
        ' The unit goes straight to the selected instrument. The other instruments keep their own
        ' unit.
        device.Unit = Units.Tesla
    End Sub

    Private Sub MnuUnitGauss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuUnitGauss.Click
        device.Unit = Units.Gauss
    End Sub

    Private Sub MnuUnitAmperePerMeter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuUnitAmperePerMeter.Click
        device.Unit = Units.AmperePerMeter
    End Sub

    Private Sub MnuUnitAmperePerCentimeter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuUnitAmperePerCentimeter.Click
        device.Unit = Units.AmperePerCentimeter
    End Sub

    Private Sub MnuUnitOersted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuUnitOersted.Click
        device.Unit = Units.Oersted
    End Sub

    ''' <summary>
    ''' Builds a menu item with the given text and check state.
    ''' </summary>
    Private Function NewRangeItem(ByVal text As String, ByVal checked As Boolean) As ToolStripMenuItem
        Dim m As New ToolStripMenuItem
        m.Text = text
        m.Checked = checked
        Return m
    End Function

End Class
