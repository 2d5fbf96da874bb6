Option Strict Off
Option Explicit On
' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which Mono
' lacks: the two members that src/wizard.vb calls, from the screen's real resolution.
Namespace Global.Microsoft.VisualBasic.Compatibility
	Module VB6
		Public Function PixelsToTwipsX(ByVal X As Double) As Double
			Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
				PixelsToTwipsX = X * 1440 / g.DpiX
			End Using
		End Function

		Public Function PixelsToTwipsY(ByVal Y As Double) As Double
			Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
				PixelsToTwipsY = Y * 1440 / g.DpiY
			End Using
		End Function
	End Module
End Namespace
