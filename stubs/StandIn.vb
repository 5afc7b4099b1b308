' Stand-in glue: what the Bluetooth stand-in (wcl) hands to the audio stand-in (libZPlay).
Namespace StandIn
    Friend Module AudioRoute
        ' WAV file of the sensor whose audio ConnectAudio routed to the wave-in; Nothing when none.
        Friend WaveInFile As String
    End Module
End Namespace
