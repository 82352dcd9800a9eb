' Stand-in for the FH 52 meter and its USB driver, which this machine does not have. It plays one
' meter for each non-empty line of the text file that the environment variable FH52_PROBES names:
' the flux density at its probe in tesla (a point as decimal separator), or "-" for a meter with no
' probe plugged in. The file is read again at every Read, so the field can change while a program
' runs. Only the members that FH52 calls are here.
Option Strict On

Imports System.Globalization
Imports System.IO

Friend Class UsbDevice
    Implements IDisposable

    Public Enum DeviceTypes
        None = 0
        FH52 = 52
    End Enum

    Public Enum Channels
        Channel1 = 0
    End Enum

    ''' <summary>Measuring ranges; 0 stands for no probe.</summary>
    Public Enum Ranges As Byte
        Range13mT = 1
        Range130mT = 2
        Range1300mT = 3
        Range13T = 4
    End Enum

    Public Structure Readings
        Public Number As UShort
        Public Value As Single
    End Structure

    ''' <summary>Probe data; MaxVal, MaxCal and Resolution in microtesla.</summary>
    Public Structure ProbeInfo
        Public Name As String
        Public Serial As UInt32
        Public MaxVal As Single
        Public MaxCal As Single
        Public Resolution As Single
    End Structure

    Public Class EventArgsEx
        Inherits EventArgs
        Public Message As String
        Public Handled As Boolean
    End Class

    Public Event NewData(ByVal sender As Object, ByVal e As EventArgsEx)
    Public Event ErrorOccurred(ByVal sender As Object, ByVal e As EventArgsEx)

#Region " Probe file and errors "

    ''' <summary>The message of the latest error, read through ErrorMessage.</summary>
    Friend Shared errMessage As String = ""
    Private Shared errDeviceIndex As Integer = -1
    Private Shared errSerialNumber As UInt32 = 0

    Public Shared ReadOnly Property ErrorMessage() As String
        Get
            Return errMessage
        End Get
    End Property

    Public Shared ReadOnly Property ErrorDeviceIndex() As Integer
        Get
            Return errDeviceIndex
        End Get
    End Property

    Public Shared ReadOnly Property ErrorSerialNumber() As UInt32
        Get
            Return errSerialNumber
        End Get
    End Property

    ''' <summary>The non-empty lines of the probe file, one for each connected meter.</summary>
    Private Shared Function ProbeLines() As String()
        Dim path As String = Environment.GetEnvironmentVariable("FH52_PROBES")
        If String.IsNullOrEmpty(path) OrElse Not File.Exists(path) Then Return New String() {}
        Return File.ReadAllLines(path).Select(Function(l) l.Trim()).Where(Function(l) l <> "").ToArray()
    End Function

    Public Shared Function NumberOfFH52() As Integer
        Return ProbeLines().Length
    End Function

    Public Sub ClearError()
        errMessage = ""
        errDeviceIndex = -1
        errSerialNumber = 0
    End Sub

    ''' <summary>True once this meter's line is back in the probe file; UInt32.MaxValue stands for any probe.</summary>
    Public Function Restore(ByVal serial As UInt32) As Boolean
        If serial <> UInt32.MaxValue AndAlso serial <> GetProbeInfo(Channels.Channel1).Serial Then Return False
        Return index < ProbeLines().Length
    End Function

#End Region

#Region " Meter state "

    Private ReadOnly index As Integer
    Private ReadOnly type As DeviceTypes
    Private probePresent As Boolean = True
    Private raw As Single
    Private flux As Single
    Private fluxMax As Single
    Private fluxMin As Single
    Private maxStarted As Boolean
    Private offset As Single
    Private zeroPending As Boolean
    Private number As UShort
    Private last As Readings
    Private selectedRange As Byte = Ranges.Range13mT
    Private autoRange As Boolean = True
    Private unit As Byte = 8 ' tesla
    Private signalDc As Boolean = True
    Private filter As Byte
    Private sampling As Byte = &HF
    Private maxMode As Byte
    Private limit As Boolean
    Private limitSigned As Boolean
    Private limitHigh As Single
    Private limitLow As Single
    Private relative As Boolean
    Private relativeValue As Single
    Private bargraph As Boolean
    Private polarity As Boolean
    Private contrast As Byte = 8
    Private language As Byte
    Private remote As Boolean
    Private lcdText As Byte() = New Byte() {}
    Private ReadOnly memory(119) As Single
    Private stored As Integer
    Private WithEvents dataTimer As Timers.Timer

    Public Sub New(ByVal index As Integer, ByVal type As DeviceTypes)
        Me.index = index
        If index >= 0 AndAlso index < ProbeLines().Length Then Me.type = type
    End Sub

    Public ReadOnly Property DeviceType() As DeviceTypes
        Get
            Return type
        End Get
    End Property

#End Region

#Region " Reading "

    ''' <summary>Takes this meter's line of the probe file and does the meter's work on it.</summary>
    Public Sub Read()
        Dim lines As String() = ProbeLines()
        If index >= lines.Length Then
            errMessage = "Readpipe Read Error: FH 52 number " & index & " does not answer"
            errDeviceIndex = index
            errSerialNumber = GetSerialNumber()
            RaiseEvent ErrorOccurred(Me, New EventArgsEx With {.Message = errMessage})
            Return
        End If
        probePresent = lines(index) <> "-"
        If Not probePresent Then Return
        raw = Single.Parse(lines(index), NumberStyles.Float, CultureInfo.InvariantCulture)
        If zeroPending Then
            offset = raw
            zeroPending = False
        End If
        flux = raw - offset
        If relative Then flux -= relativeValue
        If autoRange Then
            If Math.Abs(flux) <= 0.02 Then
                selectedRange = Ranges.Range13mT
            ElseIf Math.Abs(flux) <= 0.2 Then
                selectedRange = Ranges.Range130mT
            Else
                selectedRange = Ranges.Range1300mT
            End If
        End If
        ' In max mode 1 the largest magnitude is kept, otherwise the largest and smallest value.
        Dim m As Single = If(maxMode = 1, Math.Abs(flux), flux)
        If Not maxStarted OrElse m > fluxMax Then fluxMax = m
        If Not maxStarted OrElse m < fluxMin Then fluxMin = m
        maxStarted = True
        number = CUShort((number + 1) Mod 65536)
        last.Number = number
        last.Value = flux
    End Sub

    Public ReadOnly Property FluxDensity() As Single
        Get
            Return flux
        End Get
    End Property

    Public ReadOnly Property FluxDensityMax() As Single
        Get
            Return fluxMax
        End Get
    End Property

    Public ReadOnly Property FluxDensityMin() As Single
        Get
            Return fluxMin
        End Get
    End Property

    Public ReadOnly Property Reading() As Readings
        Get
            Return last
        End Get
    End Property

    Public Function GetNumber() As UShort
        Return number
    End Function

    Public Function LogReadings(ByVal count As Integer) As Readings()
        Dim result(count - 1) As Readings
        For i As Integer = 0 To count - 1
            Read()
            result(i) = last
        Next
        Return result
    End Function

    Public Sub MaxReset()
        fluxMax = If(maxMode = 1, Math.Abs(flux), flux)
        fluxMin = fluxMax
        maxStarted = True
    End Sub

    Public ReadOnly Property DataEventEnabled() As Boolean
        Get
            Return dataTimer IsNot Nothing
        End Get
    End Property

    Public Sub DataEventStart(ByVal milliseconds As Integer)
        DataEventStop()
        dataTimer = New Timers.Timer(milliseconds)
        dataTimer.Start()
    End Sub

    Public Sub DataEventStop()
        If dataTimer Is Nothing Then Return
        dataTimer.Dispose()
        dataTimer = Nothing
    End Sub

    Private Sub dataTimer_Elapsed(ByVal sender As Object, ByVal e As Timers.ElapsedEventArgs) Handles dataTimer.Elapsed
        Read()
        RaiseEvent NewData(Me, New EventArgsEx())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DataEventStop()
    End Sub

#End Region

#Region " Range, unit and display "

    Public Function GetRange() As Byte
        Return If(probePresent, selectedRange, CByte(0))
    End Function

    Public Sub SetRange(ByVal range As Byte)
        selectedRange = range
        autoRange = False
    End Sub

    Public Function GetAutoRange() As Boolean
        Return autoRange
    End Function

    Public Sub SetAutoRange(ByVal value As Boolean)
        autoRange = value
    End Sub

    Public Function GetUnit() As Byte
        Return unit
    End Function

    Public Sub SetUnit(ByVal value As Byte)
        unit = value
    End Sub

    ''' <summary>Prefix codes (none 0, milli 5, kilo 10) and decimal places of ranges 1 to 3, five digits as "19.999 mT".</summary>
    Private Function Display() As Byte()
        Dim r As Integer = GetRange() - 1
        If r < 0 OrElse r > 2 Then Return New Byte() {0, 0}
        Select Case unit
            Case 8 ' T
                Return New Byte() {5, CByte(3 - r)}
            Case 13 ' A/m
                Return New Byte() {10, CByte(3 - r)}
            Case Else ' G, Oe and A/cm
                If r = 2 Then Return New Byte() {10, 3}
                Return New Byte() {0, CByte(2 - r)}
        End Select
    End Function

    Public Function GetPrefix() As Byte
        Return Display()(0)
    End Function

    Public Function GetDecimalPlaces() As Byte
        Return Display()(1)
    End Function

#End Region

#Region " Settings "

    Public Function GetSignalMode() As Boolean
        Return signalDc
    End Function

    Public Sub SetSignalMode(ByVal dc As Boolean)
        signalDc = dc
    End Sub

    Public Function GetFilter() As Byte
        Return filter
    End Function

    Public Sub SetFilter(ByVal value As Byte)
        filter = value
    End Sub

    Public Function GetSampling() As Byte
        Return sampling
    End Function

    Public Sub SetSampling(ByVal value As Byte)
        sampling = value
    End Sub

    ''' <summary>True while a zeroing is pending; the next Read takes the field as the offset.</summary>
    Public Function GetZero() As Boolean
        Return zeroPending
    End Function

    Public Sub SetZero(ByVal value As Boolean)
        zeroPending = value
    End Sub

    Public Function GetOffset() As Single
        Return offset * 1000000.0!
    End Function

    Public Function GetMaxMode() As Byte
        Return maxMode
    End Function

    Public Sub SetMaxMode(ByVal value As Byte)
        maxMode = value
        MaxReset()
    End Sub

    Public Function GetLimit() As Boolean
        Return limit
    End Function

    Public Sub SetLimit(ByVal value As Boolean)
        limit = value
    End Sub

    Public Function GetLimitSigned() As Boolean
        Return limitSigned
    End Function

    Public Sub SetLimitSigned(ByVal value As Boolean)
        limitSigned = value
    End Sub

    Public Function GetLimitHigh() As Single
        Return limitHigh
    End Function

    Public Sub SetLimitHigh(ByVal value As Single)
        limitHigh = value
    End Sub

    Public Function GetLimitLow() As Single
        Return limitLow
    End Function

    Public Sub SetLimitLow(ByVal value As Single)
        limitLow = value
    End Sub

    Public Function GetRelative() As Boolean
        Return relative
    End Function

    Public Sub SetRelative(ByVal value As Boolean)
        relative = value
    End Sub

    Public Function GetRelativeValue() As Single
        Return relativeValue
    End Function

    Public Sub SetRelativeValue(ByVal value As Single)
        relativeValue = value
    End Sub

    Public Function GetBargraph() As Boolean
        Return bargraph
    End Function

    Public Sub SetBargraph(ByVal value As Boolean)
        bargraph = value
    End Sub

    Public Function GetPolarity() As Boolean
        Return polarity
    End Function

    Public Sub SetPolarity(ByVal value As Boolean)
        polarity = value
    End Sub

    Public Function GetContrast() As Byte
        Return contrast
    End Function

    Public Sub SetContrast(ByVal value As Byte)
        contrast = value
    End Sub

    Public Function GetLanguage() As Byte
        Return language
    End Function

    Public Sub SetLanguage(ByVal value As Byte)
        language = value
    End Sub

    Public Function GetRemote() As Boolean
        Return remote
    End Function

    Public Sub SetRemote(ByVal value As Boolean)
        remote = value
    End Sub

    ''' <summary>The meter's own keypad menu is not played.</summary>
    Public Function GetMenuActivated() As Boolean
        Return False
    End Function

    ''' <summary>0, or bit 1 (&amp;H2) without a probe.</summary>
    Public Function GetProbeStatus() As Byte
        Return If(probePresent, CByte(0), CByte(&H2))
    End Function

    Public Sub SetText(ByVal text As Byte())
        lcdText = text
    End Sub

    Public Sub Clear()
        lcdText = New Byte() {}
    End Sub

#End Region

#Region " Memory "

    Public Sub StoreToMemory()
        If stored < memory.Length Then
            memory(stored) = flux
            stored += 1
        End If
    End Sub

    Public Function GetMemory(ByVal start As Byte, ByVal count As Integer) As Single()
        Dim result(count - 1) As Single
        Array.Copy(memory, start, result, 0, Math.Min(count, memory.Length - start))
        Return result
    End Function

    Public Sub ClearMemory()
        Array.Clear(memory, 0, memory.Length)
        stored = 0
    End Sub

#End Region

#Region " Identity "

    Public Function GetIdentification() As String
        Return GetProduct() & " " & GetSerialNumber() & " " & Version
    End Function

    Public Function GetManufacturer() As String
        Return "TalleRia"
    End Function

    Public Function GetProduct() As String
        Return "FH 52 (stand-in)"
    End Function

    Public ReadOnly Property Version() As String
        Get
            Return "1.0"
        End Get
    End Property

    ''' <summary>Different for each meter: 52001 for the first line of the probe file, and so on.</summary>
    Public Function GetSerialNumber() As UInt32
        Return CUInt(52001 + index)
    End Function

    Public Function GetProbeInfo(ByVal channel As Channels) As ProbeInfo
        Dim info As New ProbeInfo
        If Not probePresent Then Return info
        info.Name = "HS-SIM"
        info.Serial = CUInt(1001 + index)
        info.MaxVal = 2000000.0!
        info.MaxCal = 2000000.0!
        info.Resolution = 1.0!
        Return info
    End Function

#End Region

End Class
