<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucIOMI
    Inherits IOLDT_IOMI.clsUcIOMI

    'UserControl overrides dispose to clean up the component list.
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
        Me.lbModules = New System.Windows.Forms.ListBox()
        Me.pbImage = New System.Windows.Forms.PictureBox()
        Me.lblModules = New System.Windows.Forms.Label()
        Me.lblModuleParameters = New System.Windows.Forms.Label()
        Me.lblPar0 = New System.Windows.Forms.Label()
        Me.lblPar263 = New System.Windows.Forms.Label()
        Me.lblPar258 = New System.Windows.Forms.Label()
        Me.lblPar259 = New System.Windows.Forms.Label()
        Me.LblPar260 = New System.Windows.Forms.Label()
        Me.LblPar261 = New System.Windows.Forms.Label()
        Me.lblPar262 = New System.Windows.Forms.Label()
        Me.lblPar7 = New System.Windows.Forms.Label()
        Me.cbPar0 = New System.Windows.Forms.ComboBox()
        Me.cbPar263_1 = New System.Windows.Forms.ComboBox()
        Me.cbPar258_1 = New System.Windows.Forms.ComboBox()
        Me.cbPar259_1 = New System.Windows.Forms.ComboBox()
        Me.cbPar260_1 = New System.Windows.Forms.ComboBox()
        Me.cbPar261_1 = New System.Windows.Forms.ComboBox()
        Me.cbPar262_1 = New System.Windows.Forms.ComboBox()
        Me.cbPar7_1 = New System.Windows.Forms.ComboBox()
        Me.cbPar256_1 = New System.Windows.Forms.ComboBox()
        Me.lblPort1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPort4 = New System.Windows.Forms.Label()
        Me.lblPort3 = New System.Windows.Forms.Label()
        Me.lblPort2 = New System.Windows.Forms.Label()
        Me.cbPar256_2 = New System.Windows.Forms.ComboBox()
        Me.cbPar256_3 = New System.Windows.Forms.ComboBox()
        Me.cbPar256_4 = New System.Windows.Forms.ComboBox()
        Me.lblProcessDataLength = New System.Windows.Forms.Label()
        Me.lblPDLenMax = New System.Windows.Forms.Label()
        Me.lblPDLenConf = New System.Windows.Forms.Label()
        Me.lblPDLenMaxUnit = New System.Windows.Forms.Label()
        Me.lblPDLenConfUnit = New System.Windows.Forms.Label()
        Me.tbPDLenMaxInput = New System.Windows.Forms.TextBox()
        Me.tbPDLenConfInput = New System.Windows.Forms.TextBox()
        Me.tbPDLenConfOutput = New System.Windows.Forms.TextBox()
        Me.tbPDLenMaxOutput = New System.Windows.Forms.TextBox()
        Me.lblPDInput = New System.Windows.Forms.Label()
        Me.lblPDOutput = New System.Windows.Forms.Label()
        Me.lblPar256 = New System.Windows.Forms.Label()
        Me.cbPar263_2 = New System.Windows.Forms.ComboBox()
        Me.cbPar263_3 = New System.Windows.Forms.ComboBox()
        Me.cbPar263_4 = New System.Windows.Forms.ComboBox()
        Me.cbPar258_2 = New System.Windows.Forms.ComboBox()
        Me.cbPar258_3 = New System.Windows.Forms.ComboBox()
        Me.cbPar258_4 = New System.Windows.Forms.ComboBox()
        Me.cbPar259_2 = New System.Windows.Forms.ComboBox()
        Me.cbPar259_3 = New System.Windows.Forms.ComboBox()
        Me.cbPar259_4 = New System.Windows.Forms.ComboBox()
        Me.cbPar260_2 = New System.Windows.Forms.ComboBox()
        Me.cbPar260_3 = New System.Windows.Forms.ComboBox()
        Me.cbPar260_4 = New System.Windows.Forms.ComboBox()
        Me.cbPar261_2 = New System.Windows.Forms.ComboBox()
        Me.cbPar261_3 = New System.Windows.Forms.ComboBox()
        Me.cbPar261_4 = New System.Windows.Forms.ComboBox()
        Me.cbPar262_2 = New System.Windows.Forms.ComboBox()
        Me.cbPar262_3 = New System.Windows.Forms.ComboBox()
        Me.cbPar262_4 = New System.Windows.Forms.ComboBox()
        Me.cbPar7_2 = New System.Windows.Forms.ComboBox()
        Me.cbPar7_3 = New System.Windows.Forms.ComboBox()
        Me.cbPar7_4 = New System.Windows.Forms.ComboBox()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.cbPar264_4 = New System.Windows.Forms.ComboBox()
        Me.cbPar264_3 = New System.Windows.Forms.ComboBox()
        Me.cbPar264_2 = New System.Windows.Forms.ComboBox()
        Me.cbPar264_1 = New System.Windows.Forms.ComboBox()
        Me.lblPar264 = New System.Windows.Forms.Label()
        CType(Me.pbImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbModules
        '
        Me.lbModules.FormattingEnabled = True
        Me.lbModules.Location = New System.Drawing.Point(6, 139)
        Me.lbModules.Name = "lbModules"
        Me.lbModules.Size = New System.Drawing.Size(204, 147)
        Me.lbModules.TabIndex = 0
        '
        'pbImage
        '
        Me.pbImage.Image = My.Resources.SELLEZO_EX600_LxB1_pic
        Me.pbImage.Location = New System.Drawing.Point(6, 296)
        Me.pbImage.Name = "pbImage"
        Me.pbImage.Size = New System.Drawing.Size(204, 199)
        Me.pbImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbImage.TabIndex = 1
        Me.pbImage.TabStop = False
        '
        'lblModules
        '
        Me.lblModules.AutoSize = True
        Me.lblModules.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModules.Location = New System.Drawing.Point(3, 112)
        Me.lblModules.Name = "lblModules"
        Me.lblModules.Size = New System.Drawing.Size(90, 13)
        Me.lblModules.TabIndex = 2
        Me.lblModules.Text = "List of Masters"
        '
        'lblModuleParameters
        '
        Me.lblModuleParameters.AutoSize = True
        Me.lblModuleParameters.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModuleParameters.Location = New System.Drawing.Point(234, 39)
        Me.lblModuleParameters.Name = "lblModuleParameters"
        Me.lblModuleParameters.Size = New System.Drawing.Size(106, 13)
        Me.lblModuleParameters.TabIndex = 3
        Me.lblModuleParameters.Text = "Master Parameter"
        '
        'lblPar0
        '
        Me.lblPar0.AutoSize = True
        Me.lblPar0.Location = New System.Drawing.Point(234, 64)
        Me.lblPar0.Name = "lblPar0"
        Me.lblPar0.Size = New System.Drawing.Size(102, 13)
        Me.lblPar0.TabIndex = 4
        Me.lblPar0.Text = "Monitor Short Circuit"
        '
        'lblPar263
        '
        Me.lblPar263.AutoSize = True
        Me.lblPar263.Location = New System.Drawing.Point(234, 234)
        Me.lblPar263.Name = "lblPar263"
        Me.lblPar263.Size = New System.Drawing.Size(142, 13)
        Me.lblPar263.TabIndex = 5
        Me.lblPar263.Text = "Process Input Data Mapping"
        '
        'lblPar258
        '
        Me.lblPar258.AutoSize = True
        Me.lblPar258.Location = New System.Drawing.Point(234, 142)
        Me.lblPar258.Name = "lblPar258"
        Me.lblPar258.Size = New System.Drawing.Size(87, 13)
        Me.lblPar258.TabIndex = 6
        Me.lblPar258.Text = "InOut Byte Swap"
        '
        'lblPar259
        '
        Me.lblPar259.AutoSize = True
        Me.lblPar259.Location = New System.Drawing.Point(234, 173)
        Me.lblPar259.Name = "lblPar259"
        Me.lblPar259.Size = New System.Drawing.Size(108, 13)
        Me.lblPar259.TabIndex = 7
        Me.lblPar259.Text = "Fault Output (IO-Link)"
        '
        'LblPar260
        '
        Me.LblPar260.AutoSize = True
        Me.LblPar260.Location = New System.Drawing.Point(234, 204)
        Me.LblPar260.Name = "LblPar260"
        Me.LblPar260.Size = New System.Drawing.Size(116, 13)
        Me.LblPar260.TabIndex = 8
        Me.LblPar260.Text = "Fault Output (DO_C/Q)"
        '
        'LblPar261
        '
        Me.LblPar261.AutoSize = True
        Me.LblPar261.Location = New System.Drawing.Point(234, 332)
        Me.LblPar261.Name = "LblPar261"
        Me.LblPar261.Size = New System.Drawing.Size(102, 13)
        Me.LblPar261.TabIndex = 9
        Me.LblPar261.Text = "Idle Output (IO-Link)"
        '
        'lblPar262
        '
        Me.lblPar262.AutoSize = True
        Me.lblPar262.Location = New System.Drawing.Point(234, 359)
        Me.lblPar262.Name = "lblPar262"
        Me.lblPar262.Size = New System.Drawing.Size(110, 13)
        Me.lblPar262.TabIndex = 10
        Me.lblPar262.Text = "Idle Output (DO_C/Q)"
        '
        'lblPar7
        '
        Me.lblPar7.AutoSize = True
        Me.lblPar7.Location = New System.Drawing.Point(234, 386)
        Me.lblPar7.Name = "lblPar7"
        Me.lblPar7.Size = New System.Drawing.Size(106, 13)
        Me.lblPar7.TabIndex = 11
        Me.lblPar7.Text = "Energy Saving Mode"
        '
        'cbPar0
        '
        Me.cbPar0.FormattingEnabled = True
        Me.cbPar0.Items.AddRange(New Object() {"disable", "enable"})
        Me.cbPar0.Location = New System.Drawing.Point(389, 61)
        Me.cbPar0.Name = "cbPar0"
        Me.cbPar0.Size = New System.Drawing.Size(128, 21)
        Me.cbPar0.TabIndex = 12
        '
        'cbPar263_1
        '
        Me.cbPar263_1.FormattingEnabled = True
        Me.cbPar263_1.Items.AddRange(New Object() {"1 byte IN / OUT", "2 byte IN / OUT", "4 byte IN / OUT", "8 byte IN / OUT", "16 byte IN / OUT", "24 byte IN / OUT", "32 byte IN / OUT", "1 byte IN", "2 byte IN", "4 byte IN", "8 byte IN", "16 byte IN", "24 byte IN", "32 byte IN", "1 byte OUT", "2 byte OUT", "4 byte OUT", "8 byte OUT", "16 byte OUT", "24 byte OUT", "32 byte OUT", "-", "-", "-"})
        Me.cbPar263_1.Location = New System.Drawing.Point(389, 231)
        Me.cbPar263_1.Name = "cbPar263_1"
        Me.cbPar263_1.Size = New System.Drawing.Size(128, 21)
        Me.cbPar263_1.TabIndex = 13
        '
        'cbPar258_1
        '
        Me.cbPar258_1.FormattingEnabled = True
        Me.cbPar258_1.Items.AddRange(New Object() {"direct (no swap)", "swap 16 bit", "swap 32 bit", "swap all"})
        Me.cbPar258_1.Location = New System.Drawing.Point(389, 139)
        Me.cbPar258_1.Name = "cbPar258_1"
        Me.cbPar258_1.Size = New System.Drawing.Size(128, 21)
        Me.cbPar258_1.TabIndex = 14
        '
        'cbPar259_1
        '
        Me.cbPar259_1.FormattingEnabled = True
        Me.cbPar259_1.Items.AddRange(New Object() {"clear, PD OUT valid", "hold", "clear, PD OUT invalid"})
        Me.cbPar259_1.Location = New System.Drawing.Point(389, 170)
        Me.cbPar259_1.Name = "cbPar259_1"
        Me.cbPar259_1.Size = New System.Drawing.Size(128, 21)
        Me.cbPar259_1.TabIndex = 15
        '
        'cbPar260_1
        '
        Me.cbPar260_1.FormattingEnabled = True
        Me.cbPar260_1.Items.AddRange(New Object() {"clear", "hold", "force ON"})
        Me.cbPar260_1.Location = New System.Drawing.Point(389, 201)
        Me.cbPar260_1.Name = "cbPar260_1"
        Me.cbPar260_1.Size = New System.Drawing.Size(128, 21)
        Me.cbPar260_1.TabIndex = 16
        '
        'cbPar261_1
        '
        Me.cbPar261_1.FormattingEnabled = True
        Me.cbPar261_1.Items.AddRange(New Object() {"clear, PD OUT valid", "hold", "clear, PD OUT invalid"})
        Me.cbPar261_1.Location = New System.Drawing.Point(389, 329)
        Me.cbPar261_1.Name = "cbPar261_1"
        Me.cbPar261_1.Size = New System.Drawing.Size(128, 21)
        Me.cbPar261_1.TabIndex = 17
        '
        'cbPar262_1
        '
        Me.cbPar262_1.FormattingEnabled = True
        Me.cbPar262_1.Items.AddRange(New Object() {"clear", "hold", "force ON"})
        Me.cbPar262_1.Location = New System.Drawing.Point(389, 356)
        Me.cbPar262_1.Name = "cbPar262_1"
        Me.cbPar262_1.Size = New System.Drawing.Size(128, 21)
        Me.cbPar262_1.TabIndex = 18
        '
        'cbPar7_1
        '
        Me.cbPar7_1.FormattingEnabled = True
        Me.cbPar7_1.Items.AddRange(New Object() {"continue operation", "L+/P24 off, clear input data", "L+/P24 off, maintain input data"})
        Me.cbPar7_1.Location = New System.Drawing.Point(389, 383)
        Me.cbPar7_1.Name = "cbPar7_1"
        Me.cbPar7_1.Size = New System.Drawing.Size(128, 21)
        Me.cbPar7_1.TabIndex = 19
        '
        'cbPar256_1
        '
        Me.cbPar256_1.FormattingEnabled = True
        Me.cbPar256_1.Items.AddRange(New Object() {"ON", "OFF"})
        Me.cbPar256_1.Location = New System.Drawing.Point(389, 301)
        Me.cbPar256_1.Name = "cbPar256_1"
        Me.cbPar256_1.Size = New System.Drawing.Size(128, 21)
        Me.cbPar256_1.TabIndex = 21
        '
        'lblPort1
        '
        Me.lblPort1.AutoSize = True
        Me.lblPort1.Location = New System.Drawing.Point(425, 112)
        Me.lblPort1.Name = "lblPort1"
        Me.lblPort1.Size = New System.Drawing.Size(35, 13)
        Me.lblPort1.TabIndex = 20
        Me.lblPort1.Text = "Port 1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(234, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Port specific Parameter"
        '
        'lblPort4
        '
        Me.lblPort4.AutoSize = True
        Me.lblPort4.Location = New System.Drawing.Point(825, 112)
        Me.lblPort4.Name = "lblPort4"
        Me.lblPort4.Size = New System.Drawing.Size(35, 13)
        Me.lblPort4.TabIndex = 28
        Me.lblPort4.Text = "Port 4"
        '
        'lblPort3
        '
        Me.lblPort3.AutoSize = True
        Me.lblPort3.Location = New System.Drawing.Point(694, 112)
        Me.lblPort3.Name = "lblPort3"
        Me.lblPort3.Size = New System.Drawing.Size(35, 13)
        Me.lblPort3.TabIndex = 26
        Me.lblPort3.Text = "Port 3"
        '
        'lblPort2
        '
        Me.lblPort2.AutoSize = True
        Me.lblPort2.Location = New System.Drawing.Point(564, 112)
        Me.lblPort2.Name = "lblPort2"
        Me.lblPort2.Size = New System.Drawing.Size(35, 13)
        Me.lblPort2.TabIndex = 24
        Me.lblPort2.Text = "Port 2"
        '
        'cbPar256_2
        '
        Me.cbPar256_2.FormattingEnabled = True
        Me.cbPar256_2.Items.AddRange(New Object() {"ON", "OFF"})
        Me.cbPar256_2.Location = New System.Drawing.Point(523, 301)
        Me.cbPar256_2.Name = "cbPar256_2"
        Me.cbPar256_2.Size = New System.Drawing.Size(128, 21)
        Me.cbPar256_2.TabIndex = 38
        '
        'cbPar256_3
        '
        Me.cbPar256_3.FormattingEnabled = True
        Me.cbPar256_3.Items.AddRange(New Object() {"ON", "OFF"})
        Me.cbPar256_3.Location = New System.Drawing.Point(657, 301)
        Me.cbPar256_3.Name = "cbPar256_3"
        Me.cbPar256_3.Size = New System.Drawing.Size(128, 21)
        Me.cbPar256_3.TabIndex = 39
        '
        'cbPar256_4
        '
        Me.cbPar256_4.FormattingEnabled = True
        Me.cbPar256_4.Items.AddRange(New Object() {"ON", "OFF"})
        Me.cbPar256_4.Location = New System.Drawing.Point(791, 301)
        Me.cbPar256_4.Name = "cbPar256_4"
        Me.cbPar256_4.Size = New System.Drawing.Size(128, 21)
        Me.cbPar256_4.TabIndex = 40
        '
        'lblProcessDataLength
        '
        Me.lblProcessDataLength.AutoSize = True
        Me.lblProcessDataLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcessDataLength.Location = New System.Drawing.Point(3, 9)
        Me.lblProcessDataLength.Name = "lblProcessDataLength"
        Me.lblProcessDataLength.Size = New System.Drawing.Size(141, 13)
        Me.lblProcessDataLength.TabIndex = 44
        Me.lblProcessDataLength.Text = "Total Input/Output Size"
        '
        'lblPDLenMax
        '
        Me.lblPDLenMax.AutoSize = True
        Me.lblPDLenMax.Location = New System.Drawing.Point(3, 46)
        Me.lblPDLenMax.Name = "lblPDLenMax"
        Me.lblPDLenMax.Size = New System.Drawing.Size(51, 13)
        Me.lblPDLenMax.TabIndex = 45
        Me.lblPDLenMax.Text = "Maximum"
        '
        'lblPDLenConf
        '
        Me.lblPDLenConf.AutoSize = True
        Me.lblPDLenConf.Location = New System.Drawing.Point(3, 69)
        Me.lblPDLenConf.Name = "lblPDLenConf"
        Me.lblPDLenConf.Size = New System.Drawing.Size(58, 13)
        Me.lblPDLenConf.TabIndex = 46
        Me.lblPDLenConf.Text = "Configured"
        '
        'lblPDLenMaxUnit
        '
        Me.lblPDLenMaxUnit.AutoSize = True
        Me.lblPDLenMaxUnit.Location = New System.Drawing.Point(174, 46)
        Me.lblPDLenMaxUnit.Name = "lblPDLenMaxUnit"
        Me.lblPDLenMaxUnit.Size = New System.Drawing.Size(27, 13)
        Me.lblPDLenMaxUnit.TabIndex = 47
        Me.lblPDLenMaxUnit.Text = "byte"
        '
        'lblPDLenConfUnit
        '
        Me.lblPDLenConfUnit.AutoSize = True
        Me.lblPDLenConfUnit.Location = New System.Drawing.Point(174, 69)
        Me.lblPDLenConfUnit.Name = "lblPDLenConfUnit"
        Me.lblPDLenConfUnit.Size = New System.Drawing.Size(27, 13)
        Me.lblPDLenConfUnit.TabIndex = 48
        Me.lblPDLenConfUnit.Text = "byte"
        '
        'tbPDLenMaxInput
        '
        Me.tbPDLenMaxInput.Location = New System.Drawing.Point(78, 44)
        Me.tbPDLenMaxInput.Name = "tbPDLenMaxInput"
        Me.tbPDLenMaxInput.Size = New System.Drawing.Size(44, 20)
        Me.tbPDLenMaxInput.TabIndex = 49
        Me.tbPDLenMaxInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbPDLenConfInput
        '
        Me.tbPDLenConfInput.Location = New System.Drawing.Point(78, 66)
        Me.tbPDLenConfInput.Name = "tbPDLenConfInput"
        Me.tbPDLenConfInput.Size = New System.Drawing.Size(44, 20)
        Me.tbPDLenConfInput.TabIndex = 50
        Me.tbPDLenConfInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbPDLenConfOutput
        '
        Me.tbPDLenConfOutput.Location = New System.Drawing.Point(128, 66)
        Me.tbPDLenConfOutput.Name = "tbPDLenConfOutput"
        Me.tbPDLenConfOutput.Size = New System.Drawing.Size(44, 20)
        Me.tbPDLenConfOutput.TabIndex = 52
        Me.tbPDLenConfOutput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbPDLenMaxOutput
        '
        Me.tbPDLenMaxOutput.Location = New System.Drawing.Point(128, 44)
        Me.tbPDLenMaxOutput.Name = "tbPDLenMaxOutput"
        Me.tbPDLenMaxOutput.Size = New System.Drawing.Size(44, 20)
        Me.tbPDLenMaxOutput.TabIndex = 51
        Me.tbPDLenMaxOutput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPDInput
        '
        Me.lblPDInput.AutoSize = True
        Me.lblPDInput.Location = New System.Drawing.Point(75, 28)
        Me.lblPDInput.Name = "lblPDInput"
        Me.lblPDInput.Size = New System.Drawing.Size(31, 13)
        Me.lblPDInput.TabIndex = 53
        Me.lblPDInput.Text = "Input"
        '
        'lblPDOutput
        '
        Me.lblPDOutput.AutoSize = True
        Me.lblPDOutput.Location = New System.Drawing.Point(125, 28)
        Me.lblPDOutput.Name = "lblPDOutput"
        Me.lblPDOutput.Size = New System.Drawing.Size(39, 13)
        Me.lblPDOutput.TabIndex = 54
        Me.lblPDOutput.Text = "Output"
        '
        'lblPar256
        '
        Me.lblPar256.AutoSize = True
        Me.lblPar256.Location = New System.Drawing.Point(234, 304)
        Me.lblPar256.Name = "lblPar256"
        Me.lblPar256.Size = New System.Drawing.Size(54, 13)
        Me.lblPar256.TabIndex = 55
        Me.lblPar256.Text = "L+ control"
        '
        'cbPar263_2
        '
        Me.cbPar263_2.FormattingEnabled = True
        Me.cbPar263_2.Items.AddRange(New Object() {"1 byte IN / OUT", "2 byte IN / OUT", "4 byte IN / OUT", "8 byte IN / OUT", "16 byte IN / OUT", "24 byte IN / OUT", "32 byte IN / OUT", "1 byte IN", "2 byte IN", "4 byte IN", "8 byte IN", "16 byte IN", "24 byte IN", "32 byte IN", "1 byte OUT", "2 byte OUT", "4 byte OUT", "8 byte OUT", "16 byte OUT", "24 byte OUT", "32 byte OUT", "-", "-", "-"})
        Me.cbPar263_2.Location = New System.Drawing.Point(523, 231)
        Me.cbPar263_2.Name = "cbPar263_2"
        Me.cbPar263_2.Size = New System.Drawing.Size(128, 21)
        Me.cbPar263_2.TabIndex = 56
        '
        'cbPar263_3
        '
        Me.cbPar263_3.FormattingEnabled = True
        Me.cbPar263_3.Items.AddRange(New Object() {"1 byte IN / OUT", "2 byte IN / OUT", "4 byte IN / OUT", "8 byte IN / OUT", "16 byte IN / OUT", "24 byte IN / OUT", "32 byte IN / OUT", "1 byte IN", "2 byte IN", "4 byte IN", "8 byte IN", "16 byte IN", "24 byte IN", "32 byte IN", "1 byte OUT", "2 byte OUT", "4 byte OUT", "8 byte OUT", "16 byte OUT", "24 byte OUT", "32 byte OUT", "-", "-", "-"})
        Me.cbPar263_3.Location = New System.Drawing.Point(657, 231)
        Me.cbPar263_3.Name = "cbPar263_3"
        Me.cbPar263_3.Size = New System.Drawing.Size(128, 21)
        Me.cbPar263_3.TabIndex = 57
        '
        'cbPar263_4
        '
        Me.cbPar263_4.FormattingEnabled = True
        Me.cbPar263_4.Items.AddRange(New Object() {"1 byte IN / OUT", "2 byte IN / OUT", "4 byte IN / OUT", "8 byte IN / OUT", "16 byte IN / OUT", "24 byte IN / OUT", "32 byte IN / OUT", "1 byte IN", "2 byte IN", "4 byte IN", "8 byte IN", "16 byte IN", "24 byte IN", "32 byte IN", "1 byte OUT", "2 byte OUT", "4 byte OUT", "8 byte OUT", "16 byte OUT", "24 byte OUT", "32 byte OUT", "-", "-", "-"})
        Me.cbPar263_4.Location = New System.Drawing.Point(791, 231)
        Me.cbPar263_4.Name = "cbPar263_4"
        Me.cbPar263_4.Size = New System.Drawing.Size(128, 21)
        Me.cbPar263_4.TabIndex = 58
        '
        'cbPar258_2
        '
        Me.cbPar258_2.FormattingEnabled = True
        Me.cbPar258_2.Items.AddRange(New Object() {"direct (no swap)", "swap 16 bit", "swap 32 bit", "swap all"})
        Me.cbPar258_2.Location = New System.Drawing.Point(523, 139)
        Me.cbPar258_2.Name = "cbPar258_2"
        Me.cbPar258_2.Size = New System.Drawing.Size(128, 21)
        Me.cbPar258_2.TabIndex = 59
        '
        'cbPar258_3
        '
        Me.cbPar258_3.FormattingEnabled = True
        Me.cbPar258_3.Items.AddRange(New Object() {"direct (no swap)", "swap 16 bit", "swap 32 bit", "swap all"})
        Me.cbPar258_3.Location = New System.Drawing.Point(657, 139)
        Me.cbPar258_3.Name = "cbPar258_3"
        Me.cbPar258_3.Size = New System.Drawing.Size(128, 21)
        Me.cbPar258_3.TabIndex = 60
        '
        'cbPar258_4
        '
        Me.cbPar258_4.FormattingEnabled = True
        Me.cbPar258_4.Items.AddRange(New Object() {"direct (no swap)", "swap 16 bit", "swap 32 bit", "swap all"})
        Me.cbPar258_4.Location = New System.Drawing.Point(791, 139)
        Me.cbPar258_4.Name = "cbPar258_4"
        Me.cbPar258_4.Size = New System.Drawing.Size(128, 21)
        Me.cbPar258_4.TabIndex = 61
        '
        'cbPar259_2
        '
        Me.cbPar259_2.FormattingEnabled = True
        Me.cbPar259_2.Items.AddRange(New Object() {"clear, PD OUT valid", "hold", "clear, PD OUT invalid"})
        Me.cbPar259_2.Location = New System.Drawing.Point(523, 170)
        Me.cbPar259_2.Name = "cbPar259_2"
        Me.cbPar259_2.Size = New System.Drawing.Size(128, 21)
        Me.cbPar259_2.TabIndex = 62
        '
        'cbPar259_3
        '
        Me.cbPar259_3.FormattingEnabled = True
        Me.cbPar259_3.Items.AddRange(New Object() {"clear, PD OUT valid", "hold", "clear, PD OUT invalid"})
        Me.cbPar259_3.Location = New System.Drawing.Point(657, 170)
        Me.cbPar259_3.Name = "cbPar259_3"
        Me.cbPar259_3.Size = New System.Drawing.Size(128, 21)
        Me.cbPar259_3.TabIndex = 63
        '
        'cbPar259_4
        '
        Me.cbPar259_4.FormattingEnabled = True
        Me.cbPar259_4.Items.AddRange(New Object() {"clear, PD OUT valid", "hold", "clear, PD OUT invalid"})
        Me.cbPar259_4.Location = New System.Drawing.Point(791, 170)
        Me.cbPar259_4.Name = "cbPar259_4"
        Me.cbPar259_4.Size = New System.Drawing.Size(128, 21)
        Me.cbPar259_4.TabIndex = 64
        '
        'cbPar260_2
        '
        Me.cbPar260_2.FormattingEnabled = True
        Me.cbPar260_2.Items.AddRange(New Object() {"clear", "hold", "force ON"})
        Me.cbPar260_2.Location = New System.Drawing.Point(523, 201)
        Me.cbPar260_2.Name = "cbPar260_2"
        Me.cbPar260_2.Size = New System.Drawing.Size(128, 21)
        Me.cbPar260_2.TabIndex = 65
        '
        'cbPar260_3
        '
        Me.cbPar260_3.FormattingEnabled = True
        Me.cbPar260_3.Items.AddRange(New Object() {"clear", "hold", "force ON"})
        Me.cbPar260_3.Location = New System.Drawing.Point(657, 201)
        Me.cbPar260_3.Name = "cbPar260_3"
        Me.cbPar260_3.Size = New System.Drawing.Size(128, 21)
        Me.cbPar260_3.TabIndex = 66
        '
        'cbPar260_4
        '
        Me.cbPar260_4.FormattingEnabled = True
        Me.cbPar260_4.Items.AddRange(New Object() {"clear", "hold", "force ON"})
        Me.cbPar260_4.Location = New System.Drawing.Point(791, 201)
        Me.cbPar260_4.Name = "cbPar260_4"
        Me.cbPar260_4.Size = New System.Drawing.Size(128, 21)
        Me.cbPar260_4.TabIndex = 67
        '
        'cbPar261_2
        '
        Me.cbPar261_2.FormattingEnabled = True
        Me.cbPar261_2.Items.AddRange(New Object() {"clear, PD OUT valid", "hold", "clear, PD OUT invalid"})
        Me.cbPar261_2.Location = New System.Drawing.Point(523, 329)
        Me.cbPar261_2.Name = "cbPar261_2"
        Me.cbPar261_2.Size = New System.Drawing.Size(128, 21)
        Me.cbPar261_2.TabIndex = 69
        '
        'cbPar261_3
        '
        Me.cbPar261_3.FormattingEnabled = True
        Me.cbPar261_3.Items.AddRange(New Object() {"clear, PD OUT valid", "hold", "clear, PD OUT invalid"})
        Me.cbPar261_3.Location = New System.Drawing.Point(657, 329)
        Me.cbPar261_3.Name = "cbPar261_3"
        Me.cbPar261_3.Size = New System.Drawing.Size(128, 21)
        Me.cbPar261_3.TabIndex = 70
        '
        'cbPar261_4
        '
        Me.cbPar261_4.FormattingEnabled = True
        Me.cbPar261_4.Items.AddRange(New Object() {"clear, PD OUT valid", "hold", "clear, PD OUT invalid"})
        Me.cbPar261_4.Location = New System.Drawing.Point(791, 329)
        Me.cbPar261_4.Name = "cbPar261_4"
        Me.cbPar261_4.Size = New System.Drawing.Size(128, 21)
        Me.cbPar261_4.TabIndex = 71
        '
        'cbPar262_2
        '
        Me.cbPar262_2.FormattingEnabled = True
        Me.cbPar262_2.Items.AddRange(New Object() {"clear", "hold", "force ON"})
        Me.cbPar262_2.Location = New System.Drawing.Point(524, 356)
        Me.cbPar262_2.Name = "cbPar262_2"
        Me.cbPar262_2.Size = New System.Drawing.Size(128, 21)
        Me.cbPar262_2.TabIndex = 72
        '
        'cbPar262_3
        '
        Me.cbPar262_3.FormattingEnabled = True
        Me.cbPar262_3.Items.AddRange(New Object() {"clear", "hold", "force ON"})
        Me.cbPar262_3.Location = New System.Drawing.Point(657, 356)
        Me.cbPar262_3.Name = "cbPar262_3"
        Me.cbPar262_3.Size = New System.Drawing.Size(128, 21)
        Me.cbPar262_3.TabIndex = 73
        '
        'cbPar262_4
        '
        Me.cbPar262_4.FormattingEnabled = True
        Me.cbPar262_4.Items.AddRange(New Object() {"clear", "hold", "force ON"})
        Me.cbPar262_4.Location = New System.Drawing.Point(791, 356)
        Me.cbPar262_4.Name = "cbPar262_4"
        Me.cbPar262_4.Size = New System.Drawing.Size(128, 21)
        Me.cbPar262_4.TabIndex = 74
        '
        'cbPar7_2
        '
        Me.cbPar7_2.FormattingEnabled = True
        Me.cbPar7_2.Items.AddRange(New Object() {"continue operation", "L+/P24 off, clear input data", "L+/P24 off, maintain input data"})
        Me.cbPar7_2.Location = New System.Drawing.Point(523, 383)
        Me.cbPar7_2.Name = "cbPar7_2"
        Me.cbPar7_2.Size = New System.Drawing.Size(128, 21)
        Me.cbPar7_2.TabIndex = 75
        '
        'cbPar7_3
        '
        Me.cbPar7_3.FormattingEnabled = True
        Me.cbPar7_3.Items.AddRange(New Object() {"continue operation", "L+/P24 off, clear input data", "L+/P24 off, maintain input data"})
        Me.cbPar7_3.Location = New System.Drawing.Point(657, 383)
        Me.cbPar7_3.Name = "cbPar7_3"
        Me.cbPar7_3.Size = New System.Drawing.Size(128, 21)
        Me.cbPar7_3.TabIndex = 76
        '
        'cbPar7_4
        '
        Me.cbPar7_4.FormattingEnabled = True
        Me.cbPar7_4.Items.AddRange(New Object() {"continue operation", "L+/P24 off, clear input data", "L+/P24 off, maintain input data"})
        Me.cbPar7_4.Location = New System.Drawing.Point(791, 383)
        Me.cbPar7_4.Name = "cbPar7_4"
        Me.cbPar7_4.Size = New System.Drawing.Size(128, 21)
        Me.cbPar7_4.TabIndex = 77
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.ForeColor = System.Drawing.Color.Blue
        Me.lblMessage.Location = New System.Drawing.Point(386, 454)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(50, 13)
        Me.lblMessage.TabIndex = 78
        Me.lblMessage.Text = "Message"
        '
        'cbPar264_4
        '
        Me.cbPar264_4.FormattingEnabled = True
        Me.cbPar264_4.Items.AddRange(New Object() {"1 byte IN / OUT", "2 byte IN / OUT", "4 byte IN / OUT", "8 byte IN / OUT", "16 byte IN / OUT", "24 byte IN / OUT", "32 byte IN / OUT", "1 byte IN", "2 byte IN", "4 byte IN", "8 byte IN", "16 byte IN", "24 byte IN", "32 byte IN", "1 byte OUT", "2 byte OUT", "4 byte OUT", "8 byte OUT", "16 byte OUT", "24 byte OUT", "32 byte OUT", "-", "-", "-"})
        Me.cbPar264_4.Location = New System.Drawing.Point(791, 262)
        Me.cbPar264_4.Name = "cbPar264_4"
        Me.cbPar264_4.Size = New System.Drawing.Size(128, 21)
        Me.cbPar264_4.TabIndex = 83
        '
        'cbPar264_3
        '
        Me.cbPar264_3.FormattingEnabled = True
        Me.cbPar264_3.Items.AddRange(New Object() {"1 byte IN / OUT", "2 byte IN / OUT", "4 byte IN / OUT", "8 byte IN / OUT", "16 byte IN / OUT", "24 byte IN / OUT", "32 byte IN / OUT", "1 byte IN", "2 byte IN", "4 byte IN", "8 byte IN", "16 byte IN", "24 byte IN", "32 byte IN", "1 byte OUT", "2 byte OUT", "4 byte OUT", "8 byte OUT", "16 byte OUT", "24 byte OUT", "32 byte OUT", "-", "-", "-"})
        Me.cbPar264_3.Location = New System.Drawing.Point(657, 262)
        Me.cbPar264_3.Name = "cbPar264_3"
        Me.cbPar264_3.Size = New System.Drawing.Size(128, 21)
        Me.cbPar264_3.TabIndex = 82
        '
        'cbPar264_2
        '
        Me.cbPar264_2.FormattingEnabled = True
        Me.cbPar264_2.Items.AddRange(New Object() {"1 byte IN / OUT", "2 byte IN / OUT", "4 byte IN / OUT", "8 byte IN / OUT", "16 byte IN / OUT", "24 byte IN / OUT", "32 byte IN / OUT", "1 byte IN", "2 byte IN", "4 byte IN", "8 byte IN", "16 byte IN", "24 byte IN", "32 byte IN", "1 byte OUT", "2 byte OUT", "4 byte OUT", "8 byte OUT", "16 byte OUT", "24 byte OUT", "32 byte OUT", "-", "-", "-"})
        Me.cbPar264_2.Location = New System.Drawing.Point(523, 262)
        Me.cbPar264_2.Name = "cbPar264_2"
        Me.cbPar264_2.Size = New System.Drawing.Size(128, 21)
        Me.cbPar264_2.TabIndex = 81
        '
        'cbPar264_1
        '
        Me.cbPar264_1.FormattingEnabled = True
        Me.cbPar264_1.Items.AddRange(New Object() {"1 byte IN / OUT", "2 byte IN / OUT", "4 byte IN / OUT", "8 byte IN / OUT", "16 byte IN / OUT", "24 byte IN / OUT", "32 byte IN / OUT", "1 byte IN", "2 byte IN", "4 byte IN", "8 byte IN", "16 byte IN", "24 byte IN", "32 byte IN", "1 byte OUT", "2 byte OUT", "4 byte OUT", "8 byte OUT", "16 byte OUT", "24 byte OUT", "32 byte OUT", "-", "-", "-"})
        Me.cbPar264_1.Location = New System.Drawing.Point(389, 262)
        Me.cbPar264_1.Name = "cbPar264_1"
        Me.cbPar264_1.Size = New System.Drawing.Size(128, 21)
        Me.cbPar264_1.TabIndex = 80
        '
        'lblPar264
        '
        Me.lblPar264.AutoSize = True
        Me.lblPar264.Location = New System.Drawing.Point(234, 265)
        Me.lblPar264.Name = "lblPar264"
        Me.lblPar264.Size = New System.Drawing.Size(150, 13)
        Me.lblPar264.TabIndex = 79
        Me.lblPar264.Text = "Process Output Data Mapping"
        '
        'ucIOMI
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.cbPar264_4)
        Me.Controls.Add(Me.cbPar264_3)
        Me.Controls.Add(Me.cbPar264_2)
        Me.Controls.Add(Me.cbPar264_1)
        Me.Controls.Add(Me.lblPar264)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.cbPar7_4)
        Me.Controls.Add(Me.cbPar7_3)
        Me.Controls.Add(Me.cbPar7_2)
        Me.Controls.Add(Me.cbPar262_4)
        Me.Controls.Add(Me.cbPar262_3)
        Me.Controls.Add(Me.cbPar262_2)
        Me.Controls.Add(Me.cbPar261_4)
        Me.Controls.Add(Me.cbPar261_3)
        Me.Controls.Add(Me.cbPar261_2)
        Me.Controls.Add(Me.cbPar260_4)
        Me.Controls.Add(Me.cbPar260_3)
        Me.Controls.Add(Me.cbPar260_2)
        Me.Controls.Add(Me.cbPar259_4)
        Me.Controls.Add(Me.cbPar259_3)
        Me.Controls.Add(Me.cbPar259_2)
        Me.Controls.Add(Me.cbPar258_4)
        Me.Controls.Add(Me.cbPar258_3)
        Me.Controls.Add(Me.cbPar258_2)
        Me.Controls.Add(Me.cbPar263_4)
        Me.Controls.Add(Me.cbPar263_3)
        Me.Controls.Add(Me.cbPar263_2)
        Me.Controls.Add(Me.lblPar256)
        Me.Controls.Add(Me.lblPDOutput)
        Me.Controls.Add(Me.lblPDInput)
        Me.Controls.Add(Me.tbPDLenConfOutput)
        Me.Controls.Add(Me.tbPDLenMaxOutput)
        Me.Controls.Add(Me.tbPDLenConfInput)
        Me.Controls.Add(Me.tbPDLenMaxInput)
        Me.Controls.Add(Me.lblPDLenConfUnit)
        Me.Controls.Add(Me.lblPDLenMaxUnit)
        Me.Controls.Add(Me.lblPDLenConf)
        Me.Controls.Add(Me.lblPDLenMax)
        Me.Controls.Add(Me.lblProcessDataLength)
        Me.Controls.Add(Me.cbPar256_4)
        Me.Controls.Add(Me.cbPar256_3)
        Me.Controls.Add(Me.cbPar256_2)
        Me.Controls.Add(Me.lblPort4)
        Me.Controls.Add(Me.lblPort3)
        Me.Controls.Add(Me.lblPort2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbPar256_1)
        Me.Controls.Add(Me.lblPort1)
        Me.Controls.Add(Me.cbPar7_1)
        Me.Controls.Add(Me.cbPar262_1)
        Me.Controls.Add(Me.cbPar261_1)
        Me.Controls.Add(Me.cbPar260_1)
        Me.Controls.Add(Me.cbPar259_1)
        Me.Controls.Add(Me.cbPar258_1)
        Me.Controls.Add(Me.cbPar263_1)
        Me.Controls.Add(Me.cbPar0)
        Me.Controls.Add(Me.lblPar7)
        Me.Controls.Add(Me.lblPar262)
        Me.Controls.Add(Me.LblPar261)
        Me.Controls.Add(Me.LblPar260)
        Me.Controls.Add(Me.lblPar259)
        Me.Controls.Add(Me.lblPar258)
        Me.Controls.Add(Me.lblPar263)
        Me.Controls.Add(Me.lblPar0)
        Me.Controls.Add(Me.lblModuleParameters)
        Me.Controls.Add(Me.lblModules)
        Me.Controls.Add(Me.pbImage)
        Me.Controls.Add(Me.lbModules)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "ucIOMI"
        Me.Size = New System.Drawing.Size(924, 508)
        CType(Me.pbImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbModules As ListBox
    Friend WithEvents pbImage As PictureBox
    Friend WithEvents lblModules As Label
    Friend WithEvents lblModuleParameters As Label
    Friend WithEvents lblPar0 As Label
    Friend WithEvents lblPar263 As Label
    Friend WithEvents lblPar258 As Label
    Friend WithEvents lblPar259 As Label
    Friend WithEvents LblPar260 As Label
    Friend WithEvents LblPar261 As Label
    Friend WithEvents lblPar262 As Label
    Friend WithEvents lblPar7 As Label
    Friend WithEvents cbPar0 As ComboBox
    Friend WithEvents cbPar263_1 As ComboBox
    Friend WithEvents cbPar258_1 As ComboBox
    Friend WithEvents cbPar259_1 As ComboBox
    Friend WithEvents cbPar260_1 As ComboBox
    Friend WithEvents cbPar261_1 As ComboBox
    Friend WithEvents cbPar262_1 As ComboBox
    Friend WithEvents cbPar7_1 As ComboBox
    Friend WithEvents cbPar256_1 As ComboBox
    Friend WithEvents lblPort1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblPort4 As Label
    Friend WithEvents lblPort3 As Label
    Friend WithEvents lblPort2 As Label
    Friend WithEvents cbPar256_2 As ComboBox
    Friend WithEvents cbPar256_3 As ComboBox
    Friend WithEvents cbPar256_4 As ComboBox
    Friend WithEvents lblProcessDataLength As Label
    Friend WithEvents lblPDLenMax As Label
    Friend WithEvents lblPDLenConf As Label
    Friend WithEvents lblPDLenMaxUnit As Label
    Friend WithEvents lblPDLenConfUnit As Label
    Friend WithEvents tbPDLenMaxInput As TextBox
    Friend WithEvents tbPDLenConfInput As TextBox
    Friend WithEvents tbPDLenConfOutput As TextBox
    Friend WithEvents tbPDLenMaxOutput As TextBox
    Friend WithEvents lblPDInput As Label
    Friend WithEvents lblPDOutput As Label
    Friend WithEvents lblPar256 As Label
    Friend WithEvents cbPar263_2 As ComboBox
    Friend WithEvents cbPar263_3 As ComboBox
    Friend WithEvents cbPar263_4 As ComboBox
    Friend WithEvents cbPar258_2 As ComboBox
    Friend WithEvents cbPar258_3 As ComboBox
    Friend WithEvents cbPar258_4 As ComboBox
    Friend WithEvents cbPar259_2 As ComboBox
    Friend WithEvents cbPar259_3 As ComboBox
    Friend WithEvents cbPar259_4 As ComboBox
    Friend WithEvents cbPar260_2 As ComboBox
    Friend WithEvents cbPar260_3 As ComboBox
    Friend WithEvents cbPar260_4 As ComboBox
    Friend WithEvents cbPar261_2 As ComboBox
    Friend WithEvents cbPar261_3 As ComboBox
    Friend WithEvents cbPar261_4 As ComboBox
    Friend WithEvents cbPar262_2 As ComboBox
    Friend WithEvents cbPar262_3 As ComboBox
    Friend WithEvents cbPar262_4 As ComboBox
    Friend WithEvents cbPar7_2 As ComboBox
    Friend WithEvents cbPar7_3 As ComboBox
    Friend WithEvents cbPar7_4 As ComboBox
    Friend WithEvents lblMessage As Label
    Friend WithEvents cbPar264_4 As ComboBox
    Friend WithEvents cbPar264_3 As ComboBox
    Friend WithEvents cbPar264_2 As ComboBox
    Friend WithEvents cbPar264_1 As ComboBox
    Friend WithEvents lblPar264 As Label
End Class
