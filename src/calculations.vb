Option Explicit On
Imports System.Math
Public Class calculations
    ''' <summary>
    ''' Single precision, so conversions keep only about seven significant digits.
    ''' </summary>
    Const RADS As Single = 57.29577951
    Const DEGS As Single = 0.0174532925

    Public Function CalcDegrees(W As Double) As Double
        CalcDegrees = RADS * (W)
    End Function
    Public Function CalcRadians(X As Double) As Double
        CalcRadians = DEGS * (X)
    End Function
    Public Function RadsToDegrees(pw As Double) As Double
        ' convert radian measure to degrees ( not just fraction thereof)
        RadsToDegrees = RADS * pw
    End Function
    Public Function DegreesToRads(pw As Double) As Double
        ' convert degree measure to radians ( not just fraction thereof)
        DegreesToRads = DEGS * pw
    End Function
    ''' <summary>
    ''' Truncates toward zero: 2.7 gives 2 and -2.7 gives -2.
    ''' </summary>
    Public Function FNI(pw As Double) As Double
        ' FNI  determines the sign and magnitude of a number
        FNI = Sign(pw) * Int(Math.Abs(pw))
    End Function
    Private Function CalcLif(ByVal pW As Double) As Double

        ' ===========================================================================
        '   INT F Function
        ' ===========================================================================
        CalcLif = (Int(pW) - (-1 * Int((Sign(pW) - 1) / 2)))
    End Function
    ''' <summary>
    ''' With pFlag0 = 1, negative fractions truncate toward zero (-2.5 gives -2). With 0 they floor
    ''' (-2.5 gives -3). Positive and whole values always give Int(pW).
    ''' </summary>
    Public Function CalcITG(pW As Double, pFlag0 As Integer) As Double
        ' ===========================================================================
        ' Function E2 ITG
        ' This is used to create MOD= E compare (float and int etc) (nasty bug in lif)
        ' ===========================================================================
        CalcITG = (Int(pW) + (pFlag0 * Sign(pW) * Int((Sign(pW) - 1) / 2)) *
                        Sign(pW - (Int(pW))))
    End Function

    Public Function Log10(pX As Double) As Double

        Log10 = Math.Log10(pX)

    End Function
    ''' <summary>
    ''' Returns radians; input outside -1 to 1 gives NaN.
    ''' </summary>
    Public Function InvSine(pw As Double) As Double
        InvSine = Math.Asin(pw)
    End Function
    Public Function InvCos(pw As Double) As Double
        InvCos = Math.Acos(pw)
    End Function
    Public Sub decimalToHMS(pDec As Double, ByRef pHr As Int32, ByRef pMin As Int32, ByRef pSec As Double)

        'Takes a time as decimal (1.373263 hours) and turns
        '   into hms [1, 22, 23.74]
        '   if negative (-3.986745) only the hours are negative: [-3, 59, 12.28]
        '   NOTE: does NOT work for between -1 and 0


        Dim d1 As Double
        Dim s As Int32

        s = Math.Sign(pDec)
        d1 = Math.Abs(pDec)
        ' 0.00000139 h is about 0.005 s, so truncating to hundredths below rounds to nearest.
        ' Adding it before the split lets 59.997 s carry into the next minute instead of showing
        ' 60.00.
        d1 = d1 + 0.00000139
        pHr = Int(d1)
        d1 = (d1 - pHr) * 60
        pMin = Int(d1)
        pSec = (Int((d1 - pMin) * 6000) / 100)
        pHr = (pHr * s)
    End Sub
    '
    Public Sub HMStoDecimal(pHr As Long, pMin As Long, pSec As Double, ByRef pDec As Double)
        '

        'Takes a time in HH:MM::SS and turns it into decimal hours
        '   if any or all parts are negative (HH or MM or SS)
        '   the result result will be negative
        '   [-4:29:27.98] = -4.49111

        Dim sgn As Integer

        ' Any negative part makes the whole value negative, because a zero hour or minute cannot
        ' carry a sign itself.
        If pHr < 0 Or pMin < 0 Or pSec < 0 Then
            sgn = -1
        Else
            sgn = 1
        End If
        pDec = (((Math.Abs(pSec) / 60) + Math.Abs(pMin)) / 60 + Math.Abs(pHr)) * sgn

    End Sub

End Class
