' Runs a launcher form whose four buttons switch between a main menu and a per-model document
' list. The button captions and the isQuickGuide and isUserManual flags together decide what each
' click does. Command1 and Command2 enter list mode, Label5 restores the menu captions and clears
' both flags, and in list mode each button opens a PDF through ShellExecute. The install path
' checks files under strInstallPath and strWinPath and stores the results in the shared existence
' flags and iFileVersion. It then either starts Setup2, runs an uninstall followed by Setup, or
' starts the installed PSWizard.exe.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class wizard
	Inherits System.Windows.Forms.Form
	Dim whereami As Short
	Dim iSetupwizardhelp As Integer
	''' <summary>
	''' Set to 1 when Command1 enters list mode; while it is 1, every model button opens the shared
	''' quick-guide PDF. Only Load and Label5 clear it.
	''' </summary>
	Dim isQuickGuide As Integer
	''' <summary>
	''' Set to 1 when Command2 enters list mode; while it is 1, each model button opens its own
	''' manual PDF.
	''' </summary>
	Dim isUserManual As Integer
	''' <summary>
	''' Returns 0 when the cursor file cannot be loaded, which the MouseUp handler checks.
	''' </summary>
	Private Declare Function LoadCursorFromFile Lib "user32"  Alias "LoadCursorFromFileA"(ByVal lpFileName As String) As Integer
	''' <summary>
	''' Returns the handle of the previous cursor, which is kept so it can be restored after setup
	''' is launched.
	''' </summary>
	Private Declare Function SetCursor Lib "user32"  (ByVal hCursor As Integer) As Integer
	''' <summary>
	''' Blocks the calling UI thread for the given number of milliseconds, and no window messages
	''' are processed while it waits.
	''' </summary>
	Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
	''' <summary>
	''' Starts in main-menu state: the Explorer and close labels are shown, the back label is
	''' hidden, and both document flags are cleared.
	''' </summary>
	Private Sub wizard_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        iSetupwizardhelp = 0
		Label3.Visible = True
		Label4.Visible = True
		Label5.Visible = False
		isQuickGuide = 0
		isUserManual = 0

	End Sub
	Private Sub imgExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Me.Close()


    End Sub

    Private Sub imgSetupWizard_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) 
        ' Mouse coordinates are converted to twips so the hit test below can use twip bounds.
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim hCursor As Integer
        Dim hOldCursor As Integer
        ' The relative path resolves against the current working directory.
        hCursor = LoadCursorFromFile("setup\images\hourglas.ani")
        ' If the animated cursor cannot be loaded, End terminates the whole application
        ' immediately.
        If hCursor = 0 Then
            End
        End If
        ' Only a release inside the top-left 1965 by 465 twip area starts setup; at 15 twips per
        ' pixel (96 DPI) that is 131 by 31 pixels.
        If X >= 0 And X <= 1965 And (Y >= 0 And Y <= 465) Then

            hOldCursor = SetCursor(hCursor)

            ' These flags and paths are module-level and shared with Command4_Click, which repeats
            ' the same checks.
            bFileExists = False
            bVersionFileExists = False
            bUninstallFileExists = False
            strFileName = "Driver.DLL"
            strAllName = strInstallPath & strFileName
            strVersionAllName = strInstallPath & "Version"
            strUninstallAllName = strWinPath & "\IsUninst.exe"
            strUninstallLogAllName = strInstallPath & "Uninst.isu"

            If FileExists(strAllName) Then
                bFileExists = True
            Else
                bFileExists = False
            End If

            If FileExists(strVersionAllName) Then
                bVersionFileExists = True
            Else
                bVersionFileExists = False
            End If

            If FileExists(strUninstallAllName) Then
                bUninstallFileExists = True
            Else
                bUninstallFileExists = False
            End If

            If FileExists(strUninstallLogAllName) Then
                bUninstallLogFileExists = True
            Else
                bUninstallLogFileExists = False
            End If

            ' iFileVersion is only updated when Driver.DLL exists; otherwise it keeps its previous
            ' value for the comparison below. A missing Version file forces 0, so it differs from
            ' any nonzero VERSION_NUMBER and leads to reinstall.
            If bFileExists = True Then
                If bVersionFileExists = True Then
                    iFileVersion = GetFileVersion(strVersionAllName)
                Else
                    iFileVersion = &H0
                End If
            End If

            ' Both getVersion calls run because Or does not short-circuit. Either match sends the
            ' user to the Setup2 installer and skips all version handling.
            If getVersion() = "Windows Vista or higher" Or getVersion() = "Windows XP x64" Then
                ShellExecute(Me.Handle.ToInt32, "open", "Setup2\Setup.exe", "", "", SW_SHOWNORMAL)
            Else
                ' Any installed version other than VERSION_NUMBER goes through uninstall and
                ' reinstall. A matching version only starts the installed PSWizard.exe.
                If iFileVersion <> VERSION_NUMBER Then
                    If bUninstallFileExists And bUninstallLogFileExists Then
                        ' Builds <winpath>\IsUninst.exe -a -f"<install>Uninst.isu"
                        ' -c"<install>Loader.dll". Each """" inserts one double quote, so install
                        ' paths containing spaces stay single arguments.
                        strUnInstallCommand = strWinPath & "\IsUninst.exe -a -f" & """" & strInstallPath & "Uninst.isu" & """" & " -c" & """" & strInstallPath & "Loader.dll" & """"

                        Shell(strUnInstallCommand, AppWinStyle.NormalFocus)
                        ' Shell returns without waiting, so this loop polls until the uninstaller
                        ' has removed Driver.DLL and pumps messages to keep the form responsive.
                        Do While FileExists(strAllName)
                            System.Windows.Forms.Application.DoEvents()
                        Loop
                        ' Blocks the UI for another 15 seconds after the driver file disappears,
                        ' before Setup\Setup.exe is started.
                        Sleep(15000)
                    Else
                        Sleep(1000)
                    End If
                    Shell("Setup\Setup.exe", AppWinStyle.NormalFocus)
                    ' The cursor saved before launching is restored in both version branches.
                    SetCursor(hOldCursor)
                Else
                    Shell(strInstallPath & "PSWizard.exe", AppWinStyle.NormalFocus)
                    SetCursor(hOldCursor)
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts as a mode switch while captioned Quick Guide, and as the first model's document opener
    ''' once the captions change. Example: the first click sets isQuickGuide to 1 and relabels the
    ''' buttons; the second click sees the new caption, takes the Else branch and opens the
    ''' quick-guide PDF.
    ''' </summary>
    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        If Command1.Text = "Quick Guide" Then
            isQuickGuide = 1
            Label2.Text = "Quick Guide"
            Command1.Text = "FPS-1031"
            Me.ToolTip1.SetToolTip(Command1, "FPS-1031")
            Command2.Text = "FPS-1032"
            Me.ToolTip1.SetToolTip(Command2, "FPS-1032")
            Command3.Text = "FPS-1033"
            Me.ToolTip1.SetToolTip(Command3, "FPS-1033")
            Command4.Text = "WPS-1133"
            Me.ToolTip1.SetToolTip(Command4, "WPS-1133")
            Label3.Visible = False
            Label4.Visible = False
            Label5.Visible = True
        Else
            ' In list mode all four models share one quick-guide PDF, while the user manuals are
            ' per model.
            If isQuickGuide = 1 Then
                ShellExecute(Me.Handle.ToInt32, "open", "QIG\FPS-1031_32_33_WPS-1133_QIG_1.1.pdf", "", "", SW_SHOWNORMAL)
            ElseIf isUserManual = 1 Then
                ShellExecute(Me.Handle.ToInt32, "open", "Manual\FPS-1031_UM_V1.2.pdf", "", "", SW_SHOWNORMAL)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirrors Command1_Click but enters user-manual mode; a click in list mode opens the second
    ''' model's manual.
    ''' </summary>
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        If Command2.Text = "User Manual" Then
            isUserManual = 1
            Label2.Text = "User Manual"
            Command1.Text = "FPS-1031"
            Me.ToolTip1.SetToolTip(Command1, "FPS-1031")
            Command2.Text = "FPS-1032"
            Me.ToolTip1.SetToolTip(Command2, "FPS-1032")
            Command3.Text = "FPS-1033"
            Me.ToolTip1.SetToolTip(Command3, "FPS-1033")
            Command4.Text = "WPS-1133"
            Me.ToolTip1.SetToolTip(Command4, "WPS-1133")
            Label3.Visible = False
            Label4.Visible = False
            Label5.Visible = True
        Else
            If isQuickGuide = 1 Then
                ShellExecute(Me.Handle.ToInt32, "open", "QIG\FPS-1031_32_33_WPS-1133_QIG_1.1.pdf", "", "", SW_SHOWNORMAL)
            ElseIf isUserManual = 1 Then
                ShellExecute(Me.Handle.ToInt32, "open", "Manual\FPS-1032_UM_V1.2.pdf", "", "", SW_SHOWNORMAL)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Command3 never changes the mode. With the model caption it opens the document for the
    ''' current flag; otherwise it runs the bundled reader installer.
    ''' </summary>
    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        If Command3.Text = "FPS-1033" Then
            If isQuickGuide = 1 Then
                ShellExecute(Me.Handle.ToInt32, "open", "QIG\FPS-1031_32_33_WPS-1133_QIG_1.1.pdf", "", "", SW_SHOWNORMAL)
            ElseIf isUserManual = 1 Then
                ShellExecute(Me.Handle.ToInt32, "open", "Manual\FPS-1033_UM_V1.1.pdf", "", "", SW_SHOWNORMAL)
            End If
        Else
            ShellExecute(Me.Handle.ToInt32, "open", "Adobe\AdbeRdr910_en_US_Std.exe", "", "", SW_SHOWNORMAL)
        End If
    End Sub

    ''' <summary>
    ''' With the model caption it opens the current document. Otherwise it runs the same install
    ''' checks and launch choice as imgSetupWizard_MouseUp, without changing the cursor.
    ''' </summary>
    Private Sub Command4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command4.Click
        Dim X As Object
        Dim Y As Object
        If Command4.Text = "WPS-1133" Then
            If isQuickGuide = 1 Then
                ShellExecute(Me.Handle.ToInt32, "open", "QIG\FPS-1031_32_33_WPS-1133_QIG_1.1.pdf", "", "", SW_SHOWNORMAL)
            ElseIf isUserManual = 1 Then
                ShellExecute(Me.Handle.ToInt32, "open", "Manual\WPS-1133_UM_V1.1.pdf", "", "", SW_SHOWNORMAL)
            End If
        ElseIf X >= 0 And X <= 1845 And (Y >= 0 And Y <= 345) Then
            ' The flags are reset before the checks so results from an earlier run do not carry
            ' over.
            bFileExists = False
            bVersionFileExists = False
            bUninstallFileExists = False
            strFileName = "Driver.DLL"
            strAllName = strInstallPath & strFileName
            strVersionAllName = strInstallPath & "Version"
            strUninstallAllName = strWinPath & "\IsUninst.exe"
            strUninstallLogAllName = strInstallPath & "Uninst.isu"


            If FileExists(strAllName) Then
                bFileExists = True
            Else
                bFileExists = False
            End If

            If FileExists(strVersionAllName) Then
                bVersionFileExists = True
            Else
                bVersionFileExists = False
            End If

            If FileExists(strUninstallAllName) Then
                bUninstallFileExists = True
            Else
                bUninstallFileExists = False
            End If

            If FileExists(strUninstallLogAllName) Then
                bUninstallLogFileExists = True
            Else
                bUninstallLogFileExists = False
            End If

            If bFileExists = True Then
                If bVersionFileExists = True Then
                    iFileVersion = GetFileVersion(strVersionAllName)
                Else
                    iFileVersion = &H0
                End If
            End If

            If getVersion() = "Windows Vista or higher" Or getVersion() = "Windows XP x64" Then
                ShellExecute(Me.Handle.ToInt32, "open", "Setup2\Setup.exe", "", "", SW_SHOWNORMAL)
            Else
                If iFileVersion <> VERSION_NUMBER Then
                    If bUninstallFileExists And bUninstallLogFileExists Then
                        strUnInstallCommand = strWinPath & "\IsUninst.exe -a -f" & """" & strInstallPath & "Uninst.isu" & """" & " -c" & """" & strInstallPath & "Loader.dll" & """"

                        Shell(strUnInstallCommand, AppWinStyle.NormalFocus)
                        ' Polls until the uninstaller deletes Driver.DLL, keeping the form
                        ' responsive, then waits 15 seconds more.
                        Do While FileExists(strAllName)
                            System.Windows.Forms.Application.DoEvents()
                        Loop
                        Sleep(15000)
                    Else
                        Sleep(1000)
                    End If
                    Shell("Setup\Setup.exe", AppWinStyle.NormalFocus)
                Else
                    Shell(strInstallPath & "PSWizard.exe", AppWinStyle.NormalFocus)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the form; Label4 is only visible in main-menu mode.
    ''' </summary>
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Highlights the label while the pointer is over it; MouseLeave restores the transparent
    ''' background.
    ''' </summary>
    Private Sub Label4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseMove
        Label4.BackColor = Color.LightSteelBlue
    End Sub

    Private Sub Label4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.MouseLeave
        Label4.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Opens Explorer on the current working directory, the same base that the relative setup and
    ''' PDF paths use.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Shell("Explorer.exe .\", AppWinStyle.NormalFocus)
    End Sub

    Private Sub Label3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseMove
        Label3.BackColor = Color.LightSteelBlue
    End Sub

    Private Sub Label3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseLeave
        Label3.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Returns to the main menu by restoring captions and tooltips and clearing both flags.
    ''' Command1 and Command2 then act as mode switches again, and Command3 and Command4 take their
    ''' non-model branches.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Label2.Text = "RalleLin Print Server"
        Me.ToolTip1.SetToolTip(Command1, "Quick Installation Guide")
        Command1.Text = "Quick Guide"
        Me.ToolTip1.SetToolTip(Command2, "User Manual in PDF Format")
        Command2.Text = "User Manual"
        Me.ToolTip1.SetToolTip(Command3, "Install Adobe Reader")
        Command3.Text = "Install Adobe Reader"
        Me.ToolTip1.SetToolTip(Command4, "Utility Installation")
        Command4.Text = "Utility"
        isQuickGuide = 0
        isUserManual = 0
        Label3.Visible = True
        Label4.Visible = True
        Label5.Visible = False
    End Sub

    Private Sub Label5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label5.MouseMove
        Label5.BackColor = Color.LightSteelBlue
    End Sub

    Private Sub Label5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        Label5.BackColor = Color.Transparent
    End Sub
End Class
