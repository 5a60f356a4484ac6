''' <summary>
''' Replacement for the VB6 compatibility library's twips conversions, at the screen's resolution.
''' </summary>
Public Module Support
    Private Function TwipsPerPixel(ByVal horizontal As Boolean) As Double
        Using screen As Graphics = Graphics.FromHwnd(IntPtr.Zero)
            Return 1440 / If(horizontal, screen.DpiX, screen.DpiY)
        End Using
    End Function

    Public Function PixelsToTwipsX(ByVal x As Double) As Double
        Return x * TwipsPerPixel(True)
    End Function

    Public Function PixelsToTwipsY(ByVal y As Double) As Double
        Return y * TwipsPerPixel(False)
    End Function

    Public Function TwipsToPixelsX(ByVal x As Double) As Double
        Return x / TwipsPerPixel(True)
    End Function

    Public Function TwipsToPixelsY(ByVal y As Double) As Double
        Return y / TwipsPerPixel(False)
    End Function
End Module
