Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class FormStrings
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Teslameter.FormStrings", GetType(FormStrings).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property ButtonAdd() As String
            Get
                Return ResourceManager.GetString("ButtonAdd", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ButtonAddCalculation() As String
            Get
                Return ResourceManager.GetString("ButtonAddCalculation", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ButtonAddInstrument() As String
            Get
                Return ResourceManager.GetString("ButtonAddInstrument", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ButtonCancel() As String
            Get
                Return ResourceManager.GetString("ButtonCancel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ButtonCapture() As String
            Get
                Return ResourceManager.GetString("ButtonCapture", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ButtonClose() As String
            Get
                Return ResourceManager.GetString("ButtonClose", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ButtonContinue() As String
            Get
                Return ResourceManager.GetString("ButtonContinue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ButtonEdit() As String
            Get
                Return ResourceManager.GetString("ButtonEdit", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ButtonFind() As String
            Get
                Return ResourceManager.GetString("ButtonFind", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ButtonOK() As String
            Get
                Return ResourceManager.GetString("ButtonOK", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ButtonRead() As String
            Get
                Return ResourceManager.GetString("ButtonRead", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ButtonRemove() As String
            Get
                Return ResourceManager.GetString("ButtonRemove", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ButtonReset() As String
            Get
                Return ResourceManager.GetString("ButtonReset", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CalcCombine() As String
            Get
                Return ResourceManager.GetString("CalcCombine", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CalcDifference() As String
            Get
                Return ResourceManager.GetString("CalcDifference", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CalcMerge() As String
            Get
                Return ResourceManager.GetString("CalcMerge", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CalcOperands() As String
            Get
                Return ResourceManager.GetString("CalcOperands", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CalcOperation() As String
            Get
                Return ResourceManager.GetString("CalcOperation", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CalcPolarization() As String
            Get
                Return ResourceManager.GetString("CalcPolarization", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CalcPolarizationCalculate() As String
            Get
                Return ResourceManager.GetString("CalcPolarizationCalculate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CalcPolarizationUnit() As String
            Get
                Return ResourceManager.GetString("CalcPolarizationUnit", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CalcSources() As String
            Get
                Return ResourceManager.GetString("CalcSources", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CalcSum() As String
            Get
                Return ResourceManager.GetString("CalcSum", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Calculation() As String
            Get
                Return ResourceManager.GetString("Calculation", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CalcVector() As String
            Get
                Return ResourceManager.GetString("CalcVector", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CalcVolume() As String
            Get
                Return ResourceManager.GetString("CalcVolume", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CoilCompensated() As String
            Get
                Return ResourceManager.GetString("CoilCompensated", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CoilField() As String
            Get
                Return ResourceManager.GetString("CoilField", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CoilFluxEtalon() As String
            Get
                Return ResourceManager.GetString("CoilFluxEtalon", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CoilIntegrator() As String
            Get
                Return ResourceManager.GetString("CoilIntegrator", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CoilMoment() As String
            Get
                Return ResourceManager.GetString("CoilMoment", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CoilPole() As String
            Get
                Return ResourceManager.GetString("CoilPole", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CoilPotential() As String
            Get
                Return ResourceManager.GetString("CoilPotential", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CoilSurrounding() As String
            Get
                Return ResourceManager.GetString("CoilSurrounding", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CoilType() As String
            Get
                Return ResourceManager.GetString("CoilType", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DisplayBargraph() As String
            Get
                Return ResourceManager.GetString("DisplayBargraph", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DisplayContrast() As String
            Get
                Return ResourceManager.GetString("DisplayContrast", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DisplayLanguage() As String
            Get
                Return ResourceManager.GetString("DisplayLanguage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DisplayPolarity() As String
            Get
                Return ResourceManager.GetString("DisplayPolarity", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Enabled() As String
            Get
                Return ResourceManager.GetString("Enabled", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FileAll() As String
            Get
                Return ResourceManager.GetString("FileAll", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FileCsv() As String
            Get
                Return ResourceManager.GetString("FileCsv", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FileExcel() As String
            Get
                Return ResourceManager.GetString("FileExcel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FileExcelXml() As String
            Get
                Return ResourceManager.GetString("FileExcelXml", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FileOther() As String
            Get
                Return ResourceManager.GetString("FileOther", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FileText() As String
            Get
                Return ResourceManager.GetString("FileText", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FileTextANSI() As String
            Get
                Return ResourceManager.GetString("FileTextANSI", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FileTextUTF8() As String
            Get
                Return ResourceManager.GetString("FileTextUTF8", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FilterEnabled() As String
            Get
                Return ResourceManager.GetString("FilterEnabled", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FilterPoints() As String
            Get
                Return ResourceManager.GetString("FilterPoints", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FormatAddDate() As String
            Get
                Return ResourceManager.GetString("FormatAddDate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FormatAddNumber() As String
            Get
                Return ResourceManager.GetString("FormatAddNumber", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FormatAddTime() As String
            Get
                Return ResourceManager.GetString("FormatAddTime", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FormatColumnSeparator() As String
            Get
                Return ResourceManager.GetString("FormatColumnSeparator", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FormatComma() As String
            Get
                Return ResourceManager.GetString("FormatComma", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FormatDecimalSeparator() As String
            Get
                Return ResourceManager.GetString("FormatDecimalSeparator", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FormatDot() As String
            Get
                Return ResourceManager.GetString("FormatDot", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FormatItems() As String
            Get
                Return ResourceManager.GetString("FormatItems", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FormatRemovePrefix() As String
            Get
                Return ResourceManager.GetString("FormatRemovePrefix", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FormatRemoveUnit() As String
            Get
                Return ResourceManager.GetString("FormatRemoveUnit", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FormatSpace() As String
            Get
                Return ResourceManager.GetString("FormatSpace", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FormatSystem() As String
            Get
                Return ResourceManager.GetString("FormatSystem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FormatTab() As String
            Get
                Return ResourceManager.GetString("FormatTab", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property GroupList() As String
            Get
                Return ResourceManager.GetString("GroupList", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property High() As String
            Get
                Return ResourceManager.GetString("High", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IfcBaudRate() As String
            Get
                Return ResourceManager.GetString("IfcBaudRate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IfcComPort() As String
            Get
                Return ResourceManager.GetString("IfcComPort", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IfcDemo() As String
            Get
                Return ResourceManager.GetString("IfcDemo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IfcEthernet() As String
            Get
                Return ResourceManager.GetString("IfcEthernet", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IfcGpib() As String
            Get
                Return ResourceManager.GetString("IfcGpib", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IfcGpibAddress() As String
            Get
                Return ResourceManager.GetString("IfcGpibAddress", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IfcGpibBoard() As String
            Get
                Return ResourceManager.GetString("IfcGpibBoard", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IfcHallProbe() As String
            Get
                Return ResourceManager.GetString("IfcHallProbe", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IfcHint() As String
            Get
                Return ResourceManager.GetString("IfcHint", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IfcInterface() As String
            Get
                Return ResourceManager.GetString("IfcInterface", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IfcModel() As String
            Get
                Return ResourceManager.GetString("IfcModel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IfcRs232() As String
            Get
                Return ResourceManager.GetString("IfcRs232", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IfcSerialNumber() As String
            Get
                Return ResourceManager.GetString("IfcSerialNumber", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property IfcUsb() As String
            Get
                Return ResourceManager.GetString("IfcUsb", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Instrument() As String
            Get
                Return ResourceManager.GetString("Instrument", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Instruments() As String
            Get
                Return ResourceManager.GetString("Instruments", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LimitAbsolute() As String
            Get
                Return ResourceManager.GetString("LimitAbsolute", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LimitHigh() As String
            Get
                Return ResourceManager.GetString("LimitHigh", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LimitLow() As String
            Get
                Return ResourceManager.GetString("LimitLow", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LimitMode() As String
            Get
                Return ResourceManager.GetString("LimitMode", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Low() As String
            Get
                Return ResourceManager.GetString("Low", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Measurement() As String
            Get
                Return ResourceManager.GetString("Measurement", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuDriftCal() As String
            Get
                Return ResourceManager.GetString("MnuDriftCal", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuDriftEnd() As String
            Get
                Return ResourceManager.GetString("MnuDriftEnd", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuDriftOnly() As String
            Get
                Return ResourceManager.GetString("MnuDriftOnly", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuEdit() As String
            Get
                Return ResourceManager.GetString("MnuEdit", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuEditClearAll() As String
            Get
                Return ResourceManager.GetString("MnuEditClearAll", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuEditCopy() As String
            Get
                Return ResourceManager.GetString("MnuEditCopy", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuEditCut() As String
            Get
                Return ResourceManager.GetString("MnuEditCut", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuEditPaste() As String
            Get
                Return ResourceManager.GetString("MnuEditPaste", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuEditSelectAll() As String
            Get
                Return ResourceManager.GetString("MnuEditSelectAll", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuEditShowList() As String
            Get
                Return ResourceManager.GetString("MnuEditShowList", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuExit() As String
            Get
                Return ResourceManager.GetString("MnuExit", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuExtras() As String
            Get
                Return ResourceManager.GetString("MnuExtras", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuExtrasStore() As String
            Get
                Return ResourceManager.GetString("MnuExtrasStore", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuFile() As String
            Get
                Return ResourceManager.GetString("MnuFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuFileLog() As String
            Get
                Return ResourceManager.GetString("MnuFileLog", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuFileNewList() As String
            Get
                Return ResourceManager.GetString("MnuFileNewList", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuFileOpenList() As String
            Get
                Return ResourceManager.GetString("MnuFileOpenList", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuFileSaveList() As String
            Get
                Return ResourceManager.GetString("MnuFileSaveList", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuFileSaveListAs() As String
            Get
                Return ResourceManager.GetString("MnuFileSaveListAs", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuHelp() As String
            Get
                Return ResourceManager.GetString("MnuHelp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuHelpAbout() As String
            Get
                Return ResourceManager.GetString("MnuHelpAbout", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuHelpContent() As String
            Get
                Return ResourceManager.GetString("MnuHelpContent", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuHelpIndex() As String
            Get
                Return ResourceManager.GetString("MnuHelpIndex", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuHelpProbe() As String
            Get
                Return ResourceManager.GetString("MnuHelpProbe", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuHelpSearch() As String
            Get
                Return ResourceManager.GetString("MnuHelpSearch", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuInterface() As String
            Get
                Return ResourceManager.GetString("MnuInterface", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuLanguageEnglish() As String
            Get
                Return ResourceManager.GetString("MnuLanguageEnglish", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuLanguageFrench() As String
            Get
                Return ResourceManager.GetString("MnuLanguageFrench", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuLanguageGerman() As String
            Get
                Return ResourceManager.GetString("MnuLanguageGerman", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuLanguageSpanish() As String
            Get
                Return ResourceManager.GetString("MnuLanguageSpanish", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuMaxAbsolute() As String
            Get
                Return ResourceManager.GetString("MnuMaxAbsolute", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuMaxDisabled() As String
            Get
                Return ResourceManager.GetString("MnuMaxDisabled", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuMaxMin() As String
            Get
                Return ResourceManager.GetString("MnuMaxMin", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptions() As String
            Get
                Return ResourceManager.GetString("MnuOptions", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptionsBlackOnWhite() As String
            Get
                Return ResourceManager.GetString("MnuOptionsBlackOnWhite", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptionsBlackOnYellow() As String
            Get
                Return ResourceManager.GetString("MnuOptionsBlackOnYellow", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptionsColorSystem() As String
            Get
                Return ResourceManager.GetString("MnuOptionsColorSystem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptionsConfigure() As String
            Get
                Return ResourceManager.GetString("MnuOptionsConfigure", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptionsDisplay() As String
            Get
                Return ResourceManager.GetString("MnuOptionsDisplay", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptionsFormat() As String
            Get
                Return ResourceManager.GetString("MnuOptionsFormat", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptionsInstrument() As String
            Get
                Return ResourceManager.GetString("MnuOptionsInstrument", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptionsLanguage() As String
            Get
                Return ResourceManager.GetString("MnuOptionsLanguage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptionsLimit() As String
            Get
                Return ResourceManager.GetString("MnuOptionsLimit", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptionsLog() As String
            Get
                Return ResourceManager.GetString("MnuOptionsLog", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptionsMomentCoil() As String
            Get
                Return ResourceManager.GetString("MnuOptionsMomentCoil", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptionsSeparator() As String
            Get
                Return ResourceManager.GetString("MnuOptionsSeparator", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptionsTimer() As String
            Get
                Return ResourceManager.GetString("MnuOptionsTimer", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptionsTimerStart() As String
            Get
                Return ResourceManager.GetString("MnuOptionsTimerStart", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptionsTimerStop() As String
            Get
                Return ResourceManager.GetString("MnuOptionsTimerStop", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuOptionsWhiteOnBlue() As String
            Get
                Return ResourceManager.GetString("MnuOptionsWhiteOnBlue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuRange() As String
            Get
                Return ResourceManager.GetString("MnuRange", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuRangeAuto() As String
            Get
                Return ResourceManager.GetString("MnuRangeAuto", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuServiceCalibrated() As String
            Get
                Return ResourceManager.GetString("MnuServiceCalibrated", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuServiceLinearization() As String
            Get
                Return ResourceManager.GetString("MnuServiceLinearization", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuServiceMaximumReading() As String
            Get
                Return ResourceManager.GetString("MnuServiceMaximumReading", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuServiceName() As String
            Get
                Return ResourceManager.GetString("MnuServiceName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuServiceNtc() As String
            Get
                Return ResourceManager.GetString("MnuServiceNtc", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuServiceResolution() As String
            Get
                Return ResourceManager.GetString("MnuServiceResolution", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuServiceSensitivity() As String
            Get
                Return ResourceManager.GetString("MnuServiceSensitivity", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettings() As String
            Get
                Return ResourceManager.GetString("MnuSettings", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsAnalogOut() As String
            Get
                Return ResourceManager.GetString("MnuSettingsAnalogOut", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsCoil() As String
            Get
                Return ResourceManager.GetString("MnuSettingsCoil", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsDisplay() As String
            Get
                Return ResourceManager.GetString("MnuSettingsDisplay", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsDrift() As String
            Get
                Return ResourceManager.GetString("MnuSettingsDrift", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsFilter() As String
            Get
                Return ResourceManager.GetString("MnuSettingsFilter", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsLimit() As String
            Get
                Return ResourceManager.GetString("MnuSettingsLimit", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsLinearization() As String
            Get
                Return ResourceManager.GetString("MnuSettingsLinearization", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsLocal() As String
            Get
                Return ResourceManager.GetString("MnuSettingsLocal", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsMax() As String
            Get
                Return ResourceManager.GetString("MnuSettingsMax", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsMemory() As String
            Get
                Return ResourceManager.GetString("MnuSettingsMemory", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsMemoryClear() As String
            Get
                Return ResourceManager.GetString("MnuSettingsMemoryClear", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsMemoryRead() As String
            Get
                Return ResourceManager.GetString("MnuSettingsMemoryRead", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsMode() As String
            Get
                Return ResourceManager.GetString("MnuSettingsMode", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsPassword() As String
            Get
                Return ResourceManager.GetString("MnuSettingsPassword", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsRelative() As String
            Get
                Return ResourceManager.GetString("MnuSettingsRelative", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsReset() As String
            Get
                Return ResourceManager.GetString("MnuSettingsReset", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsSampling() As String
            Get
                Return ResourceManager.GetString("MnuSettingsSampling", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsStatus() As String
            Get
                Return ResourceManager.GetString("MnuSettingsStatus", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsTemp() As String
            Get
                Return ResourceManager.GetString("MnuSettingsTemp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsTemperature() As String
            Get
                Return ResourceManager.GetString("MnuSettingsTemperature", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsTest() As String
            Get
                Return ResourceManager.GetString("MnuSettingsTest", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsVariable() As String
            Get
                Return ResourceManager.GetString("MnuSettingsVariable", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSettingsZero() As String
            Get
                Return ResourceManager.GetString("MnuSettingsZero", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuSpeedHighest() As String
            Get
                Return ResourceManager.GetString("MnuSpeedHighest", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuUnit() As String
            Get
                Return ResourceManager.GetString("MnuUnit", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuUnitAcm() As String
            Get
                Return ResourceManager.GetString("MnuUnitAcm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuUnitAm() As String
            Get
                Return ResourceManager.GetString("MnuUnitAm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuUnitG() As String
            Get
                Return ResourceManager.GetString("MnuUnitG", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuUnitkAm() As String
            Get
                Return ResourceManager.GetString("MnuUnitkAm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuUnitOe() As String
            Get
                Return ResourceManager.GetString("MnuUnitOe", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuUnitT() As String
            Get
                Return ResourceManager.GetString("MnuUnitT", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuWindows() As String
            Get
                Return ResourceManager.GetString("MnuWindows", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuWindowsCascade() As String
            Get
                Return ResourceManager.GetString("MnuWindowsCascade", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuWindowsHorizontal() As String
            Get
                Return ResourceManager.GetString("MnuWindowsHorizontal", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MnuWindowsVertical() As String
            Get
                Return ResourceManager.GetString("MnuWindowsVertical", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MomentShow() As String
            Get
                Return ResourceManager.GetString("MomentShow", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MomentVolume() As String
            Get
                Return ResourceManager.GetString("MomentVolume", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MsgCal() As String
            Get
                Return ResourceManager.GetString("MsgCal", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MsgCalDrift() As String
            Get
                Return ResourceManager.GetString("MsgCalDrift", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MsgConnection() As String
            Get
                Return ResourceManager.GetString("MsgConnection", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MsgCsv() As String
            Get
                Return ResourceManager.GetString("MsgCsv", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MsgDrift() As String
            Get
                Return ResourceManager.GetString("MsgDrift", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MsgInpInvalid() As String
            Get
                Return ResourceManager.GetString("MsgInpInvalid", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MsgLoging() As String
            Get
                Return ResourceManager.GetString("MsgLoging", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MsgMaxLength() As String
            Get
                Return ResourceManager.GetString("MsgMaxLength", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MsgNoCoil() As String
            Get
                Return ResourceManager.GetString("MsgNoCoil", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property OptionsLogPoints() As String
            Get
                Return ResourceManager.GetString("OptionsLogPoints", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Polarity() As String
            Get
                Return ResourceManager.GetString("Polarity", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProbeCalibrated() As String
            Get
                Return ResourceManager.GetString("ProbeCalibrated", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProbeError() As String
            Get
                Return ResourceManager.GetString("ProbeError", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProbeHall() As String
            Get
                Return ResourceManager.GetString("ProbeHall", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProbeHardwareRanges() As String
            Get
                Return ResourceManager.GetString("ProbeHardwareRanges", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProbeMax() As String
            Get
                Return ResourceManager.GetString("ProbeMax", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProbeMissing() As String
            Get
                Return ResourceManager.GetString("ProbeMissing", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProbeOffset() As String
            Get
                Return ResourceManager.GetString("ProbeOffset", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProbeResolution() As String
            Get
                Return ResourceManager.GetString("ProbeResolution", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProbeSensitivity() As String
            Get
                Return ResourceManager.GetString("ProbeSensitivity", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProbeSerialNo() As String
            Get
                Return ResourceManager.GetString("ProbeSerialNo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProbeSerNo() As String
            Get
                Return ResourceManager.GetString("ProbeSerNo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProbeTemperature() As String
            Get
                Return ResourceManager.GetString("ProbeTemperature", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProbeZeroing() As String
            Get
                Return ResourceManager.GetString("ProbeZeroing", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ProductName() As String
            Get
                Return ResourceManager.GetString("ProductName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RangeNoiseReject() As String
            Get
                Return ResourceManager.GetString("RangeNoiseReject", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RelativeCurrent() As String
            Get
                Return ResourceManager.GetString("RelativeCurrent", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RelativeEnabled() As String
            Get
                Return ResourceManager.GetString("RelativeEnabled", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RelativeValue() As String
            Get
                Return ResourceManager.GetString("RelativeValue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Standard() As String
            Get
                Return ResourceManager.GetString("Standard", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property StatusCal() As String
            Get
                Return ResourceManager.GetString("StatusCal", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property StatusCalDrift() As String
            Get
                Return ResourceManager.GetString("StatusCalDrift", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property StatusCoil() As String
            Get
                Return ResourceManager.GetString("StatusCoil", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property StatusDrift() As String
            Get
                Return ResourceManager.GetString("StatusDrift", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property StatusLin() As String
            Get
                Return ResourceManager.GetString("StatusLin", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property StatusTemp() As String
            Get
                Return ResourceManager.GetString("StatusTemp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TimerInterval() As String
            Get
                Return ResourceManager.GetString("TimerInterval", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TimerPause() As String
            Get
                Return ResourceManager.GetString("TimerPause", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ZeroBytes() As String
            Get
                Return ResourceManager.GetString("ZeroBytes", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
