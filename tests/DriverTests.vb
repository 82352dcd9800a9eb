Imports TalleRia

''' <summary>The jobs of the driver class FH52, called from code on the stand-in meter.</summary>
Public Class DriverTests

    ''' <summary>
    ''' Two field values mean two meters. The instance count is taken first, so the check holds
    ''' whatever count other tests leave behind. It must return to that count once both Using blocks
    ''' dispose their meters.
    ''' </summary>
    <Fact>
    Public Sub Job01_ConnectsEveryMeterAndReportsAMissingOne()
        Probes("0.01", "0.02")
        Dim count = FH52.InstanceCount
        Using first As New FH52(), second As New FH52(1)
            Assert.Equal(2, FH52.NumberOfDevices)
            Assert.Equal(count + 2, FH52.InstanceCount)
            ' IDs are expected to rise by one in creation order. Serials follow the stub's 52001
            ' plus meter index.
            Assert.Equal(first.InstanceID + 1, second.InstanceID)
            Assert.Equal({52001UI, 52002UI}, {first.SerialNumber, second.SerialNumber})
            Assert.Equal(0.02F, second.Tesla())
            ' The shared error is cleared first, so the message checked below comes only from
            ' opening index 5, which is past the two meters.
            first.ClearError()
            Using missing As New FH52(5)
                Assert.Equal("No FH 52 found on USB!", FH52.ErrorMessage)
            End Using
        End Using
        Assert.Equal(count, FH52.InstanceCount)
    End Sub

    ''' <summary>
    ''' The field is read once at 0.0123456 T and then set to 0.005 T. SuspendRead(True) is expected
    ''' to take that second value and hold it, so the maximum stays 0.0123456 while the current
    ''' value and the minimum are 0.005.
    ''' </summary>
    <Fact>
    Public Sub Job02_ValuesInEveryUnitWithMaxAndMin()
        Probes("0.0123456")
        Using meter As New FH52()
            meter.Read()
            Probes("0.005")
            meter.SuspendRead(True)
            Assert.Equal({0.005, 0.012346, 0.005}, {meter.Tesla(), meter.TeslaMax(), meter.TeslaMin()}.Select(Function(v) Math.Round(v, 6)))
            ' Gauss and oersted are tesla times 10000: 0.005 T gives 50, and 0.0123456 T gives
            ' 123.456, rounded to 123.46.
            Assert.Equal({50.0, 123.46, 50.0}, {meter.Gauss(), meter.GaussMax(), meter.GaussMin()}.Select(Function(v) Math.Round(v, 2)))
            Assert.Equal({50.0, 123.46, 50.0}, {meter.Oersted(), meter.OerstedMax(), meter.OerstedMin()}.Select(Function(v) Math.Round(v, 2)))
            ' Ampere per metre is tesla divided by 4π×10⁻⁷. So 0.005 T gives about 3978.9,
            ' expected whole as 3979, and 0.0123456 T gives about 9824.3, expected as 9824. Ampere
            ' per centimetre is that value divided by 100.
            Assert.Equal({3979.0F, 9824.0F, 3979.0F}, {meter.AmperePerMeter(), meter.AmperePerMeterMax(), meter.AmperePerMeterMin()})
            Assert.Equal({39.79, 98.24, 39.79}, {meter.AmperePerCentimeter(), meter.AmperePerCentimeterMax(), meter.AmperePerCentimeterMin()}.Select(Function(v) Math.Round(v, 2)))
        End Using
    End Sub

    ''' <summary>
    ''' 0.005 T is within 0.02 T, so the stub's auto range picks range 1, where tesla shows with
    ''' milli prefix and three decimals. The max-min string is 12.346 minus 5.000.
    ''' </summary>
    <Fact>
    Public Sub Job03_DisplayStrings()
        Probes("0.0123456")
        Using meter As New FH52()
            meter.Read()
            Probes("0.005")
            meter.SuspendRead(True)
            Assert.Equal({"+5.000 mT", "+12.346 mT", "+5.000 mT", "+7.346 mT"}, {meter.ToString(), meter.ToStringMax(), meter.ToStringMin(), meter.ToStringMaxMin()})
            ' In AC mode the sign is expected to disappear. In gauss the stub gives range 1 no
            ' prefix and two decimals, hence "50.00 G".
            meter.SignalMode = FH52.SignalModes.AC
            meter.Unit = FH52.Units.Gauss
            Assert.Equal("50.00 G", meter.ToString())
        End Using
    End Sub

    ''' <summary>
    ''' Each numbered or logged value takes a new reading, so the numbers run on from Number by one
    ''' per value.
    ''' </summary>
    <Fact>
    Public Sub Job04_NumberedValuesAndLogs()
        Probes("0.0123456")
        Using meter As New FH52()
            Dim number As Integer = meter.Number()
            Dim numbered = meter.NumberedTesla()
            Assert.Equal(number + 1, CInt(numbered.Number))
            Assert.Equal(0.012346, numbered.Value, 6)
            Assert.Equal({number + 2, number + 3, number + 4}, meter.LogNumberedTesla(3).Select(Function(v) CInt(v.Number)))
            Assert.Equal({0.0123456F, 0.0123456F}, meter.LogTesla(2))
            ' A count of 0 is expected to give one value, not an empty array.
            Assert.Single(meter.LogTesla(0))
        End Using
    End Sub

    ''' <summary>
    ''' The handler reacts only to events from this meter. No event may arrive within 200 ms before
    ''' enabling, and one must arrive within 2 s after.
    ''' </summary>
    <Fact>
    Public Sub Job05_DataReceivedWhileEnabled()
        Probes("0.01")
        Using meter As New FH52(), received As New Threading.ManualResetEventSlim()
            AddHandler meter.DataReceived, Sub(sender, e) If sender Is meter Then received.Set()
            Assert.False(received.Wait(200))
            meter.DataEventEnabled = True
            Assert.True(meter.DataEventEnabled)
            Assert.True(received.Wait(2000))
            meter.DataEventEnabled = False
            Assert.False(meter.DataEventEnabled)
        End Using
    End Sub

    <Fact>
    Public Sub Job06_SettingsReachTheMeterAndItsStatusComesBack()
        Probes("0.0123456")
        Using meter As New FH52()
            meter.Unit = FH52.Units.Gauss
            ' Setting a fixed range turns auto range off, as the stub's SetRange does.
            meter.Range = 3
            Assert.False(meter.AutoRange)
            ' In gauss the stub gives range 3 a kilo prefix and three decimals. 0.0123456 T is
            ' 123.456 G, shown as "+0.123 kG".
            Assert.Equal(FH52.Prefixes.kilo, meter.Prefix)
            Assert.Equal("+0.123 kG", meter.ToString())
            meter.AutoRange = True
            ' Back on auto range, 0.0123456 T is within 0.02 T, so the range is 1 with no prefix.
            Assert.Equal(CByte(1), meter.Range)
            Assert.Equal(FH52.Prefixes.none, meter.Prefix)
            ' Zeroing takes the next reading as the offset, so the field reads 0 and the pending
            ' flag reads False again.
            meter.Zero = True
            Assert.Equal(0.0F, meter.Tesla())
            Assert.False(meter.Zero)
            meter.RelativeValue = 0.002
            meter.Relative = True
            ' With the field zeroed, relative mode subtracts 0.002, giving -0.002.
            Assert.Equal(-0.002F, meter.Tesla())
            meter.Filter = True
            meter.SamplingRate = FH52.SamplingRates.Rate10Hz
            meter.MaxMode = FH52.MaxModes.MaxMin
            meter.Limit = True
            meter.LimitMode = FH52.LimitModes.Signed
            meter.LimitHigh = 0.5
            meter.LimitLow = -0.5
            meter.Bargraph = True
            meter.Polarity = True
            meter.Contrast = 15
            meter.Language = FH52.Languages.Spanish
            meter.Remote = True
            ' The last entry checks that signal mode is still DC, the default, since the stub's
            ' signalDc starts True.
            Assert.Equal({True, True, True, True, True, True, True}, {meter.Filter, meter.Limit, meter.Relative, meter.Bargraph, meter.Polarity, meter.Remote, meter.SignalMode = FH52.SignalModes.DC})
            Assert.Equal({FH52.SamplingRates.Rate10Hz, FH52.MaxModes.MaxMin, FH52.LimitModes.Signed, FH52.Languages.Spanish, 15}, {CObj(meter.SamplingRate), meter.MaxMode, meter.LimitMode, meter.Language, CInt(meter.Contrast)})
            Assert.Equal({0.5F, -0.5F}, {meter.LimitHigh, meter.LimitLow})
            Assert.False(meter.MenuActivated)
            Assert.False(meter.ProbeError)
            ' A "-" as the only value means the meter has no probe. The status must then report
            ' both a missing probe and a probe error, and Tesla must give 0.
            Probes("-")
            Assert.True(meter.ProbeMissing)
            Assert.True(meter.ProbeError)
            Assert.Equal(0.0F, meter.Tesla())
        End Using
    End Sub

    <Fact>
    Public Sub Job07_TextOnTheLcd()
        Probes("0.01")
        Using meter As New FH52()
            ' Text is expected to reach the LCD as its ASCII bytes, and setting empty text is
            ' expected to switch the bargraph off.
            meter.Text = "Hallo 1"
            Assert.Equal(Text.Encoding.ASCII.GetBytes("Hallo 1"), Lcd(meter))
            meter.Bargraph = True
            meter.Text = ""
            Assert.False(meter.Bargraph)
        End Using
    End Sub

    ''' <summary>
    ''' Stored values come back rounded, 0.0123456 as 0.01235, in a 120-entry memory whose unused
    ''' entries are 0.
    ''' </summary>
    <Fact>
    Public Sub Job08_MemoryAndReadingControl()
        Probes("0.0123456")
        Using meter As New FH52()
            meter.Read()
            meter.Store()
            Probes("0.25")
            meter.Read()
            meter.Store()
            Dim memory = meter.Memory()
            Assert.Equal(120, memory.Length)
            Assert.Equal({0.01235F, 0.25F, 0.0F}, memory.Take(3))
            meter.ClearMemory()
            Assert.All(meter.Memory(), Sub(v) Assert.Equal(0.0F, v))
            ' After SuspendRead(False), Tesla does not read, so it keeps 0.25 until Read is
            ' called. After ResumeRead(False), Tesla reads the new 0.15.
            meter.SuspendRead(False)
            Probes("0.1")
            Assert.Equal(0.25F, meter.Tesla())
            meter.Read()
            Assert.Equal(0.1F, meter.Tesla())
            meter.ResumeRead(False)
            Probes("0.15")
            Assert.Equal(0.15F, meter.Tesla())
            ' The minimum over 0.0123456, 0.25, 0.1 and 0.15 is still the first value.
            Assert.Equal(0.01235F, meter.TeslaMin(), 5)
            ' Reset is expected to restart the minimum from the present field of 0.15.
            meter.Reset()
            meter.SuspendRead(False)
            Assert.Equal(0.15F, meter.TeslaMin())
            meter.Text = "AB"
            meter.Clear()
            Assert.Empty(Lcd(meter))
        End Using
    End Sub

    <Fact>
    Public Sub Job09_IdentificationAndProbeData()
        Probes("0.0123456")
        Using meter As New FH52()
            Assert.Contains(meter.Product, meter.Identification)
            Assert.Contains(meter.SerialNumber.ToString(), meter.Identification)
            Assert.Equal({"TalleRia", "1.0"}, {meter.Manufacturer, meter.Version})
            Assert.StartsWith("HS", meter.ProbeName)
            ' The stub numbers probe serials 1001 plus meter index.
            Assert.Equal(1001UI, meter.ProbeSerialNumber)
            Assert.Equal({2000000.0F, 2000000.0F, 1.0F}, {meter.ProbeMaxVal, meter.ProbeMaxCal, meter.ProbeResolution})
            ' Zeroing stores the field as the offset. ProbeOffset is in microtesla, so 0.0123456 T
            ' gives 12345.6.
            meter.Zero = True
            meter.Read()
            Assert.Equal(12345.6, meter.ProbeOffset, 1)
        End Using
    End Sub

    ''' <summary>
    ''' 1 mT is 10 G and 10 Oe. 0.001 divided by 4π×10⁻⁷ is about 795.77 A/m, or 7.9577 A/cm.
    ''' ToTesla converts 795.77 A/m back to 0.001 T.
    ''' </summary>
    <Fact>
    Public Sub Job10_UnitConversions()
        Using meter As New FH52()
            Assert.Equal(10.0F, meter.ToGauss(0.001F))
            Assert.Equal(10.0, meter.ToOersted(0.001), 9)
            Assert.Equal(795.77, meter.ToAmperePerMeter(0.001F), 2)
            Assert.Equal(7.9577, meter.ToAmperePerCentimeter(0.001), 4)
            Assert.Equal(0.001, meter.ToTesla(795.77F, FH52.Units.AmperePerMeter), 6)
        End Using
    End Sub

    ''' <summary>
    ''' Two meters are present when index 1 opens. Dropping the second value makes that meter stop
    ''' answering, so Read raises exactly one error, and its index and serial (52001 + 1) are kept
    ''' in shared state.
    ''' </summary>
    <Fact>
    Public Sub Job11_ErrorsOfALostMeter()
        Probes("0.01", "0.02")
        Dim messages As New List(Of String)
        Dim handler As FH52.ErrorOccurredEventHandler = Sub(sender, e) messages.Add(e.Message)
        AddHandler FH52.ErrorOccurred, handler
        Try
            Using meter As New FH52(1)
                Probes("0.01")
                meter.Read()
                Assert.StartsWith("Readpipe Read Error", Assert.Single(messages))
                Assert.Equal(messages(0), FH52.ErrorMessage)
                Assert.Equal({1, 52002}, {FH52.ErrorDeviceIndex, FH52.ErrorSerialNumber})
                ' Restore fails while the meter's line is missing and succeeds once a second value
                ' is back.
                Assert.False(meter.Restore())
                Probes("0.01", "0.03")
                Assert.True(meter.Restore())
                meter.ClearError()
                Assert.Equal("", FH52.ErrorMessage)
            End Using
        Finally
            ' ErrorOccurred is shared on the FH52 class, so the handler must be removed here or it
            ' would keep collecting messages from later tests.
            RemoveHandler FH52.ErrorOccurred, handler
        End Try
    End Sub

End Class
