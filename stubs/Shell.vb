Option Strict Off
Option Explicit On
' Stand-in for Visual Basic's Shell, which under Mono takes no Windows command line: it reads one as
' Windows does, with backslashes as folder separators and paths relative to the working folder.
Module WindowsShell
	Public Function Shell(ByVal PathName As String, ByVal Style As AppWinStyle) As Integer
		Dim iEnd As Integer
		Dim strProgram As String
		Dim Info As System.Diagnostics.ProcessStartInfo
		PathName = Replace(PathName, "\", "/")
		' An unquoted program path with spaces ends at the first space before which a file is named.
		iEnd = InStr(PathName & " ", " ")
		Do While iEnd <= Len(PathName) And Not System.IO.File.Exists(Left(PathName, iEnd - 1))
			iEnd = InStr(iEnd + 1, PathName & " ", " ")
		Loop
		If Not System.IO.File.Exists(Left(PathName, iEnd - 1)) Then iEnd = InStr(PathName & " ", " ")
		' A bare name is looked up on PATH.
		strProgram = Left(PathName, iEnd - 1)
		If InStr(strProgram, "/") Then strProgram = System.IO.Path.GetFullPath(strProgram)
		Info = New System.Diagnostics.ProcessStartInfo(strProgram, Mid(PathName, iEnd + 1))
		Info.UseShellExecute = False
		Try
			Shell = System.Diagnostics.Process.Start(Info).Id
		Catch ex As System.ComponentModel.Win32Exception
			Throw New System.IO.FileNotFoundException(ex.Message, strProgram)
		End Try
	End Function
End Module
