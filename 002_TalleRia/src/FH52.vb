Imports TalleRia.UsbDevice

''' <summary>Class for the ULTRAMETER FH 52, the universal Tesla Meter</summary>
Public Class FH52

    Implements IDisposable

#Region " new-Methods "

    ''' <summary>Constructor - Creating a FH52 .NET object, and connecting it to the first FH 52 found in the USB.</summary>
    Public Sub New()
        ' IDs come from a shared counter that only grows, so an ID is never reused after Dispose,
        ' unlike classInstanceCount, which Dispose lowers.
        InstanceID = nextInstanceID
        nextInstanceID += 1
        classInstanceCount += 1
        device = New UsbDevice(0, DeviceTypes.FH52)
        ' The object is built even when no FH 52 answers at this index; only errMessage records
        ' that, and every later call still goes to this device object.
        If device.DeviceType <> DeviceTypes.FH52 Then ' No connection to a FH 5x
            errMessage = "No FH 52 found on USB!"
        Else ' connection to a FH 52 established

        End If
    End Sub

    ''' <summary>Constructor - Creating a FH52 .NET object, and connecting to a specific FH 52 found in the USB.</summary>
    ''' <param name="deviceIndex">USb device index of the FH 52 to be connected: The smallest index is 0.</param>
    Public Sub New(ByVal deviceIndex As Integer)
        InstanceID = nextInstanceID
        nextInstanceID += 1
        classInstanceCount += 1
        device = New UsbDevice(deviceIndex, DeviceTypes.FH52)
        ' The object is built even when no FH 52 answers at this index; only errMessage records
        ' that, and every later call still goes to this device object.
        If device.DeviceType <> DeviceTypes.FH52 Then ' No connection to a FH 5x
            errMessage = "No FH 52 found on USB!"
        Else ' connection to a FH 52 established

        End If
    End Sub

#End Region

#Region " Public consts, types, enumerations, structures  "

    ''' <summary>
    ''' These values are the raw codes the device uses for units; they are cast straight to and from
    ''' Byte, so renumbering them breaks reading and setting the unit.
    ''' </summary>
    Public Enum Units As Byte
        Tesla = 8
        Gauss = 10
        AmperePerMeter = 13
        Oersted = 16
        AmperePerCentimeter = 28
    End Enum

    ''' <summary>
    ''' Raw prefix codes from the device; ToString and its variants scale the value only for the
    ''' four non-zero codes here.
    ''' </summary>
    Public Enum Prefixes As Byte
        none = 0
        mikro = 4
        milli = 5
        kilo = 10
        Mega = 11
    End Enum

    Public Enum SignalModes As Byte
        AC = 0
        DC = 1
    End Enum

    ''' <summary>
    ''' Marked as flags, but the setter of LimitMode sends "signed" only when the value is exactly
    ''' Signed; Absolute, 0 and Absolute Or Signed all send "not signed".
    ''' </summary>
    <Flags()> _
    Public Enum LimitModes As Byte
        Absolute = 1
        Signed = 2
    End Enum

    Public Enum MaxModes As Byte
        Disabled = 0
        Absolute = 1
        MaxMin = 2
    End Enum

    ''' <summary>
    ''' Raw sampling codes passed to SetSampling unchanged, so the numbers must stay as the device
    ''' expects them.
    ''' </summary>
    Public Enum SamplingRates As Byte
        Rate16Hz7 = &HA
        Rate12Hz5 = &HB
        Rate10Hz = &HC
        Rate8Hz33 = &HD
        Rate6Hz25 = &HE
        Rate4Hz17 = &HF
    End Enum

    Public Enum Languages As Byte
        English = 0
        German = 1
        French = 2
        Spanish = 3
    End Enum

    ''' <summary>This type is The return value of the function <see>NumberedTesla</see></summary>
    Public Structure NumberedValue
        ''' <summary>Number of the value</summary>
        Public Number As UShort
        Public Value As Single
    End Structure

    Public Class ErrorEventArgs
        Inherits EventArgs
        Public Message As String
    End Class

#End Region

#Region " Common Properties and Methods "

    ''' <summary>
    ''' µ0 is about 1.2566E-06 T·m/A and turns flux density into field strength: 1 mT / µ0 ≈ 795.8
    ''' A/m ≈ 7.958 A/cm.
    ''' </summary>
    Private Const µ0 As Double = 4 * Math.PI * 1.0E-07

    ''' <summary>Counter for the instances of the FH 52</summary>
    Private Shared nextInstanceID As Integer = 0
    ''' <summary>The Instance number of the current instance</summary>
    Public ReadOnly InstanceID As Integer
    ''' <summary>Actual number of (existing) instances in .NET - The counter is decremented in the <see cref="Dispose">Dispose</see> method</summary>
    Private Shared classInstanceCount As Integer = 0
    ''' <summary>Actual number of (existing) instances in .NET - The counter is decremented in the <see cref="Dispose">Dispose</see> method</summary>
    Public Shared ReadOnly Property InstanceCount() As Integer
        Get
            Return classInstanceCount
        End Get
    End Property

    ''' <summary>The number of recognized FH 5x USB devices.</summary>
    Public Shared ReadOnly Property NumberOfDevices() As Integer
        Get
            Return NumberOfFH52()
        End Get
    End Property

    ''' <summary>Information device identification</summary>
    Public ReadOnly Property Identification() As String
        Get
            Return device.GetIdentification
        End Get
    End Property

    ''' <summary>Information about the manufacturer</summary>
    Public ReadOnly Property Manufacturer() As String
        Get
            Return device.GetManufacturer
        End Get
    End Property

    ''' <summary>Information about the product</summary>
    Public ReadOnly Property Product() As String
        Get
            Return device.GetProduct
        End Get
    End Property

    ''' <summary>Serial number of the fluxmeter device</summary>
    Public ReadOnly Property SerialNumber() As UInt32
        Get
            Return CType(device.GetSerialNumber, UInt32)
        End Get
    End Property

    ''' <summary>Version of the firmware</summary>
    Public ReadOnly Property Version() As String
        Get
            Return device.Version
        End Get
    End Property

    ''' <summary>The name of the active probe is requested</summary>
    Public ReadOnly Property ProbeName() As String
        Get
            Return device.GetProbeInfo(Channels.Channel1).Name
        End Get
    End Property

    ''' <summary>The serial number of the active probe is requested</summary>
    Public ReadOnly Property ProbeSerialNumber() As UInt32
        Get
            Return device.GetProbeInfo(Channels.Channel1).Serial
        End Get
    End Property

    ''' <summary>The maximum value of the probe is requested in microtesla</summary>
    Public ReadOnly Property ProbeMaxVal() As Single
        Get
            Return device.GetProbeInfo(Channels.Channel1).MaxVal
        End Get
    End Property

    ''' <summary>The maximum value for which calibration data exist of the probe is requested in microtesla</summary>
    Public ReadOnly Property ProbeMaxCal() As Single
        Get
            Return device.GetProbeInfo(Channels.Channel1).MaxCal
        End Get
    End Property

    ''' <summary>The resolution of the probe is requested in microtesla </summary>
    Public ReadOnly Property ProbeResolution() As Single
        Get
            Return device.GetProbeInfo(Channels.Channel1).Resolution
        End Get
    End Property

    ''' <summary>The offset of the probe is requested. The offset is the base level of the measuring value weak magnetic fields in constant fields. The value is stored in the probe in microtesla</summary>
    Public ReadOnly Property ProbeOffset() As Single
        Get
            Return device.GetOffset
        End Get
    End Property
#End Region

#Region " Specific Properties "

    ''' <summary>Function returns the current measured flux density of the connected probe in Tesla</summary>
    Public Function Tesla() As Single
        ' Every value getter reads the device again unless SuspendRead was called; while
        ' suspended, all values come from the last Read.
        If Not readSuspended Then
            device.Read()
        End If
        ' The range sets the rounding grid: 13 mT to 1 µT, 130 mT to 10 µT, 1300 mT to 0.1 mT, 13
        ' T to 1 mT. Example: 0.0123456 T in the 13 mT range gives 0.012346. Any other range
        ' returns 0, which looks the same as a real zero reading.
        Select Case device.GetRange()
            Case Ranges.Range13mT
                Return CType(Math.Round(device.FluxDensity * 1.0E+06) * 1.0E-06, Single)
            Case Ranges.Range130mT
                Return CType(Math.Round(device.FluxDensity * 100000.0) * 0.00001, Single)
            Case Ranges.Range1300mT
                Return CType(Math.Round(device.FluxDensity * 10000.0) * 0.0001, Single)
            Case Ranges.Range13T
                Return CType(Math.Round(device.FluxDensity * 1000.0) * 0.001, Single)
            Case Else
                Return 0.0! 'Keine Probe angeschlossen
        End Select
    End Function

    ''' <summary>Function returns the maximum measured flux density of the connected probe in Tesla</summary>
    Public Function TeslaMax() As Single
        If Not readSuspended Then
            device.Read()
        End If
        Select Case device.GetRange()
            Case Ranges.Range13mT
                Return CType(Math.Round(device.FluxDensityMax * 1.0E+06) * 1.0E-06, Single)
            Case Ranges.Range130mT
                Return CType(Math.Round(device.FluxDensityMax * 100000.0) * 0.00001, Single)
            Case Ranges.Range1300mT
                Return CType(Math.Round(device.FluxDensityMax * 10000.0) * 0.0001, Single)
            Case Ranges.Range13T
                Return CType(Math.Round(device.FluxDensityMax * 1000.0) * 0.001, Single)
            Case Else
                Return 0.0! 'Keine Probe angeschlossen
        End Select
    End Function

    ''' <summary>Function returns the minimum measured flux density of the connected probe in Tesla</summary>
    Public Function TeslaMin() As Single
        If Not readSuspended Then
            device.Read()
        End If
        Select Case device.GetRange()
            Case Ranges.Range13mT
                Return CType(Math.Round(device.FluxDensityMin * 1.0E+06) * 1.0E-06, Single)
            Case Ranges.Range130mT
                Return CType(Math.Round(device.FluxDensityMin * 100000.0) * 0.00001, Single)
            Case Ranges.Range1300mT
                Return CType(Math.Round(device.FluxDensityMin * 10000.0) * 0.0001, Single)
            Case Ranges.Range13T
                Return CType(Math.Round(device.FluxDensityMin * 1000.0) * 0.001, Single)
            Case Else
                Return 0.0! 'Keine Probe angeschlossen
        End Select
    End Function

    ''' <summary>Function returns the current measured flux density of the connected probe in Gauss</summary>
    Public Function Gauss() As Single
        If Not readSuspended Then
            device.Read()
        End If
        ' Gauss is tesla times 10000. The 13 mT range rounds to 0.01 G, 130 mT to 0.1 G, higher
        ' ranges to whole gauss: 0.0123456 T gives 123.456 G, then 123.46.
        Dim d As Single = CSng(device.FluxDensity * 10000.0)
        Select Case device.GetRange()
            Case Ranges.Range13mT
                Return CType(Math.Round(d * 100.0) * 0.01, Single)
            Case Ranges.Range130mT
                Return CType(Math.Round(d * 10.0) * 0.1, Single)
            Case Ranges.Range1300mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range13T
                Return CType(Math.Round(d), Single)
            Case Else
                Return 0.0! 'Keine Probe angeschlossen
        End Select
    End Function

    ''' <summary>Function returns the maximum measured flux density of the connected probe in Gauss</summary>
    Public Function GaussMax() As Single
        If Not readSuspended Then
            device.Read()
        End If
        Dim d As Single = CSng(device.FluxDensityMax * 10000.0)
        Select Case device.GetRange()
            Case Ranges.Range13mT
                Return CType(Math.Round(d * 100.0) * 0.01, Single)
            Case Ranges.Range130mT
                Return CType(Math.Round(d * 10.0) * 0.1, Single)
            Case Ranges.Range1300mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range13T
                Return CType(Math.Round(d), Single)
            Case Else
                Return 0.0! 'Keine Probe angeschlossen
        End Select
    End Function

    ''' <summary>Function returns the minumum measured flux density of the connected probe in Gauss</summary>
    Public Function GaussMin() As Single
        If Not readSuspended Then
            device.Read()
        End If
        Dim d As Single = CSng(device.FluxDensityMin * 10000.0)
        Select Case device.GetRange()
            Case Ranges.Range13mT
                Return CType(Math.Round(d * 100.0) * 0.01, Single)
            Case Ranges.Range130mT
                Return CType(Math.Round(d * 10.0) * 0.1, Single)
            Case Ranges.Range1300mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range13T
                Return CType(Math.Round(d), Single)
            Case Else
                Return 0.0! 'Keine Probe angeschlossen
        End Select
    End Function

    ''' <summary>Function returns the current measured flux density of the connected probe in Ampere per meter</summary>
    Public Function AmperePerMeter() As Single
        If Not readSuspended Then
            device.Read()
        End If
        ' Field strength in A/m is rounded to whole units in every range: 1 mT gives 795.8, then
        ' 796 A/m.
        Dim d As Single = CSng(device.FluxDensity / µ0)
        Select Case device.GetRange()
            Case Ranges.Range13mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range130mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range1300mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range13T
                Return CType(Math.Round(d), Single)
            Case Else
                Return 0.0! 'Keine Probe angeschlossen
        End Select
    End Function

    ''' <summary>Function returns the maximum measured flux density of the connected probe in Ampere per meter</summary>
    Public Function AmperePerMeterMax() As Single
        If Not readSuspended Then
            device.Read()
        End If
        Dim d As Single = CSng(device.FluxDensityMax / µ0)
        Select Case device.GetRange()
            Case Ranges.Range13mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range130mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range1300mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range13T
                Return CType(Math.Round(d), Single)
            Case Else
                Return 0.0! 'Keine Probe angeschlossen
        End Select
    End Function

    ''' <summary>Function returns the minimum measured flux density of the connected probe in Ampere per meter</summary>
    Public Function AmperePerMeterMin() As Single
        If Not readSuspended Then
            device.Read()
        End If
        Dim d As Single = CSng(device.FluxDensityMin / µ0)
        Select Case device.GetRange()
            Case Ranges.Range13mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range130mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range1300mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range13T
                Return CType(Math.Round(d), Single)
            Case Else
                Return 0.0! 'Keine Probe angeschlossen
        End Select
    End Function

    ''' <summary>Function returns the current measured flux density of the connected probe in Ampere per centimeter</summary>
    Public Function AmperePerCentimeter() As Single
        If Not readSuspended Then
            device.Read()
        End If
        Dim d As Single = ToAmperePerCentimeter(device.FluxDensity)
        ' The value in A/cm is the A/m value divided by 100: 1 mT gives 7.9577 A/cm, then 7.96 in
        ' the 13 mT range.
        Select Case device.GetRange()
            Case Ranges.Range13mT
                Return CType(Math.Round(d * 100.0) * 0.01, Single)
            Case Ranges.Range130mT
                Return CType(Math.Round(d * 10.0) * 0.1, Single)
            Case Ranges.Range1300mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range13T
                Return CType(Math.Round(d), Single)
            Case Else
                Return 0.0! 'Keine Probe angeschlossen
        End Select
    End Function

    ''' <summary>Function returns the maximum measured flux density of the connected probe in Ampere per centimeter</summary>
    Public Function AmperePerCentimeterMax() As Single
        If Not readSuspended Then
            device.Read()
        End If
        ' Same grid as AmperePerCentimeter: 0.01 A/cm in the 13 mT range, 0.1 in 130 mT, whole
        ' units above.
        Dim d As Single = CSng(device.FluxDensityMax / µ0 / 100.0)
        Select Case device.GetRange()
            Case Ranges.Range13mT
                Return CType(Math.Round(d * 100.0) * 0.01, Single)
            Case Ranges.Range130mT
                Return CType(Math.Round(d * 10.0) * 0.1, Single)
            Case Ranges.Range1300mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range13T
                Return CType(Math.Round(d), Single)
            Case Else
                Return 0.0! 'Keine Probe angeschlossen
        End Select
    End Function

    ''' <summary>Function returns the minimum measured flux density of the connected probe in Ampere per centimeter</summary>
    Public Function AmperePerCentimeterMin() As Single
        If Not readSuspended Then
            device.Read()
        End If
        Dim d As Single = CSng(device.FluxDensityMin / µ0 / 100.0)
        Select Case device.GetRange()
            Case Ranges.Range13mT
                Return CType(Math.Round(d * 100.0) * 0.01, Single)
            Case Ranges.Range130mT
                Return CType(Math.Round(d * 10.0) * 0.1, Single)
            Case Ranges.Range1300mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range13T
                Return CType(Math.Round(d), Single)
            Case Else
                Return 0.0! 'Keine Probe angeschlossen
        End Select
    End Function

    ''' <summary>Function returns the current measured flux density of the connected probe in Oersted</summary>
    Public Function Oersted() As Single
        If Not readSuspended Then
            device.Read()
        End If
        ' Oersted uses the same factor of 10000 as gauss, so both functions give the same number
        ' for the same reading.
        Dim d As Single = CSng(device.FluxDensity * 10000.0)
        Select Case device.GetRange()
            Case Ranges.Range13mT
                Return CType(Math.Round(d * 100.0) * 0.01, Single)
            Case Ranges.Range130mT
                Return CType(Math.Round(d * 10.0) * 0.1, Single)
            Case Ranges.Range1300mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range13T
                Return CType(Math.Round(d), Single)
            Case Else
                Return 0.0! 'Keine Probe angeschlossen
        End Select
    End Function

    ''' <summary>Function returns the maximum measured flux density of the connected probe in Oersted</summary>
    Public Function OerstedMax() As Single
        If Not readSuspended Then
            device.Read()
        End If
        Dim d As Single = CSng(device.FluxDensityMax * 10000.0)
        Select Case device.GetRange()
            Case Ranges.Range13mT
                Return CType(Math.Round(d * 100.0) * 0.01, Single)
            Case Ranges.Range130mT
                Return CType(Math.Round(d * 10.0) * 0.1, Single)
            Case Ranges.Range1300mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range13T
                Return CType(Math.Round(d), Single)
            Case Else
                Return 0.0! 'Keine Probe angeschlossen
        End Select
    End Function

    ''' <summary>Function returns the minimum measured flux density of the connected probe in Oersted</summary>
    Public Function OerstedMin() As Single
        If Not readSuspended Then
            device.Read()
        End If
        Dim d As Single = CSng(device.FluxDensityMin * 10000.0)
        Select Case device.GetRange()
            Case Ranges.Range13mT
                Return CType(Math.Round(d * 100.0) * 0.01, Single)
            Case Ranges.Range130mT
                Return CType(Math.Round(d * 10.0) * 0.1, Single)
            Case Ranges.Range1300mT
                Return CType(Math.Round(d), Single)
            Case Ranges.Range13T
                Return CType(Math.Round(d), Single)
            Case Else
                Return 0.0! 'Keine Probe angeschlossen
        End Select
    End Function

    ''' <summary>Function returns a string containing the formatted measured value including the unit</summary>
    Public Overrides Function ToString() As String
        ' This separator only decides how wide the digit part is padded; it is not used to format
        ' the number.
        Dim decimalSeparator As String = System.Globalization.CultureInfo.CurrentUICulture.NumberFormat.NumberDecimalSeparator
        ' Indexed by the device's decimal places, so only 0 to 3 are valid; any other value makes
        ' the format lookup below throw IndexOutOfRangeException.
        Dim sFormat() As String = {"0", "0.0", "0.00", "0.000"}

        Dim Wert As Single
        Dim Suffix As String
        If Not readSuspended Then
            device.Read()
        End If
        ' An unknown unit code keeps Wert at 0 and the suffix empty, so the text is a formatted
        ' zero with only the prefix letter, if any.
        Select Case CType(device.GetUnit(), Units)
            Case Units.Tesla
                Suffix = "T"
                Wert = device.FluxDensity
            Case Units.Gauss
                Suffix = "G"
                Wert = ToGauss(device.FluxDensity)
            Case Units.Oersted
                Suffix = "Oe"
                Wert = ToOersted(device.FluxDensity)
            Case Units.AmperePerMeter
                Suffix = "A/m"
                Wert = ToAmperePerMeter(device.FluxDensity)
            Case Units.AmperePerCentimeter
                Suffix = "A/cm"
                Wert = ToAmperePerCentimeter(device.FluxDensity)
            Case Else
                Suffix = ""
        End Select

        ' The prefix scales the base-unit value for display: with mikro, 0.0012 T becomes 1200 µT.
        ' The none prefix and unknown codes leave the value as it is.
        Select Case CType(device.GetPrefix(), Prefixes)
            Case Prefixes.mikro
                Suffix = "µ" & Suffix 'Prefix & Unit
                Wert *= 1000000.0!
            Case Prefixes.milli
                Suffix = "m" & Suffix
                Wert *= 1000.0!
            Case Prefixes.kilo
                Suffix = "k" & Suffix
                Wert *= 0.001!
            Case Prefixes.Mega
                Suffix = "M" & Suffix
                Wert *= 0.000001!
        End Select
        ' The space separates number and unit, as in "+12.34 mT".
        Suffix = " " & Suffix

        Dim s As String
        ' The format string rounds to the device's decimal places: 12.3456 with two places becomes
        ' "12.35".
        s = Wert.ToString(sFormat(CInt(device.GetDecimalPlaces))) 'Anzahl der Nachkommastellen

        ' The minus is taken off before padding so the spaces go between sign and digits: -1.5
        ' becomes "-  1.5" in DC mode. In AC mode no sign is written at all, so negative values
        ' lose their minus.
        If s.Substring(0, 1) = "-" Then 'Negative Zahl?
            s = s.Remove(0, 1) 'Minuszeichen entfernen
            ' Width 5 with a separator and 4 without keeps the digits right-aligned; longer
            ' strings are not cut.
            If s.Contains(decimalSeparator) Then
                s = s.PadLeft(5) 'mit Leerzeichen bis zur Länge 5 aufüllen , um führendes + auszugleichen
            Else
                s = s.PadLeft(4) 'mit Leerzeichen bis zur Länge 4 aufüllen , um führendes Vorzeichen keinen Ziffer zu füllen
            End If
            ' Reading SignalMode calls device.Read again unless reading is suspended.
            If SignalMode = SignalModes.DC Then 'DC-Signale haben ein führendes Vorzeichen
                s = "-" & s 'Ergänze -
            End If
        Else 'Positive Zahl
            If s.Contains(decimalSeparator) Then
                s = s.PadLeft(5) 'mit Leerzeichen bis zur Länge 5 aufüllen , um führendes + auszugleichen
            Else
                s = s.PadLeft(4) 'mit Leerzeichen bis zur Länge 4 aufüllen , um führendes Vorzeichen keinen Ziffer zu füllen
            End If
            If SignalMode = SignalModes.DC Then 'DC-Signale haben ein führendes Vorzeichen
                s = "+" & s 'Ergänze +
            End If
        End If
        s = s & Suffix 'Einheit ergänzen

        Return s
    End Function

    ''' <summary>Function returns a string containing the formatted measured value including the unit</summary>
    Public Function ToStringMax() As String
        ' Same formatting as ToString, applied to the stored maximum.
        Dim decimalSeparator As String = System.Globalization.CultureInfo.CurrentUICulture.NumberFormat.NumberDecimalSeparator
        Dim sFormat() As String = {"0", "0.0", "0.00", "0.000"}

        Dim Wert As Single
        Dim Suffix As String
        If Not readSuspended Then
            device.Read()
        End If
        Select Case CType(device.GetUnit(), Units)
            Case Units.Tesla
                Suffix = "T"
                Wert = device.FluxDensityMax
            Case Units.Gauss
                Suffix = "G"
                Wert = ToGauss(device.FluxDensityMax)
            Case Units.Oersted
                Suffix = "Oe"
                Wert = ToOersted(device.FluxDensityMax)
            Case Units.AmperePerMeter
                Suffix = "A/m"
                Wert = ToAmperePerMeter(device.FluxDensityMax)
            Case Units.AmperePerCentimeter
                Suffix = "A/cm"
                Wert = ToAmperePerCentimeter(device.FluxDensityMax)
            Case Else
                Suffix = ""
        End Select

        Select Case CType(device.GetPrefix(), Prefixes)
            Case Prefixes.mikro
                Suffix = "µ" & Suffix 'Prefix & Unit
                Wert *= 1000000.0!
            Case Prefixes.milli
                Suffix = "m" & Suffix
                Wert *= 1000.0!
            Case Prefixes.kilo
                Suffix = "k" & Suffix
                Wert *= 0.001!
            Case Prefixes.Mega
                Suffix = "M" & Suffix
                Wert *= 0.000001!
        End Select
        Suffix = " " & Suffix

        Dim s As String
        s = Wert.ToString(sFormat(CInt(device.GetDecimalPlaces))) 'Anzahl der Nachkommastellen

        If s.Substring(0, 1) = "-" Then 'Negative Zahl?
            s = s.Remove(0, 1) 'Minuszeichen entfernen
            If s.Contains(decimalSeparator) Then
                s = s.PadLeft(5) 'mit Leerzeichen bis zur Länge 5 aufüllen , um führendes + auszugleichen
            Else
                s = s.PadLeft(4) 'mit Leerzeichen bis zur Länge 4 aufüllen , um führendes Vorzeichen keinen Ziffer zu füllen
            End If
            If SignalMode = SignalModes.DC Then 'DC-Signale haben ein führendes Vorzeichen
                s = "-" & s 'Ergänze -
            End If
        Else 'Positive Zahl
            If s.Contains(decimalSeparator) Then
                s = s.PadLeft(5) 'mit Leerzeichen bis zur Länge 5 aufüllen , um führendes + auszugleichen
            Else
                s = s.PadLeft(4) 'mit Leerzeichen bis zur Länge 4 aufüllen , um führendes Vorzeichen keinen Ziffer zu füllen
            End If
            If SignalMode = SignalModes.DC Then 'DC-Signale haben ein führendes Vorzeichen
                s = "+" & s 'Ergänze +
            End If
        End If
        s = s & Suffix 'Einheit ergänzen

        Return s
    End Function

    ''' <summary>Function returns a string containing the formatted measured value including the unit</summary>
    Public Function ToStringMin() As String
        ' Same formatting as ToString, applied to the stored minimum.
        Dim decimalSeparator As String = System.Globalization.CultureInfo.CurrentUICulture.NumberFormat.NumberDecimalSeparator
        Dim sFormat() As String = {"0", "0.0", "0.00", "0.000"}

        Dim Wert As Single
        Dim Suffix As String
        If Not readSuspended Then
            device.Read()
        End If
        Select Case CType(device.GetUnit(), Units)
            Case Units.Tesla
                Suffix = "T"
                Wert = device.FluxDensityMin
            Case Units.Gauss
                Suffix = "G"
                Wert = ToGauss(device.FluxDensityMin)
            Case Units.Oersted
                Suffix = "Oe"
                Wert = ToOersted(device.FluxDensityMin)
            Case Units.AmperePerMeter
                Suffix = "A/m"
                Wert = ToAmperePerMeter(device.FluxDensityMin)
            Case Units.AmperePerCentimeter
                Suffix = "A/cm"
                Wert = ToAmperePerCentimeter(device.FluxDensityMin)
            Case Else
                Suffix = ""
        End Select

        Select Case CType(device.GetPrefix(), Prefixes)
            Case Prefixes.mikro
                Suffix = "µ" & Suffix 'Prefix & Unit
                Wert *= 1000000.0!
            Case Prefixes.milli
                Suffix = "m" & Suffix
                Wert *= 1000.0!
            Case Prefixes.kilo
                Suffix = "k" & Suffix
                Wert *= 0.001!
            Case Prefixes.Mega
                Suffix = "M" & Suffix
                Wert *= 0.000001!
        End Select
        Suffix = " " & Suffix

        Dim s As String
        s = Wert.ToString(sFormat(CInt(device.GetDecimalPlaces))) 'Anzahl der Nachkommastellen

        If s.Substring(0, 1) = "-" Then 'Negative Zahl?
            s = s.Remove(0, 1) 'Minuszeichen entfernen
            If s.Contains(decimalSeparator) Then
                s = s.PadLeft(5) 'mit Leerzeichen bis zur Länge 5 aufüllen , um führendes + auszugleichen
            Else
                s = s.PadLeft(4) 'mit Leerzeichen bis zur Länge 4 aufüllen , um führendes Vorzeichen keinen Ziffer zu füllen
            End If
            If SignalMode = SignalModes.DC Then 'DC-Signale haben ein führendes Vorzeichen
                s = "-" & s 'Ergänze -
            End If
        Else 'Positive Zahl
            If s.Contains(decimalSeparator) Then
                s = s.PadLeft(5) 'mit Leerzeichen bis zur Länge 5 aufüllen , um führendes + auszugleichen
            Else
                s = s.PadLeft(4) 'mit Leerzeichen bis zur Länge 4 aufüllen , um führendes Vorzeichen keinen Ziffer zu füllen
            End If
            If SignalMode = SignalModes.DC Then 'DC-Signale haben ein führendes Vorzeichen
                s = "+" & s 'Ergänze +
            End If
        End If
        s = s & Suffix 'Einheit ergänzen

        Return s
    End Function

    ''' <summary>Function returns a string containing the formatted difference between the measured maximum value and the measured minimum value including the unit</summary>
    Public Function ToStringMaxMin() As String
        ' Same formatting as ToString, applied to maximum minus minimum.
        Dim decimalSeparator As String = System.Globalization.CultureInfo.CurrentUICulture.NumberFormat.NumberDecimalSeparator
        Dim sFormat() As String = {"0", "0.0", "0.00", "0.000"}

        Dim Wert As Single
        Dim Suffix As String
        If Not readSuspended Then
            device.Read()
        End If
        Select Case CType(device.GetUnit(), Units)
            Case Units.Tesla
                Suffix = "T"
                ' All conversions are linear, so converting the difference gives the same result
                ' as the difference of the converted values.
                Wert = device.FluxDensityMax - device.FluxDensityMin
            Case Units.Gauss
                Suffix = "G"
                Wert = ToGauss(device.FluxDensityMax - device.FluxDensityMin)
            Case Units.Oersted
                Suffix = "Oe"
                Wert = ToOersted(device.FluxDensityMax - device.FluxDensityMin)
            Case Units.AmperePerMeter
                Suffix = "A/m"
                Wert = ToAmperePerMeter(device.FluxDensityMax - device.FluxDensityMin)
            Case Units.AmperePerCentimeter
                Suffix = "A/cm"
                Wert = ToAmperePerCentimeter(device.FluxDensityMax - device.FluxDensityMin)
            Case Else
                Suffix = ""
        End Select

        Select Case CType(device.GetPrefix(), Prefixes)
            Case Prefixes.mikro
                Suffix = "µ" & Suffix 'Prefix & Unit
                Wert *= 1000000.0!
            Case Prefixes.milli
                Suffix = "m" & Suffix
                Wert *= 1000.0!
            Case Prefixes.kilo
                Suffix = "k" & Suffix
                Wert *= 0.001!
            Case Prefixes.Mega
                Suffix = "M" & Suffix
                Wert *= 0.000001!
        End Select
        Suffix = " " & Suffix

        Dim s As String
        s = Wert.ToString(sFormat(CInt(device.GetDecimalPlaces))) 'Anzahl der Nachkommastellen

        If s.Substring(0, 1) = "-" Then 'Negative Zahl?
            s = s.Remove(0, 1) 'Minuszeichen entfernen
            If s.Contains(decimalSeparator) Then
                s = s.PadLeft(5) 'mit Leerzeichen bis zur Länge 5 aufüllen , um führendes + auszugleichen
            Else
                s = s.PadLeft(4) 'mit Leerzeichen bis zur Länge 4 aufüllen , um führendes Vorzeichen keinen Ziffer zu füllen
            End If
            If SignalMode = SignalModes.DC Then 'DC-Signale haben ein führendes Vorzeichen
                s = "-" & s 'Ergänze -
            End If
        Else 'Positive Zahl
            If s.Contains(decimalSeparator) Then
                s = s.PadLeft(5) 'mit Leerzeichen bis zur Länge 5 aufüllen , um führendes + auszugleichen
            Else
                s = s.PadLeft(4) 'mit Leerzeichen bis zur Länge 4 aufüllen , um führendes Vorzeichen keinen Ziffer zu füllen
            End If
            If SignalMode = SignalModes.DC Then 'DC-Signale haben ein führendes Vorzeichen
                s = "+" & s 'Ergänze +
            End If
        End If
        s = s & Suffix 'Einheit ergänzen

        Return s
    End Function

#End Region

#Region " Numbered Values"

    ''' <summary>Function returns the number of the currently measured value</summary>
    Public Function Number() As UShort
        If Not readSuspended Then
            device.Read()
        End If
        Return device.GetNumber
    End Function

    ''' <summary>Function returns the number of the currently measured value and the measured flux density of the connected probe in Tesla</summary>
    Public Function NumberedTesla() As NumberedValue
        If Not readSuspended Then
            device.Read()
        End If
        Dim result As NumberedValue
        ' Number and value come from the same Reading, so they belong to the same sample; the
        ' rounding grid is the one Tesla uses.
        result.Number = device.Reading.Number
        Select Case device.GetRange()
            Case Ranges.Range13mT
                result.Value = CType(Math.Round(device.Reading.Value * 1000000.0) * 0.000001, Single) 'set precision to 0.000001
            Case Ranges.Range130mT
                result.Value = CType(Math.Round(device.Reading.Value * 100000.0) * 0.00001, Single) 'set precision to 0.00001
            Case Ranges.Range1300mT
                result.Value = CType(Math.Round(device.Reading.Value * 10000.0) * 0.0001, Single) 'set precision to 0.0001
            Case Ranges.Range13T
                result.Value = CType(Math.Round(device.Reading.Value * 1000.0) * 0.001, Single) 'set precision to 0.001
            Case Else
                result.Value = 0.0! 'Keine Probe angeschlossen
        End Select
        Return result
    End Function
#End Region

#Region " Logging "

    Public Function LogTesla(ByVal count As Integer) As Single()
        ' A count below 1 is raised to 1; the length of the result follows what LogReadings
        ' returns, not count.
        If count < 1 Then count = 1
        Dim r As Readings()
        r = device.LogReadings(count)
        Dim result(r.Length - 1) As Single
        For i As Integer = 0 To result.Length - 1
            result(i) = r(i).Value
        Next
        Return result
    End Function

    Public Function LogNumberedTesla(ByVal count As Integer) As NumberedValue()
        ' A count below 1 is raised to 1; the length of the result follows what LogReadings
        ' returns, not count.
        If count < 1 Then count = 1
        Dim r As Readings()
        r = device.LogReadings(count)
        Dim result(r.Length - 1) As NumberedValue
        For i As Integer = 0 To result.Length - 1
            result(i).Number = r(i).Number
            result(i).Value = r(i).Value
        Next
        Return result
    End Function
#End Region

#Region " DataReceived"
    ''' <summary>Event fired when a new measured values become available, but only after DataEventEnabled
    ''' has been set to True.
    ''' In contrast to ErrorOccurred event there are class member events for DataReceived available. These
    ''' member events are referenced to the gerenerating device the class instance provides, therefore
    ''' only the own defined DataReceived event procedures could catch the events thrown from the specific class instance, 
    ''' no other OnDataRecieved event procedures in other instaces of this class or ancestors could.
    ''' </summary>
    Public Event DataReceived(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Handles works because device is declared WithEvents; assigning a new UsbDevice to that field
    ''' moves this handler to the new object.
    ''' </summary>
    Private Sub DataReceivedHandler(ByVal sender As Object, ByVal e As EventArgsEx) Handles device.NewData
        ' The Handled flag lets only the first handler that sees these arguments raise
        ' DataReceived, so the event fires once per NewData; it passes Me as sender and the
        ' original arguments as e.
        If Not e.Handled Then
            RaiseEvent DataReceived(Me, e)
        End If
        e.Handled = True
    End Sub

    ''' <summary>Start or stop the interrupt-driven DataReceived Event. After starting a time period of 50 ms is used 
    ''' to query the device for newer measured values, this interval period cannot be changed.</summary>
    ''' <value>Set to true to enable, set to false to disable the DataReceived event.</value>
    ''' <returns>True when the DataReceived event is enabled, false otherwise.</returns>
    ''' <remarks>Catch this event with member functions in classes where you instanciate class objects WITH the keyword
    ''' 'WithEvents'. In contrast to error events that catches events of all instances of class objects, the DataReceived event
    ''' could be hooked only on created instance objects of classes where the member was defined.</remarks>
    Public Property DataEventEnabled() As Boolean
        Get
            ' Reports the device's own state, not a flag kept in this class.
            Return device.DataEventEnabled
        End Get
        Set(ByVal value As Boolean)
            If value Then
                ' The polling interval is fixed at 50 ms here; callers cannot choose another.
                device.DataEventStart(50)
            Else
                device.DataEventStop()
            End If
        End Set
    End Property
#End Region

#Region " Filter"
    Public Property Filter() As Boolean
        Get
            If Not readSuspended Then device.Read()
            ' The filter on or off state is bit 0 of the filter byte.
            Return ((device.GetFilter() And &H1) = &H1)
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                ' Only bit 0 changes; the other bits are written back as GetFilter returns them.
                device.SetFilter(CType(device.GetFilter() Or &H1, Byte))
            Else
                device.SetFilter(CType(device.GetFilter() And &HFE, Byte))
            End If
        End Set
    End Property

    Public Property SamplingRate() As SamplingRates
        Get
            If Not readSuspended Then device.Read()
            Return CType(device.GetSampling(), SamplingRates)
        End Get
        Set(ByVal value As SamplingRates)
            device.SetSampling(CType(value, Byte))
        End Set
    End Property
#End Region

#Region " Zero"
    Public Property Zero() As Boolean
        Get
            If Not readSuspended Then device.Read()
            Return device.GetZero()
        End Get
        Set(ByVal value As Boolean)
            device.SetZero(value)
        End Set
    End Property
#End Region

#Region " AutoRange"
    Public Property AutoRange() As Boolean
        Get
            If Not readSuspended Then device.Read()
            Return device.GetAutoRange()
        End Get
        Set(ByVal value As Boolean)
            device.SetAutoRange(value)
        End Set
    End Property
#End Region

#Region " Range"
    ''' <summary>
    ''' The raw range byte is passed to and from the device without checks.
    ''' </summary>
    Public Property Range() As Byte
        Get
            If Not readSuspended Then device.Read()
            Return device.GetRange()
        End Get
        Set(ByVal value As Byte)
            device.SetRange(value)
        End Set
    End Property
#End Region

#Region " Prefix"
    Public ReadOnly Property Prefix() As Prefixes
        Get
            If Not readSuspended Then device.Read()
            Return CType(device.GetPrefix(), Prefixes)
        End Get
    End Property
#End Region

#Region " Unit"
    ''' <summary>Property offers access to the unit for reading and writing. Five units available: T (tesla), G (gauss), Oe (oersted), A/m and A/cm.</summary>
    Public Property Unit() As Units
        Get
            If Not readSuspended Then device.Read()
            Return CType(device.GetUnit(), Units)
        End Get
        Set(ByVal value As Units)
            device.SetUnit(CType(value, Byte))
        End Set
    End Property
#End Region

#Region " MAX/MIN"
    Public Property MaxMode() As MaxModes
        Get
            If Not readSuspended Then device.Read()
            ' Raw code 1 is Absolute, 2 is MaxMin, and any other code is reported as Disabled.
            If device.GetMaxMode() = 1 Then
                Return MaxModes.Absolute
            ElseIf device.GetMaxMode() = 2 Then
                Return MaxModes.MaxMin
            Else
                Return MaxModes.Disabled
            End If
        End Get
        Set(ByVal value As MaxModes)
            device.SetMaxMode(CType(value, Byte))
        End Set
    End Property
#End Region

#Region " SignalMode"
    Public Property SignalMode() As SignalModes
        Get
            If Not readSuspended Then device.Read()
            ' The device reports DC as True and AC as False.
            If device.GetSignalMode() Then
                Return SignalModes.DC
            Else
                Return SignalModes.AC
            End If
        End Get
        Set(ByVal value As SignalModes)
            If value = SignalModes.DC Then
                device.SetSignalMode(True)
            Else
                device.SetSignalMode(False)
            End If
        End Set
    End Property
#End Region

#Region " LIMIT, REL, Text"
    Public Property Limit() As Boolean
        Get
            If Not readSuspended Then device.Read()
            Return device.GetLimit()
        End Get
        Set(ByVal value As Boolean)
            device.SetLimit(value)
        End Set
    End Property

    Public Property LimitMode() As LimitModes
        Get
            If Not readSuspended Then device.Read()
            If device.GetLimitSigned Then
                Return LimitModes.Signed
            Else
                Return LimitModes.Absolute
            End If
        End Get
        Set(ByVal value As LimitModes)
            device.SetLimitSigned(value = LimitModes.Signed)
        End Set
    End Property

    Public Property LimitHigh() As Single
        Get
            If Not readSuspended Then device.Read()
            Return device.GetLimitHigh()
        End Get
        Set(ByVal value As Single)
            device.SetLimitHigh(value)
        End Set
    End Property

    Public Property LimitLow() As Single
        Get
            If Not readSuspended Then device.Read()
            Return device.GetLimitLow()
        End Get
        Set(ByVal value As Single)
            device.SetLimitLow(value)
        End Set
    End Property

    Public Property Relative() As Boolean
        Get
            If Not readSuspended Then device.Read()
            Return device.GetRelative()
        End Get
        Set(ByVal value As Boolean)
            device.SetRelative(value)
        End Set
    End Property

    Public Property RelativeValue() As Single
        Get
            If Not readSuspended Then device.Read()
            Return device.GetRelativeValue()
        End Get
        Set(ByVal value As Single)
            device.SetRelativeValue(value)
        End Set
    End Property

    Public Property Bargraph() As Boolean
        Get
            If Not readSuspended Then device.Read()
            Return device.GetBargraph()
        End Get
        Set(ByVal value As Boolean)
            device.SetBargraph(value)
        End Set
    End Property

    Public Property Polarity() As Boolean
        Get
            If Not readSuspended Then device.Read()
            Return device.GetPolarity()
        End Get
        Set(ByVal value As Boolean)
            device.SetPolarity(value)
        End Set
    End Property

    Public Property Contrast() As Byte
        Get
            If Not readSuspended Then device.Read()
            Return device.GetContrast()
        End Get
        Set(ByVal value As Byte)
            device.SetContrast(value)
        End Set
    End Property

    Public Property Language() As Languages
        Get
            If Not readSuspended Then device.Read()
            Return CType(device.GetLanguage(), Languages)
        End Get
        Set(ByVal value As Languages)
            device.SetLanguage(CType(value, Byte))
        End Set
    End Property

    Public Property Remote() As Boolean
        Get
            If Not readSuspended Then device.Read()
            Return device.GetRemote()
        End Get
        Set(ByVal value As Boolean)
            device.SetRemote(value)
        End Set
    End Property
#End Region

#Region " Menu, Error"
    Public ReadOnly Property MenuActivated() As Boolean
        Get
            If Not readSuspended Then device.Read()
            Return device.GetMenuActivated()
        End Get
    End Property

    Public ReadOnly Property ProbeMissing() As Boolean
        Get
            If Not readSuspended Then device.Read()
            ' Bit 1 of the probe status means no probe is connected.
            Return ((device.GetProbeStatus() And &H2) > &H0)
        End Get
    End Property

    Public ReadOnly Property ProbeError() As Boolean
        Get
            If Not readSuspended Then device.Read()
            ' Any non-zero status counts as an error, so a missing probe also makes ProbeError
            ' True.
            Return device.GetProbeStatus() > &H0
        End Get
    End Property
#End Region

#Region " Show text"
    Public WriteOnly Property Text() As String
        Set(ByVal value As String)
            Dim c As String
            Dim b As Integer
            ' An empty string turns the bargraph off instead of sending text; in Visual Basic
            ' Nothing compares equal to "", so Nothing takes this branch too.
            If value = "" Then
                device.SetBargraph(False)
            Else

                'Ascii to Lcd
                Dim lcdText() As Byte
                ' One LCD byte per character, so the text sent is as long as value.
                ReDim lcdText(value.Length - 1)
                For i As Integer = 0 To value.Length - 1
                    c = value.Substring(i, 1)
                    b = Asc(c)
                    ' Every character starts as 32 and is changed only by a test that matches it,
                    ' so characters not handled here show as blanks.
                    lcdText(i) = 32
                    If c = "í" Then lcdText(i) = 3
                    If c = "ó" Then lcdText(i) = 4
                    If c = "á" Then lcdText(i) = 5
                    If c = "ê" Then lcdText(i) = 6
                    If c = "é" Then lcdText(i) = 7
                    If c = "ú" Then lcdText(i) = 17 '&H11
                    If c = "ç" Then lcdText(i) = 18 '&H12
                    ' b comes from Asc, which uses the current ANSI code page; for plain ASCII
                    ' characters it is their ASCII code, and those in the listed ranges are sent
                    ' unchanged.
                    If b >= 32 And b <= 34 Then lcdText(i) = CType(Asc(c), Byte)
                    If c = "µ" Then lcdText(i) = 35 '&H23
                    If c = "Ω" Then lcdText(i) = 36 '&H24
                    If c = "·" Then lcdText(i) = 38 '&H26
                    If c = "²" Then lcdText(i) = 39 '&H27
                    If b >= 40 And b <= 41 Then lcdText(i) = CType(Asc(c), Byte)
                    If b >= 43 And b <= 58 Then lcdText(i) = CType(Asc(c), Byte)
                    If c = "=" Then lcdText(i) = CType(Asc(c), Byte)
                    If c = "?" Then lcdText(i) = CType(Asc(c), Byte)
                    If b >= 65 And b <= 90 Then lcdText(i) = CType(Asc(c), Byte)
                    If c = "Ä" Then lcdText(i) = 91 '&H5B
                    If c = "Ö" Then lcdText(i) = 92 '&H5C
                    If c = "Ü" Then lcdText(i) = 93 '&H5D
                    If b >= 97 And b <= 122 Then lcdText(i) = CType(Asc(c), Byte)
                    If c = "ä" Then lcdText(i) = 123 '&H7B
                    If c = "ö" Then lcdText(i) = 124 '&H7C
                    If c = "ü" Then lcdText(i) = 125 '&H7D
                    If c = "ñ" Then lcdText(i) = 126 '&H7E
                    If c = "è" Then lcdText(i) = 127 '&H7F
                Next
                device.SetText(lcdText)
            End If
        End Set
    End Property
#End Region

#Region " Memory"
    Public Sub Reset()
        device.MaxReset()
    End Sub

    ''' <summary>
    ''' Memory is read as 10 blocks of 12 values, starting at 0, 12, ... 108, filling 120 slots; if
    ''' a block returns fewer than 12 values, the rest of that block stays 0.
    ''' </summary>
    Public Function Memory() As Single()
        Dim tmp1() As Single
        Dim result(119) As Single
        For i As Integer = 0 To 9
            tmp1 = device.GetMemory(CByte(i * &HC), &HC)
            For j As Integer = 0 To tmp1.Length - 1
                result(i * &HC + j) = tmp1(j)
            Next
        Next
        For i As Integer = 0 To result.Length - 1
            ' Values are rounded by size: above 0.1999 to 0.001, above 0.01999 to 0.0001, others
            ' to 0.00001. Examples: 0.123456 gives 0.1235, 0.0123456 gives 0.01235.
            If Math.Abs(result(i)) > 0.1999 Then
                result(i) = CType(Math.Round(result(i) * 1000.0) * 0.001, Single)
            ElseIf Math.Abs(result(i)) > 0.01999 Then
                result(i) = CType(Math.Round(result(i) * 10000.0) * 0.0001, Single)
            Else
                result(i) = CType(Math.Round(result(i) * 100000.0) * 0.00001, Single)
            End If
        Next
        Return result
    End Function

    Public Sub Store()
        ' Storing is skipped while the device menu is open, and the caller is not told.
        If Not device.GetMenuActivated() Then
            device.StoreToMemory()
        End If
    End Sub

    Public Sub ClearMemory()
        device.ClearMemory()
    End Sub

    Public Sub Clear()
        device.Clear()
    End Sub

    Public Sub Read()
        device.Read()
    End Sub
#End Region

#Region " SuspendRead, ResumeRead"
    ''' <summary>
    ''' A flag to suspend the automatically reading of the actual Fluxmeter Device status before
    ''' get a formatted or unformatted measured value from the device.
    ''' </summary>
    Private readSuspended As Boolean = False

    ''' <summary>
    ''' Use this method to suspend the automatically reading of the actual Fluxmeter Device status
    ''' to improve performance when requesting a lot of formatted or unformatted measured values
    ''' from the Fluxmeter device.
    ''' </summary>
    ''' <param name="performRead">If true, the actual device status at the time of calling are read one
    ''' time before suspending.</param>
    Public Sub SuspendRead(ByVal performRead As Boolean)
        ' Reading first and then setting the flag keeps the values as they were when SuspendRead
        ' was called, until the next explicit Read.
        If performRead Then device.Read()
        readSuspended = True
    End Sub

    ''' <summary>
    ''' Use this method to resume the automatically reading after suspending reading
    ''' the actual Fluxmeter Device status.
    ''' </summary>
    ''' <param name="performRead">If true, the actual device status at the time of calling are read using
    ''' this method.</param>
    Public Sub ResumeRead(ByVal performRead As Boolean)
        ' The flag is cleared first, so getters read the device again from here on whether or not
        ' performRead is set.
        readSuspended = False
        If performRead Then device.Read()
    End Sub
#End Region

#Region " Format conversion"
    'Conversion with gauss, oersted, A/m, A/cm, including overloads for float and double
    Public Function ToGauss(ByVal tesla As Single) As Single
        Return tesla * 10000.0!
    End Function

    Public Function ToGauss(ByVal tesla As Double) As Double
        Return tesla * 10000.0
    End Function

    Public Function ToOersted(ByVal tesla As Single) As Single
        Return tesla * 10000.0!
    End Function

    Public Function ToOersted(ByVal tesla As Double) As Double
        Return tesla * 10000.0
    End Function

    Public Function ToAmperePerMeter(ByVal tesla As Single) As Single
        Return CSng(tesla / µ0)
    End Function

    Public Function ToAmperePerMeter(ByVal tesla As Double) As Double
        Return tesla / µ0
    End Function

    Public Function ToAmperePerCentimeter(ByVal tesla As Single) As Single
        Return CSng(tesla / µ0 / 100.0)
    End Function

    Public Function ToAmperePerCentimeter(ByVal tesla As Double) As Double
        Return tesla / µ0 / 100.0
    End Function

    Public Function ToTesla(ByVal value As Single, ByVal unit As Units) As Single
        Select Case unit
            Case Units.Tesla
                Return value
            Case Units.Gauss, Units.Oersted
                ' Gauss and oersted share the factor 10000, the inverse of ToGauss and ToOersted.
                Return value / 10000.0!
            Case Units.AmperePerMeter
                Return CSng(value * µ0)
            Case Units.AmperePerCentimeter
                ' A/cm times 100 gives A/m, and A/m times µ0 gives tesla: 7.958 A/cm gives about 1
                ' mT.
                Return CSng(value * µ0 * 100.0)
        End Select
        Return 0.0!
    End Function

    Public Function ToTesla(ByVal value As Double, ByVal unit As Units) As Double
        Select Case unit
            Case Units.Tesla
                Return value
            Case Units.Gauss, Units.Oersted
                Return value / 10000.0
            Case Units.AmperePerMeter
                Return value * µ0
            Case Units.AmperePerCentimeter
                Return value * µ0 * 100.0
        End Select
        Return 0.0
    End Function

#End Region

#Region " Error Handling"
    ''' <summary>Event fired when an device E/A error occurred to call a sub in this class.
    ''' In contrast to DataReceived event there are static shared class members available to hook to
    ''' DataReceived to catch the error events. When the class member event ErrorOccurred is hooked
    ''' up, every error event dispatched from a class instance will be catched accross all instances and
    ''' also the ancestor instances of this FH 52 class.</summary>
    Public Shared Event ErrorOccurred(ByVal sender As Object, ByVal e As ErrorEventArgs)
    ''' <summary>
    ''' ErrorOccurred is Shared, so each subscriber gets errors from every FH52 instance; the sender
    ''' shows which one. Only the message is passed on.
    ''' </summary>
    Private Sub ErrorHandler(ByVal sender As Object, ByVal e As EventArgsEx) Handles device.ErrorOccurred
        Dim ee As New ErrorEventArgs
        ee.Message = e.Message

        ' As with DataReceived, the Handled flag makes sure the error is raised only once for
        ' these arguments.
        If Not e.Handled Then
            RaiseEvent ErrorOccurred(Me, ee)
        End If
        e.Handled = True
    End Sub

    ''' <summary>Clear the latest device error. Refer to ErrorOccurred event.</summary>
    Public Sub ClearError()
        device.ClearError()
    End Sub

    ''' <summary>Restores the probe settings in the flash of the device or defaults.</summary>
    ''' <returns>True, if successfully restored, False if restore failed.</returns>
    ''' <remarks>Will restore the last used probe settings or, if no probe setting is stored, the first probe in the devices
    ''' internal flash data.</remarks>
    Public Function Restore() As Boolean
        ' Without a serial number, UInt32.MaxValue is passed to Restore in place of one.
        Return device.Restore(UInt32.MaxValue)
    End Function

    ''' <summary>Restores the probe settings in the flash of the device or defaults.</summary>
    ''' <param name="serialNumber">The serial number of the probe to restore the probe data if multiple probes were available.</param>
    ''' <returns>True, if successfully restored, False if restore failed.</returns>
    ''' <remarks>Use this method to restore a specific probe when multiple probes have been connected.</remarks>
    Public Function Restore(ByVal serialNumber As UInt32) As Boolean
        Return device.Restore(serialNumber)
    End Function

    Public Shared ReadOnly Property ErrorMessage() As String
        Get
            Return UsbDevice.ErrorMessage
        End Get
    End Property

    Public Shared ReadOnly Property ErrorDeviceIndex() As Integer
        Get
            Return UsbDevice.ErrorDeviceIndex
        End Get
    End Property

    Public Shared ReadOnly Property ErrorSerialNumber() As Integer
        Get
            Return CType(UsbDevice.ErrorSerialNumber, Integer)
        End Get
    End Property

#End Region

#Region " Dispose "
    Private WithEvents device As UsbDevice
    Private disposedValue As Boolean = False
    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' disposedValue makes repeated calls do nothing, so classInstanceCount falls exactly once
        ' per instance; device.Dispose runs only when disposing is True.
        If Not Me.disposedValue Then
            If disposing Then
                device.Dispose()
            End If
            classInstanceCount -= 1
        End If
        Me.disposedValue = True
    End Sub

    ' Dieser Code wird von Visual Basic hinzugefügt, um ein Dispose-Ereignis korrekt zu implementieren.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ändern Sie diesen Code nicht. Fügen Sie Bereinigungscode in Dispose(ByVal disposing As Boolean) ein.
        Dispose(True)
        ' The instance is already cleaned up, so the finalizer must not run Dispose(False) again.
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
