' Declares managed types for libZPlay interop: a callback delegate signature and integer-backed
' enums for BPM detection, FFT graph style, scale, minimum graph size and window function. Each
' enum is declared As Integer so its values are 32-bit integers. Unnumbered members count up from
' the previous value or from 0, so reordering them changes the numbers they carry.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Namespace libZPlay
    ''' <summary>
    ''' The parameter order and types here define how a callback receives its object handle,
    ''' user_data, message code and two message-specific parameters.
    ''' </summary>
    Public Delegate Function TCallbackFunc(ByVal objptr As UInteger _
                                           , ByVal user_data As Integer _
                                           , ByVal msg As TCallbackMessage _
                                           , ByVal param1 As UInteger _
                                           , ByVal param2 As UInteger) As Integer

    Public Enum TBPMDetectionMethod As Integer
        ''' <summary>
        ''' dmPeaks is 0 and dmAutoCorrelation is 1.
        ''' </summary>
        dmPeaks
        dmAutoCorrelation
    End Enum

    Public Enum TFFTGraphType As Integer
        ''' <summary>
        ''' Values run from 0 to 6 in declaration order, ending with gtSpectrum at 6.
        ''' </summary>
        gtLinesLeftOnTop
        gtLinesRightOnTop
        gtAreaLeftOnTop
        gtAreaRightOnTop
        gtBarsLeftOnTop
        gtBarsRightOnTop
        gtSpectrum
    End Enum

    Public Enum TFFTGraphHorizontalScale As Integer
        ''' <summary>
        ''' gsLogarithmic is 0, so it is what an unassigned variable of this type holds.
        ''' </summary>
        gsLogarithmic               ' logarithmic scale
        gsLinear                    ' linear scale
    End Enum

    Public Enum TFFTGraphSize As Integer
        ''' <summary>
        ''' The minimum width works out to 100 and the minimum height is 60.
        ''' </summary>
        FFTGraphMinWidth = (50 * 2)
        FFTGraphMinHeight = 60
    End Enum

    Public Enum TFFTWindow As Integer
        ''' <summary>
        ''' Starting at 1 shifts the rest, so fwHamming is 2 and fwFlatTop is 14, while 0 names no
        ''' window.
        ''' </summary>
        fwRectangular = 1               ' Rectangular window (no window)
        fwHamming                       ' Hamming Window
        fwHann                          ' Hann Window
        fwCosine                        ' Cosine Window
        fwLanczos                       ' Lanczos Window
        fwBartlett                      ' Bartlett Window
        fwTriangular                    ' Triangular Window
        fwGauss                         ' Gauss Window
        fwBartlettHann                  ' Bartlett-Hann Window
        fwBlackman                      ' Blackman Window
        fwNuttall                       ' Nuttall Window
        fwBlackmanHarris                ' Blackman-Harris Window
        fwBlackmanNuttall               ' Blackman-Nuttall Window
        fwFlatTop                       ' Flat-top Window
    End Enum

End Namespace
