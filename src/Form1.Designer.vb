<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.FForwBtn = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PlayBtn = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PauseBtn = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.StopBtn = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.OpenBtn = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonBorderEdge1 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge()
        Me.CorePlayer = New AxWMPLib.AxWindowsMediaPlayer()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.PlayBar = New System.Windows.Forms.HScrollBar()
        Me.VolumeBar = New System.Windows.Forms.TrackBar()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DurationTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DurationLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Duration = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.SizeBtn = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CenterBalance = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.BalanceBar = New System.Windows.Forms.TrackBar()
        Me.KryptonCheckButton1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.TrackName = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.TrackNameCore = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.AbtBtn = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FForwBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PauseBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StopBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpenBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonBorderEdge1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CorePlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VolumeBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DurationLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Duration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroup1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup1.Panel.SuspendLayout()
        Me.KryptonGroup1.SuspendLayout()
        CType(Me.SizeBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CenterBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonLabel7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonCheckButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackNameCore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AbtBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.Compact_MP3_Player_v1._5.My.Resources.Resources.Compact_MP3_Player
        Me.PictureBox1.Location = New System.Drawing.Point(45, -4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(434, 70)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'FForwBtn
        '
        Me.FForwBtn.Enabled = False
        Me.FForwBtn.Location = New System.Drawing.Point(411, 260)
        Me.FForwBtn.Name = "FForwBtn"
        Me.FForwBtn.Size = New System.Drawing.Size(86, 32)
        Me.FForwBtn.TabIndex = 2
        Me.FForwBtn.Values.Text = "Fast Forward"
        '
        'PlayBtn
        '
        Me.PlayBtn.Location = New System.Drawing.Point(113, 260)
        Me.PlayBtn.Name = "PlayBtn"
        Me.PlayBtn.Size = New System.Drawing.Size(86, 32)
        Me.PlayBtn.TabIndex = 3
        Me.PlayBtn.Values.Text = "Play"
        '
        'PauseBtn
        '
        Me.PauseBtn.Location = New System.Drawing.Point(214, 260)
        Me.PauseBtn.Name = "PauseBtn"
        Me.PauseBtn.Size = New System.Drawing.Size(86, 32)
        Me.PauseBtn.TabIndex = 4
        Me.PauseBtn.Values.Text = "Pause"
        '
        'StopBtn
        '
        Me.StopBtn.Location = New System.Drawing.Point(312, 260)
        Me.StopBtn.Name = "StopBtn"
        Me.StopBtn.Size = New System.Drawing.Size(86, 32)
        Me.StopBtn.TabIndex = 5
        Me.StopBtn.Values.Text = "Stop"
        '
        'OpenBtn
        '
        Me.OpenBtn.Location = New System.Drawing.Point(14, 260)
        Me.OpenBtn.Name = "OpenBtn"
        Me.OpenBtn.Size = New System.Drawing.Size(86, 32)
        Me.OpenBtn.TabIndex = 6
        Me.OpenBtn.Values.Text = "Open"
        '
        'KryptonBorderEdge1
        '
        Me.KryptonBorderEdge1.AutoSize = False
        Me.KryptonBorderEdge1.BorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.ButtonAlternate
        Me.KryptonBorderEdge1.Location = New System.Drawing.Point(21, 248)
        Me.KryptonBorderEdge1.Name = "KryptonBorderEdge1"
        Me.KryptonBorderEdge1.Size = New System.Drawing.Size(475, 1)
        Me.KryptonBorderEdge1.TabIndex = 7
        Me.KryptonBorderEdge1.Text = "KryptonBorderEdge1"
        '
        'CorePlayer
        '
        Me.CorePlayer.Enabled = True
        Me.CorePlayer.Location = New System.Drawing.Point(12, 338)
        Me.CorePlayer.Name = "CorePlayer"
        Me.CorePlayer.OcxState = CType(resources.GetObject("CorePlayer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.CorePlayer.Size = New System.Drawing.Size(10, 10)
        Me.CorePlayer.TabIndex = 8
        Me.CorePlayer.Visible = False
        '
        'OFD
        '
        Me.OFD.Filter = "(*.mp3)|*.mp3"
        '
        'PlayBar
        '
        Me.PlayBar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PlayBar.LargeChange = 0
        Me.PlayBar.Location = New System.Drawing.Point(19, 230)
        Me.PlayBar.Name = "PlayBar"
        Me.PlayBar.Size = New System.Drawing.Size(478, 10)
        Me.PlayBar.SmallChange = 0
        Me.PlayBar.TabIndex = 9
        '
        'VolumeBar
        '
        Me.VolumeBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.VolumeBar.Location = New System.Drawing.Point(7, 26)
        Me.VolumeBar.Maximum = 100
        Me.VolumeBar.Name = "VolumeBar"
        Me.VolumeBar.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.VolumeBar.Size = New System.Drawing.Size(45, 91)
        Me.VolumeBar.TabIndex = 10
        Me.VolumeBar.TickFrequency = 10
        Me.VolumeBar.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.VolumeBar.Value = 100
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.AutoSize = False
        Me.KryptonLabel1.Location = New System.Drawing.Point(1, 8)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(59, 18)
        Me.KryptonLabel1.StateNormal.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.KryptonLabel1.TabIndex = 11
        Me.KryptonLabel1.Values.Text = "Volume"
        '
        'DurationTimer
        '
        '
        'DurationLabel
        '
        Me.DurationLabel.AutoSize = False
        Me.DurationLabel.Location = New System.Drawing.Point(408, 206)
        Me.DurationLabel.Name = "DurationLabel"
        Me.DurationLabel.Size = New System.Drawing.Size(66, 18)
        Me.DurationLabel.StateNormal.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DurationLabel.TabIndex = 12
        Me.DurationLabel.Values.Text = "Duration"
        '
        'Duration
        '
        Me.Duration.AutoSize = False
        Me.Duration.Location = New System.Drawing.Point(466, 202)
        Me.Duration.Name = "Duration"
        Me.Duration.Size = New System.Drawing.Size(41, 27)
        Me.Duration.StateNormal.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Duration.TabIndex = 13
        Me.Duration.Values.Text = "00:00"
        '
        'KryptonGroup1
        '
        Me.KryptonGroup1.Location = New System.Drawing.Point(22, 72)
        Me.KryptonGroup1.Name = "KryptonGroup1"
        Me.KryptonGroup1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        '
        'KryptonGroup1.Panel
        '
        Me.KryptonGroup1.Panel.Controls.Add(Me.AbtBtn)
        Me.KryptonGroup1.Panel.Controls.Add(Me.SizeBtn)
        Me.KryptonGroup1.Panel.Controls.Add(Me.CenterBalance)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel7)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel6)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel5)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel4)
        Me.KryptonGroup1.Panel.Controls.Add(Me.BalanceBar)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonCheckButton1)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel2)
        Me.KryptonGroup1.Panel.Controls.Add(Me.VolumeBar)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel1)
        Me.KryptonGroup1.Size = New System.Drawing.Size(475, 127)
        Me.KryptonGroup1.StateNormal.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.KryptonGroup1.StateNormal.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.KryptonGroup1.StateNormal.Back.ColorAngle = 70!
        Me.KryptonGroup1.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Switch90
        Me.KryptonGroup1.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup1.StateNormal.Border.Rounding = 10
        Me.KryptonGroup1.TabIndex = 14
        '
        'SizeBtn
        '
        Me.SizeBtn.Location = New System.Drawing.Point(378, 90)
        Me.SizeBtn.Name = "SizeBtn"
        Me.SizeBtn.Size = New System.Drawing.Size(86, 24)
        Me.SizeBtn.TabIndex = 20
        Me.SizeBtn.Values.Text = "Hide Controls"
        '
        'CenterBalance
        '
        Me.CenterBalance.Location = New System.Drawing.Point(283, 90)
        Me.CenterBalance.Name = "CenterBalance"
        Me.CenterBalance.Size = New System.Drawing.Size(92, 24)
        Me.CenterBalance.TabIndex = 19
        Me.CenterBalance.Values.Text = "Center Balance"
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.AutoSize = False
        Me.KryptonLabel7.Location = New System.Drawing.Point(186, 39)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(81, 18)
        Me.KryptonLabel7.StateNormal.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.KryptonLabel7.TabIndex = 18
        Me.KryptonLabel7.Values.Text = "Balance"
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.AutoSize = False
        Me.KryptonLabel6.Location = New System.Drawing.Point(201, 61)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(44, 19)
        Me.KryptonLabel6.StateNormal.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.KryptonLabel6.TabIndex = 17
        Me.KryptonLabel6.Values.Text = "Center"
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.AutoSize = False
        Me.KryptonLabel5.Location = New System.Drawing.Point(255, 61)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(37, 19)
        Me.KryptonLabel5.StateNormal.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.KryptonLabel5.TabIndex = 16
        Me.KryptonLabel5.Values.Text = "Right"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.AutoSize = False
        Me.KryptonLabel4.Location = New System.Drawing.Point(152, 61)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(37, 19)
        Me.KryptonLabel4.StateNormal.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.KryptonLabel4.TabIndex = 15
        Me.KryptonLabel4.Values.Text = "Left"
        '
        'BalanceBar
        '
        Me.BalanceBar.AutoSize = False
        Me.BalanceBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BalanceBar.LargeChange = 0
        Me.BalanceBar.Location = New System.Drawing.Point(158, 81)
        Me.BalanceBar.Maximum = 100
        Me.BalanceBar.Minimum = -100
        Me.BalanceBar.Name = "BalanceBar"
        Me.BalanceBar.Size = New System.Drawing.Size(124, 37)
        Me.BalanceBar.SmallChange = 0
        Me.BalanceBar.TabIndex = 5
        Me.BalanceBar.TickFrequency = 100
        '
        'KryptonCheckButton1
        '
        Me.KryptonCheckButton1.Location = New System.Drawing.Point(56, 92)
        Me.KryptonCheckButton1.Name = "KryptonCheckButton1"
        Me.KryptonCheckButton1.Size = New System.Drawing.Size(40, 23)
        Me.KryptonCheckButton1.TabIndex = 13
        Me.KryptonCheckButton1.Values.Text = "Mute"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.AutoSize = False
        Me.KryptonLabel2.Location = New System.Drawing.Point(182, 3)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(81, 18)
        Me.KryptonLabel2.StateNormal.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.KryptonLabel2.TabIndex = 12
        Me.KryptonLabel2.Values.Text = "Settings"
        '
        'TrackName
        '
        Me.TrackName.AutoSize = False
        Me.TrackName.Location = New System.Drawing.Point(16, 208)
        Me.TrackName.Name = "TrackName"
        Me.TrackName.Size = New System.Drawing.Size(79, 18)
        Me.TrackName.StateNormal.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TrackName.TabIndex = 15
        Me.TrackName.Values.Text = "Track Name:"
        '
        'TrackNameCore
        '
        Me.TrackNameCore.AutoSize = False
        Me.TrackNameCore.Location = New System.Drawing.Point(101, 207)
        Me.TrackNameCore.Name = "TrackNameCore"
        Me.TrackNameCore.Size = New System.Drawing.Size(276, 18)
        Me.TrackNameCore.StateNormal.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TrackNameCore.TabIndex = 16
        Me.TrackNameCore.Values.Text = "n/a"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.AutoSize = False
        Me.KryptonLabel3.Location = New System.Drawing.Point(444, 39)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(29, 15)
        Me.KryptonLabel3.StateNormal.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.KryptonLabel3.StateNormal.ShortText.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel3.TabIndex = 17
        Me.KryptonLabel3.Values.Text = "v1.5"
        '
        'AbtBtn
        '
        Me.AbtBtn.Location = New System.Drawing.Point(326, 63)
        Me.AbtBtn.Name = "AbtBtn"
        Me.AbtBtn.Size = New System.Drawing.Size(110, 24)
        Me.AbtBtn.TabIndex = 21
        Me.AbtBtn.Values.Text = "About..."
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 306)
        Me.Controls.Add(Me.KryptonLabel3)
        Me.Controls.Add(Me.TrackNameCore)
        Me.Controls.Add(Me.TrackName)
        Me.Controls.Add(Me.KryptonGroup1)
        Me.Controls.Add(Me.Duration)
        Me.Controls.Add(Me.DurationLabel)
        Me.Controls.Add(Me.PlayBar)
        Me.Controls.Add(Me.CorePlayer)
        Me.Controls.Add(Me.KryptonBorderEdge1)
        Me.Controls.Add(Me.OpenBtn)
        Me.Controls.Add(Me.StopBtn)
        Me.Controls.Add(Me.PauseBtn)
        Me.Controls.Add(Me.PlayBtn)
        Me.Controls.Add(Me.FForwBtn)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Compact MP3 Player v1.5"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FForwBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PauseBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StopBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpenBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonBorderEdge1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CorePlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VolumeBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DurationLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Duration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroup1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup1.Panel.ResumeLayout(False)
        Me.KryptonGroup1.Panel.PerformLayout()
        CType(Me.KryptonGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup1.ResumeLayout(False)
        CType(Me.SizeBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CenterBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonLabel7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonCheckButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackNameCore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AbtBtn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents FForwBtn As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents PlayBtn As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents PauseBtn As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents StopBtn As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents OpenBtn As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonBorderEdge1 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents CorePlayer As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PlayBar As System.Windows.Forms.HScrollBar
    Friend WithEvents VolumeBar As System.Windows.Forms.TrackBar
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DurationTimer As System.Windows.Forms.Timer
    Friend WithEvents DurationLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Duration As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonGroup1 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonCheckButton1 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents TrackName As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents TrackNameCore As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents BalanceBar As System.Windows.Forms.TrackBar
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents CenterBalance As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents SizeBtn As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents AbtBtn As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
