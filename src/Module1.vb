Option Strict Off
Option Explicit On
Module Module1
	''' <summary>
	''' Field order and sizes mirror the Win32 OSVERSIONINFO layout: five 4-byte integers plus 128
	''' ANSI chars, 20 + 128 = 148 bytes, the size getVersion sets.
	''' </summary>
	Public Structure OSVERSIONINFO
		Dim dwOSVersionInfoSize As Integer
		Dim dwMajorVersion As Integer
		Dim dwMinorVersion As Integer
		Dim dwBuildNumber As Integer
		Dim dwPlatformId As Integer
		<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=128), VBFixedString(128)> Dim szCSDVersion() As Char
	End Structure
	
	''' <summary>
	''' The ANSI entry point is used, so strings are marshalled as ANSI; a return above 32 means the
	''' shell accepted the request.
	''' </summary>
	Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
	
    Public Declare Function GetUserDefaultLangID Lib "kernel32" () As Short

    Public Declare Function VerLanguageName Lib "kernel32" Alias "VerLanguageNameA" (ByVal wLang As Integer, ByVal szLang As String, ByVal nSize As Integer) As Integer

    Public Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer

    Public Declare Function GetVersionExA Lib "kernel32" (ByRef lpVersionInformation As OSVERSIONINFO) As Short

    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Public Const MAX_PATH As Short = 260
    Public Const SW_SHOWNORMAL As Short = 1
	
	Public strWinPath As String
	Public strDisk As String
	Public strInstallPath As String
	Public strFileName As String
	Public strAllName As String
	Public strVersionAllName As String
	Public strUninstallAllName As String
	Public strUninstallLogAllName As String
	Public strUnInstallCommand As String
	
	Public iLanguage As Short
	Public iFileVersion As Short
	
	Public Const PROGRAM_DIRECTORY_ENGLISH As String = "Program Files"
	Public Const Generic_DIRECTORY As String = "Network Print Monitor"
	Public Const Generic_DRIVER_FILENAME As String = "Driver.DLL"
	Public Const Generic_WIZARD_FILENAME As String = "PSWizard.exe"
	Public Const Generic_WIZARDLPR_FILENAME As String = "PSWizard-LPR.exe"
	Public Const Generic_LOADER_FILENAME As String = "Loader.dll"
	Public Const Generic_UNINST_FILENAME As String = "Uninst.isu"
	Public Const UNINSTALL_FILENAME As String = "IsUninst.exe"
	Public Const VERSION_FILENAME As String = "Version"
	Public Const VERSION_NUMBER As Short = 56
	
	Public bFileExists As Boolean
	Public bVersionFileExists As Boolean
	Public bUninstallFileExists As Boolean
	Public bUninstallLogFileExists As Boolean
	
	
	''' <summary>
	''' Returns -1 when Dir finds a match and 0 when it finds none or raises an error, so callers
	''' can test it as a VB Boolean.
	''' </summary>
	Public Function FileExists(ByRef filename As String) As Short
		On Error Resume Next
		FileExists = Len(Dir(filename, FileAttribute.Normal))
		If Err.Number Or (FileExists = 0) Then
			FileExists = 0
		Else
			FileExists = -1
		End If
	End Function
	
	Public Function GetWinPath() As Object
		Dim strWP As String
		Dim lpsWP As Integer
		' The buffer is pre-filled with nulls and the API writes into it; the first null ends the
		' path, e.g. "C:\Windows" returns 10 and Left keeps 10 characters.
		strWP = New String(Chr(0), MAX_PATH)
		lpsWP = GetWindowsDirectory(strWP, MAX_PATH)
		If lpsWP Then
			GetWinPath = Left(strWP, InStr(strWP, vbNullChar) - 1)
		Else
			GetWinPath = ""
		End If
	End Function
	
	''' <summary>
	''' File number 1 is fixed, so it must not already be open when this runs; a missing file raises
	''' an error to the caller, as does an empty or non-numeric one, which is closed first.
	''' </summary>
	Public Function GetFileVersion(ByRef filename As String) As Short
		Dim Rstr As Short
		
        FileOpen(1, filename, OpenMode.Input)
		Try
			Input(1, Rstr) 'filename need to close
		Finally
			FileClose(1)
		End Try
		GetFileVersion = Rstr
	End Function
	
	Public Function getVersion() As String
		'Returns OS version in a string
		Dim OSInfo As OSVERSIONINFO
		
		'Set the structure size
		OSInfo.dwOSVersionInfoSize = 148
		'Create a string as a buffer
		OSInfo.szCSDVersion = Space(128)
		'Get the OS version
		GetVersionExA(OSInfo)
		' Any platform and version pair not listed leaves the result as Nothing.
		Select Case OSInfo.dwPlatformId
			'Windows 95/98/ME
			Case 1
				If OSInfo.dwMinorVersion = 0 Then
					getVersion = "Windows 95"
				ElseIf OSInfo.dwMinorVersion = 10 Then 
                    getVersion = "Windows 98"
				ElseIf OSInfo.dwMinorVersion = 90 Then
					getVersion = "Windows ME"
				End If
				'Windows NT/2000
			Case 2
				If OSInfo.dwMajorVersion = 3 Then
					getVersion = "Windows NT 3.51"
				ElseIf OSInfo.dwMajorVersion = 4 Then 
					getVersion = "Windows NT 4.0"
				ElseIf OSInfo.dwMajorVersion = 5 Then 
                    If OSInfo.dwMinorVersion = 1 Then
                        getVersion = "Windows XP"
                    ElseIf OSInfo.dwMinorVersion = 2 Then
                        getVersion = "Windows XP x64"
                    Else
                        getVersion = "Windows 2000"
                    End If
				ElseIf OSInfo.dwMajorVersion >= 6 Then 
					getVersion = "Windows Vista or higher"
				End If
			Case Else
				getVersion = "Failed"
		End Select
	End Function
	''' <summary>
	''' The start: the Windows directory, its drive and the driver's folder there, then the wizard as
	''' the main window; the argument manual opens the wired-model screen beside it.
	''' </summary>
	Public Sub Main(ByVal CmdArgs() As String)
		strWinPath = GetWinPath()
		strDisk = Left(strWinPath, 3)
		strInstallPath = strDisk & PROGRAM_DIRECTORY_ENGLISH & "\" & Generic_DIRECTORY & "\"
		If UBound(CmdArgs) >= 0 AndAlso CmdArgs(0) = "manual" Then manual.Show()
		System.Windows.Forms.Application.Run(wizard)
	End Sub
End Module
