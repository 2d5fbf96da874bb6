Option Strict Off
Option Explicit On
Imports System.Reflection
Imports System.Runtime.ExceptionServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A CD's root folder for one test, made the working folder, in which the program's own start runs.
''' Its programs and the opener are scripts that write one line each to the log "ran".
''' </summary>
Friend Class Cd
	Public Root As String
	Public Shared ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))

	Public Sub New(Optional ByVal WinVer As String = "2.6.2.9200")
		Root = Path.Combine(Path.GetTempPath(), "cd-" & Guid.NewGuid().ToString("N"))
		Directory.CreateDirectory(Root)
		Directory.SetCurrentDirectory(Root)
		Environment.SetEnvironmentVariable("WIZARD_WINVER", WinVer)
		Environment.SetEnvironmentVariable("WIZARD_WINDIR", Nothing)
		Environment.SetEnvironmentVariable("WIZARD_OPENER", Program("opener"))
		If InStr(Environ("PATH"), Stubs) = 0 Then Environment.SetEnvironmentVariable("PATH", Stubs & ":" & Environ("PATH"))
	End Sub

	''' <summary>Writes a file of the CD, with folders as in Windows.</summary>
	Public Function Add(ByVal Name As String, Optional ByVal Text As String = "") As String
		Add = Path.Combine(Root, Replace(Name, "\", "/"))
		Directory.CreateDirectory(Path.GetDirectoryName(Add))
		File.WriteAllText(Add, Text)
	End Function

	''' <summary>A program of the CD that logs its name, as Windows writes it but with slashes, and its arguments when it runs.</summary>
	Public Function Program(ByVal Name As String) As String
		Program = Add(Name, "#!/bin/sh" & vbLf & "echo '" & Replace(Name, "\", "/") & "' ""$@"" >> '" & Root & "/ran'" & vbLf)
		Process.Start("chmod", "+x """ & Program & """").WaitForExit()
	End Function

	''' <summary>The lines of the log once it holds Count of them, within ten seconds.</summary>
	Public Function Ran(ByVal Count As Integer) As String()
		Dim Log As String = Path.Combine(Root, "ran")
		Dim Started As Date = Now
		Do While DateDiff(DateInterval.Second, Started, Now) < 10
			If File.Exists(Log) AndAlso File.ReadAllLines(Log).Length >= Count Then Exit Do
			Threading.Thread.Sleep(50)
		Loop
		Ran = If(File.Exists(Log), File.ReadAllLines(Log), New String() {})
	End Function

	''' <summary>
	''' Runs the start with Args and hands Job the wizard once its window is up, then closes every
	''' window, which ends the start.
	''' </summary>
	Public Sub Start(ByVal Job As Action(Of wizard), ParamArray Args() As String)
		Dim Failure As Exception = Nothing
		Dim OnIdle As EventHandler = Nothing
		OnIdle = Sub(sender, e)
			RemoveHandler Application.Idle, OnIdle
			Try
				Job(Application.OpenForms.OfType(Of wizard).Single())
			Catch ex As Exception
				Failure = ex
			End Try
			For Each Window As Form In Application.OpenForms.Cast(Of Form).ToArray()
				Window.Close()
			Next
		End Sub
		AddHandler Application.Idle, OnIdle
		' As in a new process, no driver version has been read yet.
		iFileVersion = 0
		Main(Args)
		If Failure IsNot Nothing Then ExceptionDispatchInfo.Capture(Failure).Throw()
	End Sub

	''' <summary>Raises a control's event as a click or a mouse move would, e.g. "OnClick".</summary>
	Public Shared Sub Raise(ByVal Target As Control, ByVal Handler As String, Optional ByVal Args As EventArgs = Nothing)
		GetType(Control).GetMethod(Handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, New Object() {If(Args, EventArgs.Empty)})
	End Sub
End Class
