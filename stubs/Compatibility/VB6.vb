' Stand-in for the twips conversions of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility),
' which Mono does not have. Written from the calls in src/syvatorMobule.vb: Compatibility.VB6.TwipsToPixelsX/Y.
Imports System.Drawing

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Twips

        ''' <summary>1440 twips make an inch, at the screen's horizontal resolution.</summary>
        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return X * g.DpiX / 1440
            End Using
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return Y * g.DpiY / 1440
            End Using
        End Function

    End Module

End Namespace
