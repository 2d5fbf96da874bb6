''' <summary>
''' Each image click hands one wireless print server PDF to ShellExecute, with paths relative to the
''' working directory, and the wired tab switches to the manual form; the model images come in
''' pairs, one opening the full manual and the other its quick install guide in a QIG subfolder.
''' </summary>
Friend Class manual_wireless
	Inherits System.Windows.Forms.Form
	
	
    ''' <summary>
    ''' The relative path is resolved against the current working directory, and "open" hands the
    ''' PDF to the program Windows associates with it; SW_SHOWNORMAL shows that window normally.
    ''' </summary>
    Private Sub imgA1M1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgA1M1.Click
        ShellExecute(Me.Handle.ToInt32(), "open", "Manual\Wireless Print Server\1USBPort\PSUSB2\DWPSUSB2ENG.pdf", "", "", SW_SHOWNORMAL)
    End Sub

    Private Sub imgA1Q1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgA1Q1.Click
        ShellExecute(Me.Handle.ToInt32(), "open", "Manual\Wireless Print Server\1USBPort\PSUSB2\QIG\DWPSUSB2QIGENG.pdf", "", "", SW_SHOWNORMAL)
    End Sub

    ''' <summary>
    ''' Models B and C follow the same pairing as A: the M image opens the manual, the Q image the
    ''' guide from the QIG folder beneath it.
    ''' </summary>
    Private Sub imgB1M1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgB1M1.Click
        ShellExecute(Me.Handle.ToInt32(), "open", "Manual\Wireless Print Server\1USB1LAN\PSUSB2LAN1\PSUSB2LAN1ENG.PDF", "", "", SW_SHOWNORMAL)
    End Sub

    Private Sub imgB1Q1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgB1Q1.Click
        ShellExecute(Me.Handle.ToInt32(), "open", "Manual\Wireless Print Server\1USB1LAN\PSUSB2LAN1\QIG\PSUSB2LAN1QIGENG.pdf", "", "", SW_SHOWNORMAL)
    End Sub

    Private Sub imgC1M1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgC1M1.Click
        ShellExecute(Me.Handle.ToInt32(), "open", "Manual\Wireless Print Server\MultiPort\2U1PWireless\2U1PWirelessENG.pdf", "", "", SW_SHOWNORMAL)
    End Sub

    Private Sub imgC1Q1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgC1Q1.Click
        ShellExecute(Me.Handle.ToInt32(), "open", "Manual\Wireless Print Server\MultiPort\2U1PWireless\QIG\2U1PWirelessEng.pdf", "", "", SW_SHOWNORMAL)
    End Sub

    Private Sub imgTabWired_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTabWired.Click
        ' Showing manual before closing keeps a window up; closing this form does not end the
        ' program, since Main runs wizard as the application's main form.
        My.Forms.manual.Show()
        Me.Close()
    End Sub
End Class
