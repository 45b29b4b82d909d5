<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CBTurbo = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.VFOinf = New System.Windows.Forms.PictureBox()
        Me.VFSinf = New System.Windows.Forms.PictureBox()
        Me.HFSinf = New System.Windows.Forms.PictureBox()
        Me.VFOText = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.HSVerticalFocusOffset = New System.Windows.Forms.HScrollBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VFSText = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.HSVerticalFocusSize = New System.Windows.Forms.HScrollBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.HFSText = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.HSHorizontalFocusSize = New System.Windows.Forms.HScrollBar()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.FVinf = New System.Windows.Forms.PictureBox()
        Me.EGinf = New System.Windows.Forms.PictureBox()
        Me.CBDebugFocusView = New System.Windows.Forms.CheckBox()
        Me.CBDebugEyeGaze = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TTinf = New System.Windows.Forms.PictureBox()
        Me.FSinf = New System.Windows.Forms.PictureBox()
        Me.PRinf = New System.Windows.Forms.PictureBox()
        Me.FRinf = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TTText = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.HSTransitionThickness = New System.Windows.Forms.HScrollBar()
        Me.FSText = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.HSFoveateSharpness = New System.Windows.Forms.HScrollBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PRText = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.HSPeripheralResolution = New System.Windows.Forms.HScrollBar()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.FRText = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.HSFoveateResolution = New System.Windows.Forms.HScrollBar()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TMLogo = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButtonApply = New System.Windows.Forms.Button()
        Me.Presets = New System.Windows.Forms.GroupBox()
        Me.ButtonLES = New System.Windows.Forms.Button()
        Me.ButtonDefault = New System.Windows.Forms.Button()
        Me.ButtonHES = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.VFOinf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VFSinf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HFSinf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.FVinf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EGinf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.TTinf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FSinf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PRinf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FRinf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Presets.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.header
        Me.PictureBox1.Location = New System.Drawing.Point(-11, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(415, 92)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'CBTurbo
        '
        Me.CBTurbo.AutoSize = True
        Me.CBTurbo.Location = New System.Drawing.Point(15, 104)
        Me.CBTurbo.Name = "CBTurbo"
        Me.CBTurbo.Size = New System.Drawing.Size(92, 19)
        Me.CBTurbo.TabIndex = 18
        Me.CBTurbo.Text = "Turbo Mode"
        Me.CBTurbo.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.VFOinf)
        Me.GroupBox1.Controls.Add(Me.VFSinf)
        Me.GroupBox1.Controls.Add(Me.HFSinf)
        Me.GroupBox1.Controls.Add(Me.VFOText)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.HSVerticalFocusOffset)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.VFSText)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.HSVerticalFocusSize)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.HFSText)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.HSHorizontalFocusSize)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 133)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(378, 204)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Focal Spot"
        '
        'VFOinf
        '
        Me.VFOinf.Image = My.Resources.Resources.i
        Me.VFOinf.Location = New System.Drawing.Point(350, 150)
        Me.VFOinf.Name = "VFOinf"
        Me.VFOinf.Size = New System.Drawing.Size(13, 13)
        Me.VFOinf.TabIndex = 42
        Me.VFOinf.TabStop = False
        '
        'VFSinf
        '
        Me.VFSinf.Image = My.Resources.Resources.i
        Me.VFSinf.Location = New System.Drawing.Point(350, 92)
        Me.VFSinf.Name = "VFSinf"
        Me.VFSinf.Size = New System.Drawing.Size(13, 13)
        Me.VFSinf.TabIndex = 41
        Me.VFSinf.TabStop = False
        '
        'HFSinf
        '
        Me.HFSinf.Image = My.Resources.Resources.i
        Me.HFSinf.Location = New System.Drawing.Point(350, 30)
        Me.HFSinf.Name = "HFSinf"
        Me.HFSinf.Size = New System.Drawing.Size(13, 13)
        Me.HFSinf.TabIndex = 40
        Me.HFSinf.TabStop = False
        '
        'VFOText
        '
        Me.VFOText.AutoSize = True
        Me.VFOText.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.VFOText.Location = New System.Drawing.Point(127, 148)
        Me.VFOText.Name = "VFOText"
        Me.VFOText.Size = New System.Drawing.Size(24, 15)
        Me.VFOText.TabIndex = 39
        Me.VFOText.Text = "-10"
        Me.VFOText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label7.Location = New System.Drawing.Point(15, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(113, 15)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Vertical focus offset:"
        '
        'HSVerticalFocusOffset
        '
        Me.HSVerticalFocusOffset.LargeChange = 1
        Me.HSVerticalFocusOffset.Location = New System.Drawing.Point(15, 170)
        Me.HSVerticalFocusOffset.Maximum = 50
        Me.HSVerticalFocusOffset.Minimum = -50
        Me.HSVerticalFocusOffset.Name = "HSVerticalFocusOffset"
        Me.HSVerticalFocusOffset.Size = New System.Drawing.Size(349, 20)
        Me.HSVerticalFocusOffset.TabIndex = 37
        Me.HSVerticalFocusOffset.Value = -10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label2.Location = New System.Drawing.Point(133, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 15)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "% of FOV"
        '
        'VFSText
        '
        Me.VFSText.AutoSize = True
        Me.VFSText.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.VFSText.Location = New System.Drawing.Point(117, 90)
        Me.VFSText.Name = "VFSText"
        Me.VFSText.Size = New System.Drawing.Size(19, 15)
        Me.VFSText.TabIndex = 35
        Me.VFSText.Text = "35"
        Me.VFSText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label5.Location = New System.Drawing.Point(15, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 15)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Vertical focus size:"
        '
        'HSVerticalFocusSize
        '
        Me.HSVerticalFocusSize.LargeChange = 1
        Me.HSVerticalFocusSize.Location = New System.Drawing.Point(15, 112)
        Me.HSVerticalFocusSize.Maximum = 90
        Me.HSVerticalFocusSize.Minimum = 10
        Me.HSVerticalFocusSize.Name = "HSVerticalFocusSize"
        Me.HSVerticalFocusSize.Size = New System.Drawing.Size(349, 20)
        Me.HSVerticalFocusSize.TabIndex = 33
        Me.HSVerticalFocusSize.Value = 35
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label3.Location = New System.Drawing.Point(148, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 15)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "% of FOV"
        '
        'HFSText
        '
        Me.HFSText.AutoSize = True
        Me.HFSText.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.HFSText.Location = New System.Drawing.Point(132, 28)
        Me.HFSText.Name = "HFSText"
        Me.HFSText.Size = New System.Drawing.Size(19, 15)
        Me.HFSText.TabIndex = 31
        Me.HFSText.Text = "35"
        Me.HFSText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label1.Location = New System.Drawing.Point(14, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 15)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Horizontal focus size:"
        '
        'HSHorizontalFocusSize
        '
        Me.HSHorizontalFocusSize.LargeChange = 1
        Me.HSHorizontalFocusSize.Location = New System.Drawing.Point(14, 50)
        Me.HSHorizontalFocusSize.Maximum = 90
        Me.HSHorizontalFocusSize.Minimum = 10
        Me.HSHorizontalFocusSize.Name = "HSHorizontalFocusSize"
        Me.HSHorizontalFocusSize.Size = New System.Drawing.Size(349, 20)
        Me.HSHorizontalFocusSize.TabIndex = 29
        Me.HSHorizontalFocusSize.Value = 35
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.FVinf)
        Me.GroupBox2.Controls.Add(Me.EGinf)
        Me.GroupBox2.Controls.Add(Me.CBDebugFocusView)
        Me.GroupBox2.Controls.Add(Me.CBDebugEyeGaze)
        Me.GroupBox2.Location = New System.Drawing.Point(159, 671)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(231, 49)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Debug"
        '
        'FVinf
        '
        Me.FVinf.Image = My.Resources.Resources.i
        Me.FVinf.Location = New System.Drawing.Point(206, 25)
        Me.FVinf.Name = "FVinf"
        Me.FVinf.Size = New System.Drawing.Size(13, 13)
        Me.FVinf.TabIndex = 48
        Me.FVinf.TabStop = False
        '
        'EGinf
        '
        Me.EGinf.Image = My.Resources.Resources.i
        Me.EGinf.Location = New System.Drawing.Point(84, 25)
        Me.EGinf.Name = "EGinf"
        Me.EGinf.Size = New System.Drawing.Size(13, 13)
        Me.EGinf.TabIndex = 47
        Me.EGinf.TabStop = False
        '
        'CBDebugFocusView
        '
        Me.CBDebugFocusView.AutoSize = True
        Me.CBDebugFocusView.Location = New System.Drawing.Point(123, 22)
        Me.CBDebugFocusView.Name = "CBDebugFocusView"
        Me.CBDebugFocusView.Size = New System.Drawing.Size(85, 19)
        Me.CBDebugFocusView.TabIndex = 20
        Me.CBDebugFocusView.Text = "Focus View"
        Me.CBDebugFocusView.UseVisualStyleBackColor = True
        '
        'CBDebugEyeGaze
        '
        Me.CBDebugEyeGaze.AutoSize = True
        Me.CBDebugEyeGaze.Location = New System.Drawing.Point(14, 22)
        Me.CBDebugEyeGaze.Name = "CBDebugEyeGaze"
        Me.CBDebugEyeGaze.Size = New System.Drawing.Size(72, 19)
        Me.CBDebugEyeGaze.TabIndex = 19
        Me.CBDebugEyeGaze.Text = "Eye Gaze"
        Me.CBDebugEyeGaze.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TTinf)
        Me.GroupBox3.Controls.Add(Me.FSinf)
        Me.GroupBox3.Controls.Add(Me.PRinf)
        Me.GroupBox3.Controls.Add(Me.FRinf)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.TTText)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.HSTransitionThickness)
        Me.GroupBox3.Controls.Add(Me.FSText)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.HSFoveateSharpness)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.PRText)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.HSPeripheralResolution)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.FRText)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.HSFoveateResolution)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 343)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(378, 262)
        Me.GroupBox3.TabIndex = 31
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Resolution and Sharpness"
        '
        'TTinf
        '
        Me.TTinf.Image = My.Resources.Resources.i
        Me.TTinf.Location = New System.Drawing.Point(350, 201)
        Me.TTinf.Name = "TTinf"
        Me.TTinf.Size = New System.Drawing.Size(13, 13)
        Me.TTinf.TabIndex = 46
        Me.TTinf.TabStop = False
        '
        'FSinf
        '
        Me.FSinf.Image = My.Resources.Resources.i
        Me.FSinf.Location = New System.Drawing.Point(350, 150)
        Me.FSinf.Name = "FSinf"
        Me.FSinf.Size = New System.Drawing.Size(13, 13)
        Me.FSinf.TabIndex = 45
        Me.FSinf.TabStop = False
        '
        'PRinf
        '
        Me.PRinf.Image = My.Resources.Resources.i
        Me.PRinf.Location = New System.Drawing.Point(350, 92)
        Me.PRinf.Name = "PRinf"
        Me.PRinf.Size = New System.Drawing.Size(13, 13)
        Me.PRinf.TabIndex = 44
        Me.PRinf.TabStop = False
        '
        'FRinf
        '
        Me.FRinf.Image = My.Resources.Resources.i
        Me.FRinf.Location = New System.Drawing.Point(350, 30)
        Me.FRinf.Name = "FRinf"
        Me.FRinf.Size = New System.Drawing.Size(13, 13)
        Me.FRinf.TabIndex = 43
        Me.FRinf.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label4.Location = New System.Drawing.Point(150, 199)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 15)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "%"
        '
        'TTText
        '
        Me.TTText.AutoSize = True
        Me.TTText.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.TTText.Location = New System.Drawing.Point(134, 199)
        Me.TTText.Name = "TTText"
        Me.TTText.Size = New System.Drawing.Size(19, 15)
        Me.TTText.TabIndex = 42
        Me.TTText.Text = "20"
        Me.TTText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label15.Location = New System.Drawing.Point(18, 199)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(117, 15)
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "Transition Thickness:"
        '
        'HSTransitionThickness
        '
        Me.HSTransitionThickness.LargeChange = 1
        Me.HSTransitionThickness.Location = New System.Drawing.Point(18, 221)
        Me.HSTransitionThickness.Maximum = 50
        Me.HSTransitionThickness.Minimum = 1
        Me.HSTransitionThickness.Name = "HSTransitionThickness"
        Me.HSTransitionThickness.Size = New System.Drawing.Size(349, 20)
        Me.HSTransitionThickness.TabIndex = 40
        Me.HSTransitionThickness.Value = 20
        '
        'FSText
        '
        Me.FSText.AutoSize = True
        Me.FSText.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.FSText.Location = New System.Drawing.Point(124, 148)
        Me.FSText.Name = "FSText"
        Me.FSText.Size = New System.Drawing.Size(19, 15)
        Me.FSText.TabIndex = 39
        Me.FSText.Text = "70"
        Me.FSText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label6.Location = New System.Drawing.Point(15, 148)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 15)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "Foveate Sharpness:"
        '
        'HSFoveateSharpness
        '
        Me.HSFoveateSharpness.LargeChange = 1
        Me.HSFoveateSharpness.Location = New System.Drawing.Point(15, 170)
        Me.HSFoveateSharpness.Name = "HSFoveateSharpness"
        Me.HSFoveateSharpness.Size = New System.Drawing.Size(349, 20)
        Me.HSFoveateSharpness.TabIndex = 37
        Me.HSFoveateSharpness.Value = 70
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label8.Location = New System.Drawing.Point(155, 90)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(122, 15)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "% of native resolution"
        '
        'PRText
        '
        Me.PRText.AutoSize = True
        Me.PRText.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.PRText.Location = New System.Drawing.Point(139, 90)
        Me.PRText.Name = "PRText"
        Me.PRText.Size = New System.Drawing.Size(19, 15)
        Me.PRText.TabIndex = 35
        Me.PRText.Text = "50"
        Me.PRText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label10.Location = New System.Drawing.Point(15, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 15)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "Peripheral resolution:"
        '
        'HSPeripheralResolution
        '
        Me.HSPeripheralResolution.LargeChange = 1
        Me.HSPeripheralResolution.Location = New System.Drawing.Point(15, 112)
        Me.HSPeripheralResolution.Maximum = 99
        Me.HSPeripheralResolution.Minimum = 1
        Me.HSPeripheralResolution.Name = "HSPeripheralResolution"
        Me.HSPeripheralResolution.Size = New System.Drawing.Size(349, 20)
        Me.HSPeripheralResolution.TabIndex = 33
        Me.HSPeripheralResolution.Value = 50
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label11.Location = New System.Drawing.Point(145, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(122, 15)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "% of native resolution"
        '
        'FRText
        '
        Me.FRText.AutoSize = True
        Me.FRText.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.FRText.Location = New System.Drawing.Point(123, 28)
        Me.FRText.Name = "FRText"
        Me.FRText.Size = New System.Drawing.Size(25, 15)
        Me.FRText.TabIndex = 31
        Me.FRText.Text = "100"
        Me.FRText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label13.Location = New System.Drawing.Point(14, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(107, 15)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "Foveate resolution:"
        '
        'HSFoveateResolution
        '
        Me.HSFoveateResolution.LargeChange = 1
        Me.HSFoveateResolution.Location = New System.Drawing.Point(14, 50)
        Me.HSFoveateResolution.Maximum = 300
        Me.HSFoveateResolution.Minimum = 50
        Me.HSFoveateResolution.Name = "HSFoveateResolution"
        Me.HSFoveateResolution.Size = New System.Drawing.Size(349, 20)
        Me.HSFoveateResolution.TabIndex = 29
        Me.HSFoveateResolution.Value = 100
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label9.Location = New System.Drawing.Point(335, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 15)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "Rev 1.0.16"
        '
        'TMLogo
        '
        Me.TMLogo.Image = CType(resources.GetObject("TMLogo.Image"), System.Drawing.Image)
        Me.TMLogo.Location = New System.Drawing.Point(12, 688)
        Me.TMLogo.Name = "TMLogo"
        Me.TMLogo.Size = New System.Drawing.Size(60, 60)
        Me.TMLogo.TabIndex = 42
        Me.TMLogo.TabStop = False
        '
        'ButtonApply
        '
        Me.ButtonApply.Enabled = False
        Me.ButtonApply.Location = New System.Drawing.Point(291, 729)
        Me.ButtonApply.Name = "ButtonApply"
        Me.ButtonApply.Size = New System.Drawing.Size(97, 23)
        Me.ButtonApply.TabIndex = 43
        Me.ButtonApply.Text = "Apply"
        Me.ButtonApply.UseVisualStyleBackColor = True
        '
        'Presets
        '
        Me.Presets.Controls.Add(Me.ButtonLES)
        Me.Presets.Controls.Add(Me.ButtonDefault)
        Me.Presets.Controls.Add(Me.ButtonHES)
        Me.Presets.Location = New System.Drawing.Point(12, 611)
        Me.Presets.Name = "Presets"
        Me.Presets.Size = New System.Drawing.Size(378, 54)
        Me.Presets.TabIndex = 45
        Me.Presets.TabStop = False
        Me.Presets.Text = "Presets"
        '
        'ButtonLES
        '
        Me.ButtonLES.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.ButtonLES.Location = New System.Drawing.Point(15, 22)
        Me.ButtonLES.Name = "ButtonLES"
        Me.ButtonLES.Size = New System.Drawing.Size(111, 23)
        Me.ButtonLES.TabIndex = 45
        Me.ButtonLES.Text = "Give me FPS"
        Me.ButtonLES.UseVisualStyleBackColor = True
        '
        'ButtonDefault
        '
        Me.ButtonDefault.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.ButtonDefault.Location = New System.Drawing.Point(138, 22)
        Me.ButtonDefault.Name = "ButtonDefault"
        Me.ButtonDefault.Size = New System.Drawing.Size(101, 23)
        Me.ButtonDefault.TabIndex = 46
        Me.ButtonDefault.Text = "QV Defaults"
        Me.ButtonDefault.UseVisualStyleBackColor = True
        '
        'ButtonHES
        '
        Me.ButtonHES.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.ButtonHES.Location = New System.Drawing.Point(252, 22)
        Me.ButtonHES.Name = "ButtonHES"
        Me.ButtonHES.Size = New System.Drawing.Size(111, 23)
        Me.ButtonHES.TabIndex = 47
        Me.ButtonHES.Text = "TM's Favorite"
        Me.ButtonHES.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point)
        Me.Label14.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label14.Location = New System.Drawing.Point(124, 733)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(130, 15)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "mbucchia's QuadViews"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 7.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point)
        Me.Label16.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label16.Location = New System.Drawing.Point(311, 119)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(82, 12)
        Me.Label16.TabIndex = 47
        Me.Label16.Text = "Check for Update"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 761)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Presets)
        Me.Controls.Add(Me.ButtonApply)
        Me.Controls.Add(Me.TMLogo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CBTurbo)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(418, 800)
        Me.MinimumSize = New System.Drawing.Size(416, 800)
        Me.Name = "Form1"
        Me.Text = "QuadViews Companion App"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.VFOinf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VFSinf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HFSinf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.FVinf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EGinf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.TTinf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FSinf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PRinf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FRinf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Presets.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents CBTurbo As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents VFOText As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents HSVerticalFocusOffset As HScrollBar
    Friend WithEvents Label2 As Label
    Friend WithEvents VFSText As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents HSVerticalFocusSize As HScrollBar
    Friend WithEvents Label3 As Label
    Friend WithEvents HFSText As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents HSHorizontalFocusSize As HScrollBar
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents CBDebugFocusView As CheckBox
    Friend WithEvents CBDebugEyeGaze As CheckBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TTText As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents HSTransitionThickness As HScrollBar
    Friend WithEvents FSText As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents HSFoveateSharpness As HScrollBar
    Friend WithEvents Label8 As Label
    Friend WithEvents PRText As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents HSPeripheralResolution As HScrollBar
    Friend WithEvents Label11 As Label
    Friend WithEvents FRText As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents HSFoveateResolution As HScrollBar
    Friend WithEvents Label4 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents VFOinf As PictureBox
    Friend WithEvents VFSinf As PictureBox
    Friend WithEvents HFSinf As PictureBox
    Friend WithEvents FVinf As PictureBox
    Friend WithEvents EGinf As PictureBox
    Friend WithEvents TTinf As PictureBox
    Friend WithEvents FSinf As PictureBox
    Friend WithEvents PRinf As PictureBox
    Friend WithEvents FRinf As PictureBox
    Friend WithEvents TMLogo As PictureBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents ButtonApply As Button
    Friend WithEvents Presets As GroupBox
    Friend WithEvents ButtonLES As Button
    Friend WithEvents ButtonDefault As Button
    Friend WithEvents ButtonHES As Button
    Friend WithEvents Label14 As Label
    Friend WithEvents Label16 As Label
End Class
