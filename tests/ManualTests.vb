Option Strict Off
Option Explicit On

Public Class ManualTests
	Private Const Wired As String = "Manual\Ethernet Print Server\"
	Private Const Wireless As String = "Manual\Wireless Print Server\"

	''' <summary>
	''' Returns the one open form of type T; Single throws when none or several are open, so each
	''' lookup also checks that exactly one such screen is up.
	''' </summary>
	Private Shared Function Screen(Of T As Form)() As T
		Return Application.OpenForms.OfType(Of T).Single()
	End Function

	<Fact>
	Public Sub WiredHotspotsOpenTheirModelsDocuments()
		Dim c As New Cd()
		c.Add(Wired & "1USBPort\PSUSB2\PSUSB2ENG.PDF")
		c.Add(Wired & "MultiPort\3PPSH\QIG\3PPSHQIGENG.pdf")
		c.Start(Sub(w)
			Dim m As manual = Screen(Of manual)()
			Assert.True(m.Visible)
			Assert.False(m.imgM1M1.Visible Or m.imgM1M1.Enabled Or m.imgM1Q1.Visible Or m.imgM1Q1.Enabled)
			Cd.Raise(m.imgA1M1, "OnClick")
			' Each opener runs as its own process and appends to the log, so waiting for the first
			' line here keeps the two lines in click order.
			c.Ran(1)
			Cd.Raise(m.imgC2Q1, "OnClick")
		End Sub, "manual")
		Assert.Equal({"opener Manual/Ethernet Print Server/1USBPort/PSUSB2/PSUSB2ENG.PDF", "opener Manual/Ethernet Print Server/MultiPort/3PPSH/QIG/3PPSHQIGENG.pdf"}, c.Ran(2))
	End Sub

	<Fact>
	Public Sub TabsSwitchBetweenTheWiredAndWirelessScreens()
		Dim c As New Cd()
		c.Add(Wireless & "1USBPort\PSUSB2\DWPSUSB2ENG.pdf")
		c.Start(Sub(w)
			Dim m As manual = Screen(Of manual)()
			Cd.Raise(m.imgTabWireless, "OnClick")
			' A tab click disposes the current screen, leaving its counterpart as the one open
			' form of that type.
			Assert.True(m.IsDisposed)
			Dim mw As manual_wireless = Screen(Of manual_wireless)()
			Assert.True(mw.Visible)
			Cd.Raise(mw.imgA1M1, "OnClick")
			Cd.Raise(mw.imgTabWired, "OnClick")
			Assert.True(mw.IsDisposed)
			Assert.True(Screen(Of manual)().Visible)
			Assert.True(w.Visible)
		End Sub, "manual")
		Assert.Equal({"opener Manual/Wireless Print Server/1USBPort/PSUSB2/DWPSUSB2ENG.pdf"}, c.Ran(1))
	End Sub

	<Fact>
	Public Sub AMissingDocumentOpensNothing()
		Dim c As New Cd()
		c.Add(Wired & "1ParallelPort\MS10100MH\MS10100MHENG.PDF")
		c.Start(Sub(w)
			Dim m As manual = Screen(Of manual)()
			Cd.Raise(m.imgA1M1, "OnClick")
			' Only imgA1M1's document was added, so this second click is expected to start no
			' opener and the log keeps one line.
			Cd.Raise(m.imgB1M1, "OnClick")
		End Sub, "manual")
		Assert.Equal({"opener Manual/Ethernet Print Server/1ParallelPort/MS10100MH/MS10100MHENG.PDF"}, c.Ran(1))
	End Sub
End Class
