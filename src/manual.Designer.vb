<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class manual
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents imgTabWireless As System.Windows.Forms.PictureBox
    Public WithEvents imgM1Q1 As System.Windows.Forms.PictureBox
    Public WithEvents imgM1M1 As System.Windows.Forms.PictureBox
    Public WithEvents imgC2Q1 As System.Windows.Forms.PictureBox
    Public WithEvents imgC2M1 As System.Windows.Forms.PictureBox
    Public WithEvents imgC1Q1 As System.Windows.Forms.PictureBox
    Public WithEvents imgC1M1 As System.Windows.Forms.PictureBox
    Public WithEvents imgB1Q1 As System.Windows.Forms.PictureBox
    Public WithEvents imgB1M1 As System.Windows.Forms.PictureBox
    Public WithEvents imgA2Q1 As System.Windows.Forms.PictureBox
    Public WithEvents imgA2M1 As System.Windows.Forms.PictureBox
    Public WithEvents imgA1Q1 As System.Windows.Forms.PictureBox
    Public WithEvents imgA1M1 As System.Windows.Forms.PictureBox
    Public WithEvents OLE1 As System.Windows.Forms.Label
    '--------------------------------------------------------------------------------
    '    WARNING: The following code is modified by Visual Basic's Code Wizard.
    '             Do not modify it using the code editor.
    '--------------------------------------------------------------------------------
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(manual))
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.imgTabWireless = New System.Windows.Forms.PictureBox
		Me.imgM1Q1 = New System.Windows.Forms.PictureBox
		Me.imgM1M1 = New System.Windows.Forms.PictureBox
		Me.imgC2Q1 = New System.Windows.Forms.PictureBox
		Me.imgC2M1 = New System.Windows.Forms.PictureBox
		Me.imgC1Q1 = New System.Windows.Forms.PictureBox
		Me.imgC1M1 = New System.Windows.Forms.PictureBox
		Me.imgB1Q1 = New System.Windows.Forms.PictureBox
		Me.imgB1M1 = New System.Windows.Forms.PictureBox
		Me.imgA2Q1 = New System.Windows.Forms.PictureBox
		Me.imgA2M1 = New System.Windows.Forms.PictureBox
		Me.imgA1Q1 = New System.Windows.Forms.PictureBox
		Me.imgA1M1 = New System.Windows.Forms.PictureBox
		Me.OLE1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Text = "Print Server Setup Wizard"
		Me.ClientSize = New System.Drawing.Size(640, 479)
		Me.Location = New System.Drawing.Point(3, 29)
		Me.Icon = CType(resources.GetObject("manual.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ControlBox = True
		Me.Enabled = True
		Me.KeyPreview = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "manual"
		Me.imgTabWireless.Size = New System.Drawing.Size(177, 20)
		Me.imgTabWireless.Location = New System.Drawing.Point(197, 72)
		Me.imgTabWireless.Enabled = True
		Me.imgTabWireless.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgTabWireless.Visible = True
		Me.imgTabWireless.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.imgTabWireless.Name = "imgTabWireless"
		Me.imgM1Q1.Enabled = False
		Me.imgM1Q1.Size = New System.Drawing.Size(49, 17)
		Me.imgM1Q1.Location = New System.Drawing.Point(246, 434)
		Me.imgM1Q1.Visible = False
		Me.imgM1Q1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgM1Q1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.imgM1Q1.Name = "imgM1Q1"
		Me.imgM1M1.Enabled = False
		Me.imgM1M1.Size = New System.Drawing.Size(49, 17)
		Me.imgM1M1.Location = New System.Drawing.Point(264, 417)
		Me.imgM1M1.Visible = False
		Me.imgM1M1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgM1M1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.imgM1M1.Name = "imgM1M1"
		Me.imgC2Q1.Size = New System.Drawing.Size(49, 17)
		Me.imgC2Q1.Location = New System.Drawing.Point(444, 400)
		Me.imgC2Q1.Enabled = True
		Me.imgC2Q1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgC2Q1.Visible = True
		Me.imgC2Q1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.imgC2Q1.Name = "imgC2Q1"
		Me.imgC2M1.Size = New System.Drawing.Size(49, 17)
		Me.imgC2M1.Location = New System.Drawing.Point(464, 384)
		Me.imgC2M1.Enabled = True
		Me.imgC2M1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgC2M1.Visible = True
		Me.imgC2M1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.imgC2M1.Name = "imgC2M1"
		Me.imgC1Q1.Size = New System.Drawing.Size(49, 17)
		Me.imgC1Q1.Location = New System.Drawing.Point(246, 400)
		Me.imgC1Q1.Enabled = True
		Me.imgC1Q1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgC1Q1.Visible = True
		Me.imgC1Q1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.imgC1Q1.Name = "imgC1Q1"
		Me.imgC1M1.Size = New System.Drawing.Size(49, 17)
		Me.imgC1M1.Location = New System.Drawing.Point(264, 384)
		Me.imgC1M1.Enabled = True
		Me.imgC1M1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgC1M1.Visible = True
		Me.imgC1M1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.imgC1M1.Name = "imgC1M1"
		Me.imgB1Q1.Size = New System.Drawing.Size(49, 17)
		Me.imgB1Q1.Location = New System.Drawing.Point(245, 280)
		Me.imgB1Q1.Enabled = True
		Me.imgB1Q1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgB1Q1.Visible = True
		Me.imgB1Q1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.imgB1Q1.Name = "imgB1Q1"
		Me.imgB1M1.Size = New System.Drawing.Size(49, 17)
		Me.imgB1M1.Location = New System.Drawing.Point(264, 263)
		Me.imgB1M1.Enabled = True
		Me.imgB1M1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgB1M1.Visible = True
		Me.imgB1M1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.imgB1M1.Name = "imgB1M1"
		Me.imgA2Q1.Size = New System.Drawing.Size(49, 17)
		Me.imgA2Q1.Location = New System.Drawing.Point(444, 170)
		Me.imgA2Q1.Enabled = True
		Me.imgA2Q1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgA2Q1.Visible = True
		Me.imgA2Q1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.imgA2Q1.Name = "imgA2Q1"
		Me.imgA2M1.Size = New System.Drawing.Size(49, 17)
		Me.imgA2M1.Location = New System.Drawing.Point(464, 154)
		Me.imgA2M1.Enabled = True
		Me.imgA2M1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgA2M1.Visible = True
		Me.imgA2M1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.imgA2M1.Name = "imgA2M1"
		Me.imgA1Q1.Size = New System.Drawing.Size(49, 17)
		Me.imgA1Q1.Location = New System.Drawing.Point(244, 170)
		Me.imgA1Q1.Enabled = True
		Me.imgA1Q1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgA1Q1.Visible = True
		Me.imgA1Q1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.imgA1Q1.Name = "imgA1Q1"
		Me.imgA1M1.Size = New System.Drawing.Size(49, 17)
		Me.imgA1M1.Location = New System.Drawing.Point(264, 154)
		Me.imgA1M1.Enabled = True
		Me.imgA1M1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgA1M1.Visible = True
		Me.imgA1M1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.imgA1M1.Name = "imgA1M1"
		Me.OLE1.Size = New System.Drawing.Size(640, 480)
		Me.OLE1.Location = New System.Drawing.Point(0, 0)
		Me.OLE1.TabIndex = 0
		Me.OLE1.BackColor = System.Drawing.Color.Red
		Me.OLE1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.OLE1.ForeColor = System.Drawing.Color.Black
		Me.OLE1.Text = "OLE1"
		Me.OLE1.Name = "OLE1"
		Me.Controls.Add(imgTabWireless)
		Me.Controls.Add(imgM1Q1)
		Me.Controls.Add(imgM1M1)
		Me.Controls.Add(imgC2Q1)
		Me.Controls.Add(imgC2M1)
		Me.Controls.Add(imgC1Q1)
		Me.Controls.Add(imgC1M1)
		Me.Controls.Add(imgB1Q1)
		Me.Controls.Add(imgB1M1)
		Me.Controls.Add(imgA2Q1)
		Me.Controls.Add(imgA2M1)
		Me.Controls.Add(imgA1Q1)
		Me.Controls.Add(imgA1M1)
		Me.Controls.Add(OLE1)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
