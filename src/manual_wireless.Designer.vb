<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class manual_wireless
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
	Public WithEvents imgC1Q1 As System.Windows.Forms.PictureBox
	Public WithEvents imgB1Q1 As System.Windows.Forms.PictureBox
	Public WithEvents imgA1Q1 As System.Windows.Forms.PictureBox
	Public WithEvents imgC1M1 As System.Windows.Forms.PictureBox
	Public WithEvents imgB1M1 As System.Windows.Forms.PictureBox
	Public WithEvents imgA1M1 As System.Windows.Forms.PictureBox
	Public WithEvents imgTabWired As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    Public WithEvents OLE1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(manual_wireless))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.imgC1Q1 = New System.Windows.Forms.PictureBox
        Me.imgB1Q1 = New System.Windows.Forms.PictureBox
        Me.imgA1Q1 = New System.Windows.Forms.PictureBox
        Me.imgC1M1 = New System.Windows.Forms.PictureBox
        Me.imgB1M1 = New System.Windows.Forms.PictureBox
        Me.imgA1M1 = New System.Windows.Forms.PictureBox
        Me.imgTabWired = New System.Windows.Forms.PictureBox
        Me.OLE1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'manual_wireless
        '
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Text = "Print Server Setup Wizard"
        Me.ClientSize = New System.Drawing.Size(640, 479)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.Icon = CType(resources.GetObject("manual_wireless.Icon"), System.Drawing.Icon)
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
        Me.Name = "manual_wireless"
        '
        'imgC1Q1
        '
        Me.imgC1Q1.Size = New System.Drawing.Size(49, 17)
        Me.imgC1Q1.Location = New System.Drawing.Point(240, 398)
        Me.imgC1Q1.Enabled = True
        Me.imgC1Q1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.imgC1Q1.Visible = True
        Me.imgC1Q1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.imgC1Q1.Name = "imgC1Q1"
        '
        'imgB1Q1
        '
        Me.imgB1Q1.Size = New System.Drawing.Size(49, 17)
        Me.imgB1Q1.Location = New System.Drawing.Point(240, 284)
        Me.imgB1Q1.Enabled = True
        Me.imgB1Q1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.imgB1Q1.Visible = True
        Me.imgB1Q1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.imgB1Q1.Name = "imgB1Q1"
        '
        'imgA1Q1
        '
        Me.imgA1Q1.Size = New System.Drawing.Size(49, 17)
        Me.imgA1Q1.Location = New System.Drawing.Point(240, 170)
        Me.imgA1Q1.Enabled = True
        Me.imgA1Q1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.imgA1Q1.Visible = True
        Me.imgA1Q1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.imgA1Q1.Name = "imgA1Q1"
        '
        'imgC1M1
        '
        Me.imgC1M1.Size = New System.Drawing.Size(49, 17)
        Me.imgC1M1.Location = New System.Drawing.Point(260, 382)
        Me.imgC1M1.Enabled = True
        Me.imgC1M1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.imgC1M1.Visible = True
        Me.imgC1M1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.imgC1M1.Name = "imgC1M1"
        '
        'imgB1M1
        '
        Me.imgB1M1.Size = New System.Drawing.Size(49, 17)
        Me.imgB1M1.Location = New System.Drawing.Point(260, 268)
        Me.imgB1M1.Enabled = True
        Me.imgB1M1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.imgB1M1.Visible = True
        Me.imgB1M1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.imgB1M1.Name = "imgB1M1"
        '
        'imgA1M1
        '
        Me.imgA1M1.Size = New System.Drawing.Size(49, 17)
        Me.imgA1M1.Location = New System.Drawing.Point(260, 154)
        Me.imgA1M1.Enabled = True
        Me.imgA1M1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.imgA1M1.Visible = True
        Me.imgA1M1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.imgA1M1.Name = "imgA1M1"
        '
        'imgTabWired
        '
        Me.imgTabWired.Size = New System.Drawing.Size(177, 20)
        Me.imgTabWired.Location = New System.Drawing.Point(22, 72)
        Me.imgTabWired.Enabled = True
        Me.imgTabWired.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.imgTabWired.Visible = True
        Me.imgTabWired.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.imgTabWired.Name = "imgTabWired"
        '
        'OLE1
        '
        Me.OLE1.Size = New System.Drawing.Size(640, 640)
        Me.OLE1.Location = New System.Drawing.Point(0, 0)
        Me.OLE1.TabIndex = 0
        Me.OLE1.BackColor = System.Drawing.Color.Red
        Me.OLE1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OLE1.ForeColor = System.Drawing.Color.Black
        Me.OLE1.Text = "OLE1"
        Me.OLE1.Name = "OLE1"
        Me.Controls.Add(imgC1Q1)
        Me.Controls.Add(imgB1Q1)
        Me.Controls.Add(imgA1Q1)
        Me.Controls.Add(imgC1M1)
        Me.Controls.Add(imgB1M1)
        Me.Controls.Add(imgA1M1)
        Me.Controls.Add(imgTabWired)
        Me.Controls.Add(OLE1)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
