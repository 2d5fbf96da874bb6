' Opens PDF manuals and quick guides when the user clicks images on this form. Each click handler
' hands one fixed relative path to ShellExecute, so the PDF opens in whatever program the shell
' associates with it. The handlers share no state and can fire in any order. The wireless tab
' handler swaps this form for the manual_wireless form.
Option Strict Off
Option Explicit On
Friend Class manual
	Inherits System.Windows.Forms.Form
	Private Sub imgA1M1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgA1M1.Click
		' The path is relative and no directory is passed, so it resolves against the current
		' working directory, which must be the disc root. SW_SHOWNORMAL asks for a normal window.
		' A result of 32 or less means failure, and nothing here reports it.
		ShellExecute(Me.Handle.ToInt32, "open", "Manual\Ethernet Print Server\1USBPort\PSUSB2\PSUSB2ENG.PDF", "", "", SW_SHOWNORMAL)
	End Sub
	''' <summary>
	''' Handlers come in pairs over one product folder. One opens the full PDF, and the other opens
	''' the file in that folder's QIG subfolder.
	''' </summary>
	Private Sub imgA1Q1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgA1Q1.Click
		ShellExecute(Me.Handle.ToInt32, "open", "Manual\Ethernet Print Server\1USBPort\PSUSB2\QIG\PSUSB2QIGENG.pdf", "", "", SW_SHOWNORMAL)
	End Sub
	''' <summary>
	''' These two handlers open the same files as the imgA1 pair. A path changed in one pair must be
	''' changed in the other, or the two images will lead to different documents.
	''' </summary>
	Private Sub imgA2M1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgA2M1.Click
		ShellExecute(Me.Handle.ToInt32, "open", "Manual\Ethernet Print Server\1USBPort\PSUSB2\PSUSB2ENG.PDF", "", "", SW_SHOWNORMAL)
	End Sub
	Private Sub imgA2Q1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgA2Q1.Click
		ShellExecute(Me.Handle.ToInt32, "open", "Manual\Ethernet Print Server\1USBPort\PSUSB2\QIG\PSUSB2QIGENG.pdf", "", "", SW_SHOWNORMAL)
	End Sub
	''' <summary>
	''' Manuals for parallel-port servers sit under a separate 1ParallelPort folder beside 1USBPort.
	''' </summary>
	Private Sub imgB1M1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgB1M1.Click
		ShellExecute(Me.Handle.ToInt32, "open", "Manual\Ethernet Print Server\1ParallelPort\MS10100MH\MS10100MHENG.PDF", "", "", SW_SHOWNORMAL)
	End Sub
	Private Sub imgB1Q1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgB1Q1.Click
		ShellExecute(Me.Handle.ToInt32, "open", "Manual\Ethernet Print Server\1ParallelPort\MS10100MH\QIG\MS10100MHQIGENG.pdf", "", "", SW_SHOWNORMAL)
	End Sub
	Private Sub imgC1M1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgC1M1.Click
		' The extensions mix .PDF and .pdf. This works because Windows file names ignore case, but
		' it would not on a case-sensitive file system.
		ShellExecute(Me.Handle.ToInt32, "open", "Manual\Ethernet Print Server\MultiPort\2U1PUSB_RDC_R2886\2U1PUSB_RDC_R2886_ENG.PDF", "", "", SW_SHOWNORMAL)
	End Sub
	Private Sub imgC1Q1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgC1Q1.Click
		ShellExecute(Me.Handle.ToInt32, "open", "Manual\Ethernet Print Server\MultiPort\2U1PUSB_RDC_R2886\QIG\2U1PUSB_RDC_R2886_QIG_ENG.PDF", "", "", SW_SHOWNORMAL)
	End Sub
	Private Sub imgC2M1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgC2M1.Click
		ShellExecute(Me.Handle.ToInt32, "open", "Manual\Ethernet Print Server\MultiPort\3PPSH\3PPSHENG.PDF", "", "", SW_SHOWNORMAL)
	End Sub
	Private Sub imgC2Q1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgC2Q1.Click
		ShellExecute(Me.Handle.ToInt32, "open", "Manual\Ethernet Print Server\MultiPort\3PPSH\QIG\3PPSHQIGENG.pdf", "", "", SW_SHOWNORMAL)
	End Sub
	''' <summary>
	''' Wireless manuals use a separate Manual\Wireless Print Server tree, and their file names
	''' start with a DW prefix.
	''' </summary>
	Private Sub imgM1M1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgM1M1.Click
		ShellExecute(Me.Handle.ToInt32, "open", "Manual\Wireless Print Server\1USBPort\PSUSB2\DWPSUSB2ENG.pdf", "", "", SW_SHOWNORMAL)
	End Sub
    Private Sub imgM1Q1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgM1Q1.Click
        ShellExecute(Me.Handle.ToInt32, "open", "Manual\Wireless Print Server\1USBPort\PSUSB2\QIG\DWPSUSB2QIGENG.pdf", "", "", SW_SHOWNORMAL)
    End Sub
    Private Sub imgTabWireless_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTabWireless.Click
        ' manual_wireless is used through Visual Basic's default form instance. It is shown before
        ' this form closes, so the user moves to the wireless form rather than having both open.
        manual_wireless.Show()
        Me.Close()

    End Sub
End Class
