' Declares the main window's controls: menu items for display, test, language, memory and
' clear-all commands, and status-bar labels for signal, polarity, probe and limit. Because each
' control is declared WithEvents, Handles clauses anywhere in the class can bind to its events.
' Besides the controls, two fields hold state for the form's code: an array of device objects and
' a demo flag.
Imports TalleRia.FH52
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MnuSettingsDisplay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSettingsTest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusLabelSignal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabelPolarity As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuExtrasLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuLanguageGerman As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuLanguageEnglish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuLanguageFrench As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusLabelProbe As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SepSettingsMemory As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSettingsMemoryRead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSettingsMemoryClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusLabelLimit As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MnuEditClearAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuExtrasStoreToMemory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuExtrasReadMemory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuExtrasClearMemory As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' The array is declared without bounds, so it is Nothing until it is assigned or ReDim'd, and
    ''' code must check for that before indexing it.
    ''' </summary>
    Private devices() As TalleRia.FH52           ' sample for more than one Device
    ''' <summary>
    ''' As a Boolean field, it starts as False until code sets it.
    ''' </summary>
    Private demo As Boolean

End Class
