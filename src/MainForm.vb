' Declares the main form's designer-held controls and the form-wide state that other members
' share. The controls are a National Instruments waveform graph, plot and meter, panels, buttons,
' labels, text boxes, a resizer and a master timer. The state covers Bluetooth hands-free clients
' and devices, two libZPlay players, per-device, language and configuration records, and integer
' sample buffers for readings and averages. Dispose releases the designer component container and
' then always hands off to the base form.
Imports System.IO.File
Imports System.ComponentModel
Imports LogicNP.ShellObjects

Imports System.Runtime.InteropServices
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.UI

Imports System.Drawing.Imaging
Imports System.Runtime.CompilerServices
Imports ObbeLia.libZPlay


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
#Region "Designer stuff"
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the component
        ' container throws.
        Try
            ' The container is disposed only on an explicit Dispose (disposing is True), and only
            ' when the designer actually created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents PictureBoxSmartEAR3 As System.Windows.Forms.PictureBox
    Friend WithEvents WaveformGraphDigital As NationalInstruments.UI.WindowsForms.WaveformGraph
    Friend WithEvents WaveformPlotDigital As NationalInstruments.UI.WaveformPlot
    Friend WithEvents XAxis3 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis3 As NationalInstruments.UI.YAxis
    Friend WithEvents Labelanalog As System.Windows.Forms.Label
    Friend WithEvents Timer_Master As System.Windows.Forms.Timer
    Friend WithEvents Meterdb As NationalInstruments.UI.WindowsForms.Meter
    Friend WithEvents PictureBoxMeterBar As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonWorkOrder As System.Windows.Forms.Button
    Friend WithEvents ButtonLPView As System.Windows.Forms.Button
    Friend WithEvents LabelChannel As System.Windows.Forms.Label
    Friend WithEvents PanelMeter As System.Windows.Forms.Panel
    Friend WithEvents PanelGraph As System.Windows.Forms.Panel
    Friend WithEvents Resizer1 As LogicNP.ShellObjects.Resizer
    Friend WithEvents PanelButtons As System.Windows.Forms.Panel
    Friend WithEvents TextBoxVIN As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDateTime As System.Windows.Forms.TextBox

#End Region
    ''' <summary>
    ''' A plain Dim at class level makes this field Private.
    ''' </summary>
    Dim NewFile As String
    Public AvgvalTotalMAX As Integer
    ''' <summary>
    ''' VB array bounds are upper indices, so myDevicesInfo(MaxClients) holds 7 entries, 0 to 6.
    ''' </summary>
    Public Const MaxClients As Integer = 6
    Public Const MaxTranslations As Integer = 250
    ''' <summary>
    ''' val(5) has indices 0 to 5, and AvgVal(15) has 0 to 15, so index 0 is left over when readings
    ''' run from 1.
    ''' </summary>
    Public Const SampleCount As Integer = 5
    Public Const AvgSampleCount As Integer = 15
    ' data files
    Public Const bluetoothDataFile As String = ".\bluetooth_data"
    ''' <summary>
    ''' Paths beginning with ".\" resolve against the process's current directory, which need not be
    ''' the executable's folder.
    ''' </summary>
    Public Const listboxDataFile As String = ".\data"
    Public Const languageFile As String = ".\Language"
    Public Const configFile As String = ".\config"
    ''' <summary>
    ''' Sized here: devices 0 to MaxClients (channels 1 to 6) and texts 0 to MaxTranslations.
    ''' </summary>
    Public myDevicesInfo(MaxClients) As deviceInfo
    ''' <summary>
    ''' With MaxTranslations at 250, language holds 251 entries, 0 to 250.
    ''' </summary>
    Public language(MaxTranslations) As languageInfo
    Public configuration As configInfo


    ''' <summary>
    ''' Only this player is created with the form; Recordplayer stays Nothing until something
    ''' assigns it.
    ''' </summary>
    Public player As New libZPlay.ZPlay

    Public Recordplayer As libZPlay.ZPlay
    Public LeftVolume As Integer
    Public RightVolume As Integer

    Private NormalizeBtn As Boolean
    Private ViewBtn As Boolean

    Public InputDevice As Integer
    Public OutputDevice As Integer
    Public SelectedOutputDevice As Integer

    Private pauseButtonStat As Integer
    Public DeviceInUse As Integer

    Public wclAPI As wcl.wclAPI
    ''' <summary>
    ''' HFP is declared without bounds, so it is Nothing until it is sized or assigned.
    ''' </summary>
    Public HFP() As wcl.wclBluetoothHandsFreeClient

    Public Devices As wcl.wclBluetoothDevices
    Public DeviceOne As wcl.wclBluetoothDevice
    Public CurClient As Integer
    Public CurDevice As Integer
    Public Radio As wcl.wclBluetoothRadio

    Public LocationTextBoxCH1 As String
    Public LocationTextBoxCH2 As String
    Public LocationTextBoxCH3 As String
    Public LocationTextBoxCH4 As String
    Public LocationTextBoxCH5 As String
    Public LocationTextBoxCH6 As String
    Public LocationTextBoxMIC As String

    Public LPView As Integer
    Public Reading As Integer
    Public AvgReading As Integer
    ''' <summary>
    ''' val holds readings 1 to SampleCount and AvgVal readings 1 to AvgSampleCount.
    ''' </summary>
    Public val(SampleCount) As Integer
    Public AvgVal(AvgSampleCount) As Integer

    Public MessagePause As String

    Public ConnectedAudioDevices As Boolean

    ' Spectrum Data
    Public waterfallArray(512) As Double
    Public spectrum As Integer
End Class
