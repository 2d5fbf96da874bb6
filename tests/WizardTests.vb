Option Strict Off
Option Explicit On

Public Class WizardTests
	''' <summary>
	''' Captions and tooltips that both submenus put on the four buttons, matched index by index
	''' against the array Buttons returns.
	''' </summary>
	Private Shared ReadOnly Models() As String = {"FPS-1031", "FPS-1032", "FPS-1033", "WPS-1133"}
	Private Const QIG As String = "QIG\FPS-1031_32_33_WPS-1133_QIG_1.1.pdf"
	''' <summary>
	''' Split with no delimiter cuts at spaces, so these paths must hold none; entry i is the manual
	''' of Models(i).
	''' </summary>
	Private Const Manuals As String = "Manual\FPS-1031_UM_V1.2.pdf Manual\FPS-1032_UM_V1.2.pdf Manual\FPS-1033_UM_V1.1.pdf Manual\WPS-1133_UM_V1.1.pdf"

	Private Shared Function Buttons(ByVal w As wizard) As Button()
		Return New Button() {w.Command1, w.Command2, w.Command3, w.Command4}
	End Function

	''' <summary>
	''' A submenu shows only the Label5 back link; Label3 and Label4, which elsewhere explore the CD
	''' and exit, stay hidden.
	''' </summary>
	Private Shared Sub AssertSubmenu(ByVal w As wizard, ByVal Title As String)
		Assert.Equal(Title, w.Label2.Text)
		Assert.Equal(Models, Buttons(w).Select(Function(b) b.Text).ToArray())
		Assert.Equal(Models, Buttons(w).Select(Function(b) w.ToolTip1.GetToolTip(b)).ToArray())
		Assert.True(w.Label5.Visible)
		Assert.False(w.Label3.Visible)
		Assert.False(w.Label4.Visible)
	End Sub

	<Fact>
	Public Sub StartOpensTheWizardWithThePathsOfTheWindowsDirectory()
		Dim c As New Cd()
		' Set after New Cd, which clears this variable, and before Start, whose run derives the
		' drive and install path from it.
		Environment.SetEnvironmentVariable("WIZARD_WINDIR", "D:\WinNT")
		c.Start(Sub(w)
			Assert.True(w.Visible)
			Assert.Equal(New String() {"wizard"}, Application.OpenForms.Cast(Of Form).Select(Function(f) f.Name).ToArray())
			Assert.Equal("D:\WinNT", strWinPath)
			Assert.Equal("D:\", strDisk)
			Assert.Equal("D:\Program Files\Network Print Monitor\", strInstallPath)
		End Sub)
	End Sub

	<Fact>
	Public Sub QuickGuideOpensTheQuickGuideFromEachModel()
		Dim c As New Cd()
		c.Add(QIG)
		c.Start(Sub(w)
			Cd.Raise(w.Command1, "OnClick")
			AssertSubmenu(w, "Quick Guide")
			For Each b In Buttons(w)
				Cd.Raise(b, "OnClick")
			Next
		End Sub)
		' All four models share one Quick Guide PDF, so the four lines are equal and their order
		' does not matter.
		Assert.Equal(Enumerable.Repeat("opener QIG/FPS-1031_32_33_WPS-1133_QIG_1.1.pdf", 4), c.Ran(4))
	End Sub

	<Fact>
	Public Sub UserManualOpensEachModelsManual()
		Dim c As New Cd()
		For Each m In Split(Manuals)
			c.Add(m)
		Next
		c.Start(Sub(w)
			Cd.Raise(w.Command2, "OnClick")
			AssertSubmenu(w, "User Manual")
			For Each b In Buttons(w)
				Cd.Raise(b, "OnClick")
				' IndexOf gives 0 to 3, so this waits for one more line after each click, keeping
				' the log in button order for the comparison below.
				c.Ran(Array.IndexOf(Buttons(w), b) + 1)
			Next
		End Sub)
		Assert.Equal(Split(Manuals).Select(Function(m) "opener " & Replace(m, "\", "/")), c.Ran(4))
	End Sub

	<Fact>
	Public Sub BackRestoresTheTopLevelAndClearsTheMenuFlags()
		Dim c As New Cd()
		c.Add(QIG)
		c.Add("Manual\FPS-1031_UM_V1.2.pdf")
		c.Start(Sub(w)
			Cd.Raise(w.Command1, "OnClick")
			Cd.Raise(w.Label5, "OnClick")
			Assert.Equal("RalleLin Print Server", w.Label2.Text)
			Assert.Equal({"Quick Guide", "User Manual", "Install Adobe Reader", "Utility"}, Buttons(w).Select(Function(b) b.Text).ToArray())
			Assert.Equal({"Quick Installation Guide", "User Manual in PDF Format", "Install Adobe Reader", "Utility Installation"}, Buttons(w).Select(Function(b) w.ToolTip1.GetToolTip(b)).ToArray())
			Assert.True(w.Label3.Visible And w.Label4.Visible)
			Assert.False(w.Label5.Visible)
			' The Quick Guide flag is gone: the User Manual submenu opens a manual.
			Cd.Raise(w.Command2, "OnClick")
			Cd.Raise(w.Command1, "OnClick")
		End Sub)
		' The Quick Guide PDF is also on the CD, so a leftover flag would log its line instead of
		' this one.
		Assert.Equal({"opener Manual/FPS-1031_UM_V1.2.pdf"}, c.Ran(1))
	End Sub

	<Fact>
	Public Sub InstallAdobeReaderStartsTheInstaller()
		Dim c As New Cd()
		c.Program("Adobe\AdbeRdr910_en_US_Std.exe")
		' The installer is started as a program, not through the opener, so its log line is just
		' its own name.
		c.Start(Sub(w) Cd.Raise(w.Command3, "OnClick"))
		Assert.Equal({"Adobe/AdbeRdr910_en_US_Std.exe"}, c.Ran(1))
	End Sub

	<Fact>
	Public Sub UtilityOnVistaOrXpX64StartsSetup2()
		For Each WinVer In {"2.6.2.9200", "2.5.2.3790"}
			Dim c As New Cd(WinVer)
			c.Program("Setup2\Setup.exe")
			c.Program("Setup\Setup.exe")
			' Both Setup folders are on the CD, so the log shows which one the version led to.
			c.Start(Sub(w) Cd.Raise(w.Command4, "OnClick"))
			Assert.Equal({"Setup2/Setup.exe"}, c.Ran(1))
		Next
	End Sub

	<Fact>
	Public Sub UtilityWithNoDriverStartsSetup()
		Dim c As New Cd("2.5.1.2600")
		c.Program("Setup\Setup.exe")
		c.Start(Sub(w) Cd.Raise(w.Command4, "OnClick"))
		Assert.Equal({"Setup/Setup.exe"}, c.Ran(1))
	End Sub

	''' <summary>
	''' On Unix, Path.Combine treats C: as a plain folder name, so Cd.Add builds this tree under the
	''' CD root.
	''' </summary>
	Private Const InstallPath As String = "C:\Program Files\Network Print Monitor\"

	<Fact>
	Public Sub UtilityWithAnOlderDriverUninstallsItThenStartsSetup()
		Dim c As New Cd("2.5.1.2600")
		Dim Driver As String = c.Add(InstallPath & "Driver.DLL")
		' Per these tests, a Version of 55 counts as an older driver and 56 as the current one.
		c.Add(InstallPath & "Version", "55")
		' The uninstall log names the driver file; the IsUninst.exe stub placed in C:/Windows is
		' expected to delete both that file and the log.
		Dim Log As String = c.Add(InstallPath & "Uninst.isu", InstallPath & "Driver.DLL" & vbCrLf)
		c.Program("Setup\Setup.exe")
		Directory.CreateDirectory(Path.Combine(c.Root, "C:/Windows"))
		File.Copy(Path.Combine(Cd.Stubs, "IsUninst.exe"), Path.Combine(c.Root, "C:/Windows/IsUninst.exe"))
		c.Start(Sub(w) Cd.Raise(w.Command4, "OnClick"))
		Assert.False(File.Exists(Driver))
		Assert.False(File.Exists(Log))
		Assert.Equal({"Setup/Setup.exe"}, c.Ran(1))
	End Sub

	<Fact>
	Public Sub UtilityWithTheCurrentDriverStartsTheInstalledWizard()
		Dim c As New Cd("2.5.1.2600")
		c.Add(InstallPath & "Driver.DLL")
		c.Add(InstallPath & "Version", "56")
		c.Program(InstallPath & "PSWizard.exe")
		c.Program("Setup\Setup.exe")
		c.Start(Sub(w) Cd.Raise(w.Command4, "OnClick"))
		Assert.Equal({"C:/Program Files/Network Print Monitor/PSWizard.exe"}, c.Ran(1))
	End Sub

	<Fact>
	Public Sub UtilityCountsADriverWithoutVersionAsOld()
		Dim c As New Cd("2.5.1.2600")
		c.Add(InstallPath & "Driver.DLL")
		c.Program(InstallPath & "PSWizard.exe")
		c.Program("Setup\Setup.exe")
		c.Start(Sub(w)
			' As a check of a current driver before would leave it.
			iFileVersion = VERSION_NUMBER
			' Start set iFileVersion to 0 before Main, so this value is in force only from here;
			' Setup still runs, so a Driver.DLL without Version counts as old regardless.
			Cd.Raise(w.Command4, "OnClick")
		End Sub)
		Assert.Equal({"Setup/Setup.exe"}, c.Ran(1))
	End Sub

	<Fact>
	Public Sub ExploreTheCdOpensTheWorkingFolder()
		Dim c As New Cd()
		c.Start(Sub(w) Cd.Raise(w.Label3, "OnClick"))
		' The opener gets the working folder as the relative path ./ rather than the CD root's
		' full path.
		Assert.Equal({"opener ./"}, c.Ran(1))
	End Sub

	<Fact>
	Public Sub ExitClosesTheWizard()
		Dim c As New Cd()
		c.Start(Sub(w)
			Cd.Raise(w.Label4, "OnClick")
			Assert.True(w.IsDisposed)
		End Sub)
	End Sub

	<Fact>
	Public Sub LinksLightUpUnderTheMouse()
		Dim c As New Cd()
		c.Start(Sub(w)
			For Each Link In {w.Label3, w.Label4, w.Label5}
				' Raise calls Control's protected OnMouseMove and OnMouseLeave, as a pointer
				' resting at (1, 1) with no button and then leaving would.
				Cd.Raise(Link, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0))
				Assert.Equal(Color.LightSteelBlue, Link.BackColor)
				Cd.Raise(Link, "OnMouseLeave")
				Assert.Equal(Color.Transparent, Link.BackColor)
			Next
		End Sub)
	End Sub
End Class
