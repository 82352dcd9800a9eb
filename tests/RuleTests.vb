Imports TalleRia
Imports Teslameter

''' <summary>The rules that the jobs rest on: FH52's rounding and formatting, the dialogs' bounds and Methods.</summary>
Public Class RuleTests

    ''' <summary>
    ''' With the same probe reading of 0.0123456 T, ranges 1 to 4 round tesla to 0.012346, 0.01235,
    ''' 0.0123 and 0.012. Range 0 turns every unit to zero. At 1 T = 10000 G the unrounded 123.456 G
    ''' gives 123.46 and 123.5 on ranges 1 and 2, and 123 on ranges 3 and 4.
    ''' </summary>
    <Theory>
    <InlineData(1, 0.012346, 123.46, 98.24)>
    <InlineData(2, 0.01235, 123.5, 98.2)>
    <InlineData(3, 0.0123, 123.0, 98.0)>
    <InlineData(4, 0.012, 123.0, 98.0)>
    <InlineData(0, 0.0, 0.0, 0.0)>
    Public Sub EachRangeRoundsToItsOwnGrid(range As Byte, tesla As Double, gauss As Double, amperePerCentimeter As Double)
        Probes("0.0123456")
        Using meter As New FH52()
            meter.Range = range
            meter.SuspendRead(True)
            Assert.Equal(tesla, meter.Tesla(), 6)
            Assert.Equal(gauss, meter.Gauss(), 2)
            Assert.Equal(gauss, meter.Oersted(), 2)
            Assert.Equal(amperePerCentimeter, meter.AmperePerCentimeter(), 2)
            ' Amperes per metre ignore the range grid: 0.0123456 divided by the magnetic constant
            ' is about 9824 on every nonzero range.
            Assert.Equal(If(range = 0, 0.0F, 9824.0F), meter.AmperePerMeter())
        End Using
    End Sub

    ''' <summary>
    ''' Cases: 0.0015 T on range 3 shows as 1.5 mT, and 1.5 T in gauss is 15000 G, shown as 15.000
    ''' kG. 0.005 T divided by the magnetic constant is about 3978.9 A/m, shown as 3.979 kA/m.
    ''' </summary>
    <Theory>
    <InlineData("0.0015", FH52.Units.Tesla, 3, True, "+  1.5 mT")>
    <InlineData("-0.0015", FH52.Units.Tesla, 3, True, "-  1.5 mT")>
    <InlineData("-0.0015", FH52.Units.Tesla, 3, False, "  1.5 mT")>
    <InlineData("3", FH52.Units.Tesla, 4, True, "+   3 T")>
    <InlineData("-3", FH52.Units.Tesla, 4, False, "   3 T")>
    <InlineData("1.5", FH52.Units.Gauss, 3, True, "+15.000 kG")>
    <InlineData("0.005", FH52.Units.AmperePerMeter, 1, True, "+3.979 kA/m")>
    Public Sub ToStringPadsTheDigitsAndSignsOnlyInDc(field As String, unit As FH52.Units, range As Byte, dc As Boolean, expected As String)
        Probes(field)
        Using meter As New FH52()
            meter.Unit = unit
            meter.Range = range
            ' Only DC puts a leading sign. The AC rows lose it and start straight with the
            ' padding.
            meter.SignalMode = If(dc, FH52.SignalModes.DC, FH52.SignalModes.AC)
            Assert.Equal(expected, meter.ToString())
        End Using
    End Sub

    ''' <summary>
    ''' Each value is turned into a unit and back through ToTesla, for both the Double and Single
    ''' overloads. Single round trips are held only to 6 places, since they carry less precision
    ''' than Double.
    ''' </summary>
    <Fact>
    Public Sub ToTeslaUndoesEachConversion()
        Using meter As New FH52()
            For Each tesla In {0.0123, -1.5}
                Assert.Equal(tesla, meter.ToTesla(tesla, FH52.Units.Tesla))
                Assert.Equal(CSng(tesla), meter.ToTesla(CSng(tesla), FH52.Units.Tesla))
                Assert.Equal(tesla, meter.ToTesla(meter.ToGauss(tesla), FH52.Units.Gauss), 9)
                Assert.Equal(tesla, meter.ToTesla(meter.ToOersted(tesla), FH52.Units.Oersted), 9)
                Assert.Equal(tesla, meter.ToTesla(meter.ToAmperePerMeter(tesla), FH52.Units.AmperePerMeter), 9)
                Assert.Equal(tesla, meter.ToTesla(meter.ToAmperePerCentimeter(tesla), FH52.Units.AmperePerCentimeter), 9)
                Assert.Equal(CSng(tesla), meter.ToTesla(meter.ToAmperePerCentimeter(CSng(tesla)), FH52.Units.AmperePerCentimeter), 6)
                Assert.Equal(CSng(tesla), meter.ToTesla(meter.ToGauss(CSng(tesla)), FH52.Units.Gauss), 6)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub MemoryRoundsByTheSizeOfTheValue()
        Probes("0.01")
        Using meter As New FH52()
            ' After each reading is stored, Memory is expected to hold it rounded. 0.5678 becomes
            ' 0.568, -0.0523456 becomes -0.0523, and 0.0123456 becomes 0.01235.
            For Each field In {"0.5678", "-0.0523456", "0.0123456"}
                Probes(field)
                meter.Read()
                meter.Store()
            Next
            Assert.Equal({0.568F, -0.0523F, 0.01235F}, meter.Memory().Take(3))
        End Using
    End Sub

    <Fact>
    Public Sub TheTextSetterMapsCharactersToTheLcd()
        Probes("0.01")
        Using meter As New FH52()
            ' Plain ASCII letters, space and '?' keep their own codes. The other characters are
            ' expected as the byte values in the array, one byte per character.
            meter.Text = "Aä µ#z?íΩ"
            Assert.Equal(New Byte() {65, 123, 32, 35, 32, 122, 63, 3, 36}, Lcd(meter))
        End Using
    End Sub

    ''' <summary>True when the limit or relative dialog stays open with value in the current unit.</summary>
    Private Shared Function Refuses(dialogName As String, unit As String, value As String) As Boolean
        ' The Limit dialog gets 0 as its low bound so that only the high entry decides acceptance.
        ' The Relative dialog takes its unit from the label text.
        Dim dialog As Form, entry As TextBox
        If dialogName = "Limit" Then
            Dim limit As New DlgLimit With {.Unit = unit}
            limit.TextLimitLow.Text = "0"
            dialog = limit
            entry = limit.TextLimitHigh
        Else
            Dim relative As New DlgRelative()
            relative.LabelUnit.Text = unit
            dialog = relative
            entry = relative.TextRelative
        End If
        Using dialog
            ' The dialog is shown first, because PerformClick has no effect on a button that
            ' cannot be selected.
            dialog.Show()
            entry.Text = value
            dialog.AcceptButton.PerformClick()
            ' Acceptance is read from DialogResult: anything other than OK means the value was
            ' refused.
            Return dialog.DialogResult <> DialogResult.OK
        End Using
    End Function

    ''' <summary>
    ''' Each row gives the last value accepted and a value just past it. The Relative bounds match 2
    ''' T in the other units: 20000 G, about 1591.5 kA/m and 15915 A/cm.
    ''' </summary>
    <Theory>
    <InlineData("Limit", "T", "2", "2.001")>
    <InlineData("Limit", "T", "-2", "-2.001")>
    <InlineData("Limit", "G", "20000", "20000.5")>
    <InlineData("Limit", "kA/m", "-1600", "-1600.5")>
    <InlineData("Limit", "A/cm", "16000", "16001")>
    <InlineData("Limit", "Oe", "20000", "20001")>
    <InlineData("Relative", "T", "1.999", "1.9995")>
    <InlineData("Relative", "T", "-1.999", "-1.9991")>
    <InlineData("Relative", "G", "19999", "19999.5")>
    <InlineData("Relative", "kA/m", "-1591", "-1591.5")>
    <InlineData("Relative", "A/cm", "15915", "15916")>
    <InlineData("Relative", "Oe", "-19999", "-20000")>
    Public Sub TheDialogsTakeTheirRangeAndRefuseValuesPastIt(dialogName As String, unit As String, inside As String, outside As String)
        Assert.False(Refuses(dialogName, unit, inside))
        Assert.True(Refuses(dialogName, unit, outside))
    End Sub

    <Fact>
    Public Sub AccessKeyMarksTheFirstLetterNotYetUsed()
        Assert.Equal("&File", Methods.AccessKey("File", True))
        Assert.Equal("F&ormat", Methods.AccessKey("Format"))
        Assert.Equal("&Exit", Methods.AccessKey("Exit"))
        Assert.Equal("E&dit", Methods.AccessKey("Edit"))
        Assert.Equal("&Save", Methods.AccessKey("Save", True))
        Assert.Equal("S &list", Methods.AccessKey("S list"))
        Assert.Equal("ss", Methods.AccessKey("ss"))
        Assert.Equal("x", Methods.AccessKey("x", True))
    End Sub

    <Fact>
    Public Sub ToSingleReadsCommaOrPointAndStopsAtTheFirstOtherCharacter()
        Assert.Equal(5.647758F, Methods.ToSingle("5,64775732"), 5)
        Assert.Equal(567.0F, Methods.ToSingle("567b"))
        Assert.Equal(1.234F, Methods.ToSingle("1,234.5"))
        Assert.Equal(0.0F, Methods.ToSingle("x"))
    End Sub

End Class
