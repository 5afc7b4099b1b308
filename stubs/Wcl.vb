' Stand-in for the Wireless Communication Library (namespace wcl): the Bluetooth radio, device discovery
' and hands-free clients. The radio and the sensors in its range are read from sensors.txt in the current
' folder, one sensor a line "address,name,sound[,off]" (address 12 hex digits, sound a WAV file relative to
' that folder, "off" for a sensor switched off or out of range). No file: no radio. The file is read again
' whenever asked, so a sensor marked off while connected drops. A connected sensor's audio is its WAV file,
' handed to the audio stand-in through StandIn.AudioRoute.WaveInFile.
Imports System.IO

Namespace wcl

    ' One line of the sensors file.
    Friend Class Sensor
        Friend Address As Long
        Friend Name As String
        Friend Sound As String ' full path of its WAV file
        Friend InRange As Boolean
    End Class

    Friend Module SensorFile
        Friend Const FileName As String = "sensors.txt"

        ' The sensors of the file, read afresh; Nothing when there is no file (no radio).
        Friend Function ReadSensors() As List(Of Sensor)
            Dim fullName As String = Path.GetFullPath(FileName)
            If Not File.Exists(fullName) Then Return Nothing
            Dim sensors As New List(Of Sensor)
            For Each line As String In File.ReadAllLines(fullName)
                line = line.Trim()
                If line = "" OrElse line.StartsWith("#") Then Continue For
                Dim fields() As String = line.Split(","c)
                sensors.Add(New Sensor With {
                    .Address = Convert.ToInt64(fields(0).Trim(), 16),
                    .Name = fields(1).Trim(),
                    .Sound = Path.Combine(Path.GetDirectoryName(fullName), fields(2).Trim()),
                    .InRange = fields.Length < 4 OrElse fields(3).Trim().ToLower() <> "off"})
            Next
            Return sensors
        End Function

        ' The sensor with that address when it is switched on and in range, else Nothing.
        Friend Function SensorInRange(ByVal address As Long) As Sensor
            Dim sensors As List(Of Sensor) = ReadSensors()
            If sensors Is Nothing Then Return Nothing
            Return sensors.Find(Function(s) s.Address = address AndAlso s.InRange)
        End Function
    End Module

    Public Class wclErrors
        Public Const WCL_E_SUCCESS As Integer = 0
        Friend Const WCL_E_NO_RADIO As Integer = 1
        Friend Const WCL_E_NOT_IN_RANGE As Integer = 2
        Friend Const WCL_E_NOT_CONNECTED As Integer = 3
        Private Shared ReadOnly ErrorTexts() As String = {"", "no Bluetooth radio", "device switched off or out of range", "not connected"}

        Private Sub New()
        End Sub

        ' Shows a non-zero code in a message box and returns True; returns False for 0.
        Public Shared Function wclShowError(ByVal errorCode As Integer) As Boolean
            If errorCode = WCL_E_SUCCESS Then Return False
            MessageBox.Show("Bluetooth error " & errorCode & ": " & ErrorTexts(errorCode), "Bluetooth")
            Return True
        End Function
    End Class

    Public Class wclUUIDs
        ' Bluetooth SIG Handsfree service class 0x111E on the base UUID.
        Public Shared ReadOnly HandsfreeServiceClass_UUID As New Guid("0000111E-0000-1000-8000-00805F9B34FB")

        Private Sub New()
        End Sub
    End Class

    Public Class wclAPI
        Implements IDisposable

        ' Nothing to load: the radio is the sensors file.
        Public Function Load() As Integer
            Return wclErrors.WCL_E_SUCCESS
        End Function

        Public Function Unload() As Integer
            Return wclErrors.WCL_E_SUCCESS
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ' Any radio object stands for the one radio of the sensors file.
    Public Class wclBluetoothRadio
        Public Sub Assign(ByVal source As wclBluetoothRadio)
        End Sub
    End Class

    Public Class wclBluetoothRadios
        Friend ReadOnly List As New List(Of wclBluetoothRadio)

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As wclBluetoothRadio
            Get
                Return List(index)
            End Get
        End Property
    End Class

    Public Class wclBluetoothDevice
        Private ReadOnly Found As Sensor

        Friend Sub New(ByVal found As Sensor)
            Me.Found = found
        End Sub

        Public ReadOnly Property Address As Long
            Get
                Return Found.Address
            End Get
        End Property

        Public Function GetName(ByVal radio As wclBluetoothRadio, ByRef name As String) As Integer
            name = Found.Name
            Return wclErrors.WCL_E_SUCCESS
        End Function

        ' Succeeds for a sensor switched on and in range.
        Public Function Pair(ByVal radio As wclBluetoothRadio) As Integer
            Return If(SensorInRange(Found.Address) Is Nothing, wclErrors.WCL_E_NOT_IN_RANGE, wclErrors.WCL_E_SUCCESS)
        End Function
    End Class

    Public Class wclBluetoothDevices
        Friend List As New List(Of wclBluetoothDevice)

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As wclBluetoothDevice
            Get
                Return List(index)
            End Get
        End Property

        Public Sub Assign(ByVal source As wclBluetoothDevices)
            List = New List(Of wclBluetoothDevice)(source.List)
        End Sub
    End Class

    Public Delegate Sub wclBluetoothDiscoveryCompleteEventHandler(ByVal sender As Object, ByVal e As wclBluetoothDiscoveryCompleteEventArgs)

    Public Class wclBluetoothDiscoveryCompleteEventArgs
        Inherits EventArgs
        Private ReadOnly FoundRadio As wclBluetoothRadio
        Private ReadOnly FoundDevices As wclBluetoothDevices

        Friend Sub New(ByVal radio As wclBluetoothRadio, ByVal devices As wclBluetoothDevices)
            FoundRadio = radio
            FoundDevices = devices
        End Sub

        Public ReadOnly Property Devices As wclBluetoothDevices
            Get
                Return FoundDevices
            End Get
        End Property

        Public ReadOnly Property Radio As wclBluetoothRadio
            Get
                Return FoundRadio
            End Get
        End Property
    End Class

    Public Class wclBluetoothDiscovery
        Implements IDisposable
        Public Event OnDiscoveryComplete As wclBluetoothDiscoveryCompleteEventHandler

        ' Fills radios with the one radio when the sensors file is there, with none when it is not.
        Public Function EnumRadios(ByVal radios As wclBluetoothRadios) As Integer
            radios.List.Clear()
            If ReadSensors() IsNot Nothing Then radios.List.Add(New wclBluetoothRadio)
            Return wclErrors.WCL_E_SUCCESS
        End Function

        ' Reports every sensor of the file in range through OnDiscoveryComplete before it returns.
        Public Function Discovery(ByVal radio As wclBluetoothRadio) As Integer
            Dim sensors As List(Of Sensor) = ReadSensors()
            If sensors Is Nothing Then Return wclErrors.WCL_E_NO_RADIO
            Dim found As New wclBluetoothDevices
            For Each s As Sensor In sensors
                If s.InRange Then found.List.Add(New wclBluetoothDevice(s))
            Next
            RaiseEvent OnDiscoveryComplete(Me, New wclBluetoothDiscoveryCompleteEventArgs(radio, found))
            Return wclErrors.WCL_E_SUCCESS
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Delegate Sub wclConnectEventHandler(ByVal sender As Object, ByVal e As wclConnectEventArgs)

    Public Class wclConnectEventArgs
        Inherits EventArgs
        Private ReadOnly Code As Integer

        Friend Sub New(ByVal code As Integer)
            Me.Code = code
        End Sub

        Public ReadOnly Property [Error] As Integer
            Get
                Return Code
            End Get
        End Property
    End Class

    Public Class wclBluetoothHandsFreeClient
        ' The client whose sensor's sound goes to the wave-in, Nothing when none.
        Private Shared AudioClient As wclBluetoothHandsFreeClient
        ' The connected sensor, Nothing when not connected.
        Private Linked As Sensor

        Public Property Radio As wclBluetoothRadio
        Public Property Address As Long
        Public Property Service As Guid
        Public Event OnConnect As wclConnectEventHandler
        Public Event OnDisconnect As EventHandler

        ' Connects to the sensor at Address when it is in range; raises OnConnect with the result.
        Public Function Connect() As Integer
            Drop()
            Linked = SensorInRange(Address)
            Dim result As Integer = If(Linked Is Nothing, wclErrors.WCL_E_NOT_IN_RANGE, wclErrors.WCL_E_SUCCESS)
            RaiseEvent OnConnect(Me, New wclConnectEventArgs(result))
            Return result
        End Function

        Public Function Disconnect() As Integer
            If Linked Is Nothing Then Return wclErrors.WCL_E_NOT_CONNECTED
            Drop()
            RaiseEvent OnDisconnect(Me, EventArgs.Empty)
            Return wclErrors.WCL_E_SUCCESS
        End Function

        ' 3 (connected) while the sensor is still switched on and in range, else 0 (disconnected).
        Public ReadOnly Property State As Integer
            Get
                If Linked IsNot Nothing AndAlso SensorInRange(Linked.Address) Is Nothing Then Drop()
                Return If(Linked Is Nothing, 0, 3)
            End Get
        End Property

        ' Routes the sensor's sound to the wave-in of the audio stand-in.
        Public Function ConnectAudio() As Integer
            If State = 0 Then Return wclErrors.WCL_E_NOT_CONNECTED
            AudioClient = Me
            StandIn.AudioRoute.WaveInFile = Linked.Sound
            Return wclErrors.WCL_E_SUCCESS
        End Function

        Public Function DisconnectAudio() As Integer
            If AudioClient IsNot Me Then Return wclErrors.WCL_E_NOT_CONNECTED
            AudioClient = Nothing
            StandIn.AudioRoute.WaveInFile = Nothing
            Return wclErrors.WCL_E_SUCCESS
        End Function

        ' Ends the link, and the audio when it is this client's.
        Private Sub Drop()
            DisconnectAudio()
            Linked = Nothing
        End Sub
    End Class

End Namespace
