Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonProAir2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonProAir1 = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtInRHPro = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtInTPro = New System.Windows.Forms.TextBox()
        Me.TxtInXPro = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxModel = New System.Windows.Forms.ComboBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtOutRHPro = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtOutDpPro = New System.Windows.Forms.TextBox()
        Me.TxtOutXPro = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtOutTPro = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonReactAir2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonReactAir1 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtInRHRig = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtInTRig = New System.Windows.Forms.TextBox()
        Me.TxtInXRig = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TxtOutRHRig = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtOutXRig = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtOutTRig = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.ButtonCalc = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TxtProjectName = New System.Windows.Forms.TextBox()
        Me.TxtCapacity = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.TxtPowerReact = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtDryAirFlow = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtPowerSupply = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtReactAirFlow = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.ButtonUtility2 = New System.Windows.Forms.Button()
        Me.WarningCalc = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ChangeDryAirFlow = New System.Windows.Forms.NumericUpDown()
        Me.Label_SetPointRig = New System.Windows.Forms.Label()
        Me.ChangeAltitude = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ButtonPDF = New System.Windows.Forms.Button()
        Me.ButtonUtility = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ChangeTempRig = New System.Windows.Forms.NumericUpDown()
        Me.ProgressBarPowerReg = New System.Windows.Forms.ProgressBar()
        Me.LabelTempRig = New System.Windows.Forms.Label()
        Me.TxtCapacity24h = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RadioButtonRegEle = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRegVap = New System.Windows.Forms.RadioButton()
        Me.Label_KindReg = New System.Windows.Forms.Label()
        Me.ChangeSteamBar = New System.Windows.Forms.NumericUpDown()
        Me.Label_SteamBar = New System.Windows.Forms.Label()
        Me.Label_TempSteam = New System.Windows.Forms.Label()
        Me.Label_FlowSteam = New System.Windows.Forms.Label()
        Me.RadioButtonRegGas = New System.Windows.Forms.RadioButton()
        Me.Label_FlowGas = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.ChangeDryAirFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChangeAltitude, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChangeTempRig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChangeSteamBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButtonProAir2)
        Me.GroupBox1.Controls.Add(Me.RadioButtonProAir1)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TxtInRHPro)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxtInTPro)
        Me.GroupBox1.Controls.Add(Me.TxtInXPro)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 292)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(121, 95)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Process Air"
        '
        'RadioButtonProAir2
        '
        Me.RadioButtonProAir2.AutoSize = True
        Me.RadioButtonProAir2.Checked = True
        Me.RadioButtonProAir2.Location = New System.Drawing.Point(6, 46)
        Me.RadioButtonProAir2.Name = "RadioButtonProAir2"
        Me.RadioButtonProAir2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonProAir2.TabIndex = 11
        Me.RadioButtonProAir2.TabStop = True
        Me.RadioButtonProAir2.UseVisualStyleBackColor = True
        '
        'RadioButtonProAir1
        '
        Me.RadioButtonProAir1.AutoSize = True
        Me.RadioButtonProAir1.Location = New System.Drawing.Point(6, 67)
        Me.RadioButtonProAir1.Name = "RadioButtonProAir1"
        Me.RadioButtonProAir1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonProAir1.TabIndex = 10
        Me.RadioButtonProAir1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(73, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 16)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "RH%"
        '
        'TxtInRHPro
        '
        Me.TxtInRHPro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInRHPro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInRHPro.Location = New System.Drawing.Point(23, 42)
        Me.TxtInRHPro.MaxLength = 4
        Me.TxtInRHPro.Name = "TxtInRHPro"
        Me.TxtInRHPro.Size = New System.Drawing.Size(44, 22)
        Me.TxtInRHPro.TabIndex = 3
        Me.TxtInRHPro.Text = "60.0"
        Me.TxtInRHPro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(73, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "°C"
        '
        'TxtInTPro
        '
        Me.TxtInTPro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInTPro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInTPro.Location = New System.Drawing.Point(23, 21)
        Me.TxtInTPro.MaxLength = 5
        Me.TxtInTPro.Name = "TxtInTPro"
        Me.TxtInTPro.Size = New System.Drawing.Size(44, 22)
        Me.TxtInTPro.TabIndex = 2
        Me.TxtInTPro.Text = "20.0"
        Me.TxtInTPro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInXPro
        '
        Me.TxtInXPro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInXPro.Enabled = False
        Me.TxtInXPro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInXPro.Location = New System.Drawing.Point(23, 63)
        Me.TxtInXPro.MaxLength = 5
        Me.TxtInXPro.Name = "TxtInXPro"
        Me.TxtInXPro.Size = New System.Drawing.Size(44, 22)
        Me.TxtInXPro.TabIndex = 4
        Me.TxtInXPro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(73, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "g/Kg"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox2.Controls.Add(Me.ComboBoxModel)
        Me.GroupBox2.Location = New System.Drawing.Point(451, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(153, 57)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Unit Model"
        '
        'ComboBoxModel
        '
        Me.ComboBoxModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxModel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxModel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxModel.Location = New System.Drawing.Point(6, 19)
        Me.ComboBoxModel.Name = "ComboBoxModel"
        Me.ComboBoxModel.Size = New System.Drawing.Size(141, 23)
        Me.ComboBoxModel.TabIndex = 1
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(52, 9)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(160, 16)
        Me.LinkLabel1.TabIndex = 12
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Tag = "www.vendor-site.example"
        Me.LinkLabel1.Text = "WWW.VENDOR-SITE.EXAMPLE"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.TxtOutRHPro)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.TxtOutDpPro)
        Me.GroupBox3.Controls.Add(Me.TxtOutXPro)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.TxtOutTPro)
        Me.GroupBox3.Location = New System.Drawing.Point(481, 284)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(123, 110)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dry Air"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(56, 67)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 16)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "RH%"
        '
        'TxtOutRHPro
        '
        Me.TxtOutRHPro.BackColor = System.Drawing.SystemColors.Window
        Me.TxtOutRHPro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOutRHPro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutRHPro.Location = New System.Drawing.Point(6, 61)
        Me.TxtOutRHPro.Name = "TxtOutRHPro"
        Me.TxtOutRHPro.ReadOnly = True
        Me.TxtOutRHPro.Size = New System.Drawing.Size(44, 22)
        Me.TxtOutRHPro.TabIndex = 18
        Me.TxtOutRHPro.TabStop = False
        Me.TxtOutRHPro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(56, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "°C dp"
        '
        'TxtOutDpPro
        '
        Me.TxtOutDpPro.BackColor = System.Drawing.SystemColors.Window
        Me.TxtOutDpPro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOutDpPro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutDpPro.Location = New System.Drawing.Point(6, 81)
        Me.TxtOutDpPro.Name = "TxtOutDpPro"
        Me.TxtOutDpPro.ReadOnly = True
        Me.TxtOutDpPro.Size = New System.Drawing.Size(44, 22)
        Me.TxtOutDpPro.TabIndex = 17
        Me.TxtOutDpPro.TabStop = False
        Me.TxtOutDpPro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtOutXPro
        '
        Me.TxtOutXPro.BackColor = System.Drawing.SystemColors.Window
        Me.TxtOutXPro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOutXPro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutXPro.Location = New System.Drawing.Point(6, 40)
        Me.TxtOutXPro.Name = "TxtOutXPro"
        Me.TxtOutXPro.ReadOnly = True
        Me.TxtOutXPro.Size = New System.Drawing.Size(44, 22)
        Me.TxtOutXPro.TabIndex = 4
        Me.TxtOutXPro.TabStop = False
        Me.TxtOutXPro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(56, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "g/Kg"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(56, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "°C"
        '
        'TxtOutTPro
        '
        Me.TxtOutTPro.BackColor = System.Drawing.SystemColors.Window
        Me.TxtOutTPro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOutTPro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutTPro.Location = New System.Drawing.Point(6, 19)
        Me.TxtOutTPro.Name = "TxtOutTPro"
        Me.TxtOutTPro.ReadOnly = True
        Me.TxtOutTPro.Size = New System.Drawing.Size(44, 22)
        Me.TxtOutTPro.TabIndex = 3
        Me.TxtOutTPro.TabStop = False
        Me.TxtOutTPro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButtonReactAir2)
        Me.GroupBox4.Controls.Add(Me.RadioButtonReactAir1)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.TxtInRHRig)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.TxtInTRig)
        Me.GroupBox4.Controls.Add(Me.TxtInXRig)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Location = New System.Drawing.Point(481, 178)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(123, 95)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Reactivation Air"
        '
        'RadioButtonReactAir2
        '
        Me.RadioButtonReactAir2.AutoSize = True
        Me.RadioButtonReactAir2.Checked = True
        Me.RadioButtonReactAir2.Location = New System.Drawing.Point(6, 45)
        Me.RadioButtonReactAir2.Name = "RadioButtonReactAir2"
        Me.RadioButtonReactAir2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonReactAir2.TabIndex = 33
        Me.RadioButtonReactAir2.TabStop = True
        Me.RadioButtonReactAir2.UseVisualStyleBackColor = True
        '
        'RadioButtonReactAir1
        '
        Me.RadioButtonReactAir1.AutoSize = True
        Me.RadioButtonReactAir1.Location = New System.Drawing.Point(6, 66)
        Me.RadioButtonReactAir1.Name = "RadioButtonReactAir1"
        Me.RadioButtonReactAir1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonReactAir1.TabIndex = 33
        Me.RadioButtonReactAir1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(75, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 16)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "RH%"
        '
        'TxtInRHRig
        '
        Me.TxtInRHRig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInRHRig.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInRHRig.Location = New System.Drawing.Point(26, 41)
        Me.TxtInRHRig.MaxLength = 4
        Me.TxtInRHRig.Name = "TxtInRHRig"
        Me.TxtInRHRig.Size = New System.Drawing.Size(44, 22)
        Me.TxtInRHRig.TabIndex = 6
        Me.TxtInRHRig.Text = "60.0"
        Me.TxtInRHRig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(75, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "°C"
        '
        'TxtInTRig
        '
        Me.TxtInTRig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInTRig.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInTRig.Location = New System.Drawing.Point(26, 20)
        Me.TxtInTRig.MaxLength = 5
        Me.TxtInTRig.Name = "TxtInTRig"
        Me.TxtInTRig.Size = New System.Drawing.Size(44, 22)
        Me.TxtInTRig.TabIndex = 5
        Me.TxtInTRig.Text = "20.0"
        Me.TxtInTRig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInXRig
        '
        Me.TxtInXRig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInXRig.Enabled = False
        Me.TxtInXRig.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInXRig.Location = New System.Drawing.Point(26, 62)
        Me.TxtInXRig.MaxLength = 5
        Me.TxtInXRig.Name = "TxtInXRig"
        Me.TxtInXRig.Size = New System.Drawing.Size(44, 22)
        Me.TxtInXRig.TabIndex = 7
        Me.TxtInXRig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(75, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 16)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "g/Kg"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TxtOutRHRig)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.TxtOutXRig)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.TxtOutTRig)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 179)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(121, 94)
        Me.GroupBox5.TabIndex = 18
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Wet Air"
        '
        'TxtOutRHRig
        '
        Me.TxtOutRHRig.BackColor = System.Drawing.SystemColors.Window
        Me.TxtOutRHRig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOutRHRig.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutRHRig.Location = New System.Drawing.Point(6, 61)
        Me.TxtOutRHRig.Name = "TxtOutRHRig"
        Me.TxtOutRHRig.ReadOnly = True
        Me.TxtOutRHRig.Size = New System.Drawing.Size(44, 22)
        Me.TxtOutRHRig.TabIndex = 8
        Me.TxtOutRHRig.TabStop = False
        Me.TxtOutRHRig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(56, 67)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 16)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "RH%"
        '
        'TxtOutXRig
        '
        Me.TxtOutXRig.BackColor = System.Drawing.SystemColors.Window
        Me.TxtOutXRig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOutXRig.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutXRig.Location = New System.Drawing.Point(6, 40)
        Me.TxtOutXRig.Name = "TxtOutXRig"
        Me.TxtOutXRig.ReadOnly = True
        Me.TxtOutXRig.Size = New System.Drawing.Size(44, 22)
        Me.TxtOutXRig.TabIndex = 2
        Me.TxtOutXRig.TabStop = False
        Me.TxtOutXRig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(56, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 16)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "g/Kg"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(56, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 16)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "°C"
        '
        'TxtOutTRig
        '
        Me.TxtOutTRig.BackColor = System.Drawing.SystemColors.Window
        Me.TxtOutTRig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOutTRig.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutTRig.Location = New System.Drawing.Point(6, 19)
        Me.TxtOutTRig.Name = "TxtOutTRig"
        Me.TxtOutTRig.ReadOnly = True
        Me.TxtOutTRig.Size = New System.Drawing.Size(44, 22)
        Me.TxtOutTRig.TabIndex = 1
        Me.TxtOutTRig.TabStop = False
        Me.TxtOutTRig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(10, 393)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(96, 17)
        Me.CheckBox1.TabIndex = 10
        Me.CheckBox1.Text = "Change airflow"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Enabled = False
        Me.ButtonPrint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPrint.Location = New System.Drawing.Point(309, 476)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(90, 40)
        Me.ButtonPrint.TabIndex = 9
        Me.ButtonPrint.Text = "Print"
        Me.ButtonPrint.UseVisualStyleBackColor = True
        '
        'ButtonCalc
        '
        Me.ButtonCalc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCalc.Location = New System.Drawing.Point(501, 476)
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.Size = New System.Drawing.Size(90, 40)
        Me.ButtonCalc.TabIndex = 8
        Me.ButtonCalc.Text = "Calculate Capacity"
        Me.ButtonCalc.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TxtProjectName)
        Me.GroupBox6.Location = New System.Drawing.Point(261, 12)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(184, 57)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Project Name"
        '
        'TxtProjectName
        '
        Me.TxtProjectName.BackColor = System.Drawing.SystemColors.Window
        Me.TxtProjectName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProjectName.Location = New System.Drawing.Point(6, 21)
        Me.TxtProjectName.Name = "TxtProjectName"
        Me.TxtProjectName.Size = New System.Drawing.Size(172, 21)
        Me.TxtProjectName.TabIndex = 0
        '
        'TxtCapacity
        '
        Me.TxtCapacity.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCapacity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCapacity.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCapacity.Location = New System.Drawing.Point(277, 416)
        Me.TxtCapacity.Name = "TxtCapacity"
        Me.TxtCapacity.ReadOnly = True
        Me.TxtCapacity.Size = New System.Drawing.Size(83, 22)
        Me.TxtCapacity.TabIndex = 24
        Me.TxtCapacity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(366, 418)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 16)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Kg/h"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(212, 416)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 16)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Capacity"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(449, 155)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(155, 17)
        Me.CheckBox2.TabIndex = 27
        Me.CheckBox2.Text = "Same condition Air Process"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'TxtPowerReact
        '
        Me.TxtPowerReact.BackColor = System.Drawing.Color.White
        Me.TxtPowerReact.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPowerReact.Location = New System.Drawing.Point(308, 235)
        Me.TxtPowerReact.Name = "TxtPowerReact"
        Me.TxtPowerReact.ReadOnly = True
        Me.TxtPowerReact.Size = New System.Drawing.Size(74, 22)
        Me.TxtPowerReact.TabIndex = 28
        Me.TxtPowerReact.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(311, 202)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(71, 28)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Regeneration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Power"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(388, 238)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(28, 16)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "kW"
        '
        'TxtDryAirFlow
        '
        Me.TxtDryAirFlow.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDryAirFlow.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDryAirFlow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDryAirFlow.Location = New System.Drawing.Point(6, 33)
        Me.TxtDryAirFlow.Name = "TxtDryAirFlow"
        Me.TxtDryAirFlow.ReadOnly = True
        Me.TxtDryAirFlow.Size = New System.Drawing.Size(105, 22)
        Me.TxtDryAirFlow.TabIndex = 0
        Me.TxtDryAirFlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.TxtPowerSupply)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.TxtReactAirFlow)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.TxtDryAirFlow)
        Me.GroupBox7.Location = New System.Drawing.Point(261, 75)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(343, 64)
        Me.GroupBox7.TabIndex = 31
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Technical data"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(229, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(98, 13)
        Me.Label18.TabIndex = 36
        Me.Label18.Text = "Power Supply [kW]"
        '
        'TxtPowerSupply
        '
        Me.TxtPowerSupply.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPowerSupply.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPowerSupply.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPowerSupply.Location = New System.Drawing.Point(228, 33)
        Me.TxtPowerSupply.Name = "TxtPowerSupply"
        Me.TxtPowerSupply.ReadOnly = True
        Me.TxtPowerSupply.Size = New System.Drawing.Size(105, 22)
        Me.TxtPowerSupply.TabIndex = 35
        Me.TxtPowerSupply.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(117, 17)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(97, 13)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Wet air flow [m3/h]"
        '
        'TxtReactAirFlow
        '
        Me.TxtReactAirFlow.BackColor = System.Drawing.SystemColors.Window
        Me.TxtReactAirFlow.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReactAirFlow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtReactAirFlow.Location = New System.Drawing.Point(117, 33)
        Me.TxtReactAirFlow.Name = "TxtReactAirFlow"
        Me.TxtReactAirFlow.ReadOnly = True
        Me.TxtReactAirFlow.Size = New System.Drawing.Size(105, 22)
        Me.TxtReactAirFlow.TabIndex = 33
        Me.TxtReactAirFlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(6, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 13)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Dry air flow [m3/h]"
        '
        'ButtonClose
        '
        Me.ButtonClose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClose.Location = New System.Drawing.Point(21, 476)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(90, 40)
        Me.ButtonClose.TabIndex = 32
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'ButtonUtility2
        '
        Me.ButtonUtility2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUtility2.Location = New System.Drawing.Point(213, 476)
        Me.ButtonUtility2.Name = "ButtonUtility2"
        Me.ButtonUtility2.Size = New System.Drawing.Size(90, 40)
        Me.ButtonUtility2.TabIndex = 33
        Me.ButtonUtility2.Text = "Utility 2"
        Me.ButtonUtility2.UseVisualStyleBackColor = True
        '
        'WarningCalc
        '
        Me.WarningCalc.AutoSize = True
        Me.WarningCalc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarningCalc.ForeColor = System.Drawing.Color.Red
        Me.WarningCalc.Location = New System.Drawing.Point(452, 394)
        Me.WarningCalc.Name = "WarningCalc"
        Me.WarningCalc.Size = New System.Drawing.Size(157, 56)
        Me.WarningCalc.TabIndex = 34
        Me.WarningCalc.Text = "NOTE! If the absolute humidity" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in the dry air is below 0,6 g/Kg," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "please contact CYRANIA" &
    " for further" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "advice."
        Me.WarningCalc.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ChangeDryAirFlow
        '
        Me.ChangeDryAirFlow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ChangeDryAirFlow.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.ChangeDryAirFlow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChangeDryAirFlow.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.ChangeDryAirFlow.Location = New System.Drawing.Point(8, 410)
        Me.ChangeDryAirFlow.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.ChangeDryAirFlow.Name = "ChangeDryAirFlow"
        Me.ChangeDryAirFlow.Size = New System.Drawing.Size(121, 22)
        Me.ChangeDryAirFlow.TabIndex = 35
        Me.ChangeDryAirFlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ChangeDryAirFlow.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ChangeDryAirFlow.Visible = False
        '
        'Label_SetPointRig
        '
        Me.Label_SetPointRig.AutoSize = True
        Me.Label_SetPointRig.BackColor = System.Drawing.Color.White
        Me.Label_SetPointRig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SetPointRig.Location = New System.Drawing.Point(319, 152)
        Me.Label_SetPointRig.Name = "Label_SetPointRig"
        Me.Label_SetPointRig.Size = New System.Drawing.Size(63, 14)
        Me.Label_SetPointRig.TabIndex = 38
        Me.Label_SetPointRig.Text = "Set Point °C"
        Me.Label_SetPointRig.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label_SetPointRig.Visible = False
        '
        'ChangeAltitude
        '
        Me.ChangeAltitude.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ChangeAltitude.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeAltitude.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChangeAltitude.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ChangeAltitude.Location = New System.Drawing.Point(12, 150)
        Me.ChangeAltitude.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.ChangeAltitude.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.ChangeAltitude.Name = "ChangeAltitude"
        Me.ChangeAltitude.Size = New System.Drawing.Size(121, 21)
        Me.ChangeAltitude.TabIndex = 39
        Me.ChangeAltitude.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(13, 134)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(87, 13)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "Altitude in meters"
        '
        'ButtonPDF
        '
        Me.ButtonPDF.Enabled = False
        Me.ButtonPDF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPDF.Location = New System.Drawing.Point(405, 476)
        Me.ButtonPDF.Name = "ButtonPDF"
        Me.ButtonPDF.Size = New System.Drawing.Size(90, 40)
        Me.ButtonPDF.TabIndex = 41
        Me.ButtonPDF.Text = "Save to PDF"
        Me.ButtonPDF.UseVisualStyleBackColor = True
        '
        'ButtonUtility
        '
        Me.ButtonUtility.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUtility.Location = New System.Drawing.Point(117, 476)
        Me.ButtonUtility.Name = "ButtonUtility"
        Me.ButtonUtility.Size = New System.Drawing.Size(90, 40)
        Me.ButtonUtility.TabIndex = 42
        Me.ButtonUtility.Text = "Utility 1"
        Me.ButtonUtility.UseVisualStyleBackColor = True
        '
        'ChangeTempRig
        '
        Me.ChangeTempRig.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ChangeTempRig.Location = New System.Drawing.Point(328, 169)
        Me.ChangeTempRig.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.ChangeTempRig.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.ChangeTempRig.Name = "ChangeTempRig"
        Me.ChangeTempRig.Size = New System.Drawing.Size(44, 20)
        Me.ChangeTempRig.TabIndex = 43
        Me.ChangeTempRig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ChangeTempRig.Value = New Decimal(New Integer() {120, 0, 0, 0})
        Me.ChangeTempRig.Visible = False
        '
        'ProgressBarPowerReg
        '
        Me.ProgressBarPowerReg.ForeColor = System.Drawing.Color.Red
        Me.ProgressBarPowerReg.Location = New System.Drawing.Point(308, 257)
        Me.ProgressBarPowerReg.Name = "ProgressBarPowerReg"
        Me.ProgressBarPowerReg.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ProgressBarPowerReg.RightToLeftLayout = True
        Me.ProgressBarPowerReg.Size = New System.Drawing.Size(74, 5)
        Me.ProgressBarPowerReg.Step = 5
        Me.ProgressBarPowerReg.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBarPowerReg.TabIndex = 44
        '
        'LabelTempRig
        '
        Me.LabelTempRig.AutoSize = True
        Me.LabelTempRig.BackColor = System.Drawing.Color.White
        Me.LabelTempRig.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTempRig.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelTempRig.Location = New System.Drawing.Point(305, 265)
        Me.LabelTempRig.Name = "LabelTempRig"
        Me.LabelTempRig.Size = New System.Drawing.Size(24, 12)
        Me.LabelTempRig.TabIndex = 45
        Me.LabelTempRig.Text = "0 °C"
        Me.LabelTempRig.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtCapacity24h
        '
        Me.TxtCapacity24h.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCapacity24h.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCapacity24h.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCapacity24h.Location = New System.Drawing.Point(277, 444)
        Me.TxtCapacity24h.Name = "TxtCapacity24h"
        Me.TxtCapacity24h.ReadOnly = True
        Me.TxtCapacity24h.Size = New System.Drawing.Size(83, 22)
        Me.TxtCapacity24h.TabIndex = 46
        Me.TxtCapacity24h.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(366, 446)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(49, 16)
        Me.Label22.TabIndex = 47
        Me.Label22.Text = "Kg/24h"
        '
        'RadioButtonRegEle
        '
        Me.RadioButtonRegEle.AutoSize = True
        Me.RadioButtonRegEle.Checked = True
        Me.RadioButtonRegEle.Location = New System.Drawing.Point(203, 219)
        Me.RadioButtonRegEle.Name = "RadioButtonRegEle"
        Me.RadioButtonRegEle.Size = New System.Drawing.Size(68, 17)
        Me.RadioButtonRegEle.TabIndex = 48
        Me.RadioButtonRegEle.TabStop = True
        Me.RadioButtonRegEle.Text = "Electrical"
        Me.RadioButtonRegEle.UseVisualStyleBackColor = True
        Me.RadioButtonRegEle.Visible = False
        '
        'RadioButtonRegVap
        '
        Me.RadioButtonRegVap.AutoSize = True
        Me.RadioButtonRegVap.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonRegVap.Location = New System.Drawing.Point(203, 234)
        Me.RadioButtonRegVap.Name = "RadioButtonRegVap"
        Me.RadioButtonRegVap.Size = New System.Drawing.Size(55, 17)
        Me.RadioButtonRegVap.TabIndex = 49
        Me.RadioButtonRegVap.Text = "Steam"
        Me.RadioButtonRegVap.UseVisualStyleBackColor = False
        Me.RadioButtonRegVap.Visible = False
        '
        'Label_KindReg
        '
        Me.Label_KindReg.AutoSize = True
        Me.Label_KindReg.BackColor = System.Drawing.Color.White
        Me.Label_KindReg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_KindReg.Location = New System.Drawing.Point(200, 202)
        Me.Label_KindReg.Name = "Label_KindReg"
        Me.Label_KindReg.Size = New System.Drawing.Size(67, 14)
        Me.Label_KindReg.TabIndex = 50
        Me.Label_KindReg.Text = "Type Regen."
        Me.Label_KindReg.Visible = False
        '
        'ChangeSteamBar
        '
        Me.ChangeSteamBar.DecimalPlaces = 1
        Me.ChangeSteamBar.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ChangeSteamBar.Location = New System.Drawing.Point(211, 292)
        Me.ChangeSteamBar.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.ChangeSteamBar.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ChangeSteamBar.Name = "ChangeSteamBar"
        Me.ChangeSteamBar.ReadOnly = True
        Me.ChangeSteamBar.Size = New System.Drawing.Size(44, 20)
        Me.ChangeSteamBar.TabIndex = 52
        Me.ChangeSteamBar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ChangeSteamBar.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ChangeSteamBar.Visible = False
        '
        'Label_SteamBar
        '
        Me.Label_SteamBar.AutoSize = True
        Me.Label_SteamBar.BackColor = System.Drawing.Color.White
        Me.Label_SteamBar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SteamBar.Location = New System.Drawing.Point(200, 275)
        Me.Label_SteamBar.Name = "Label_SteamBar"
        Me.Label_SteamBar.Size = New System.Drawing.Size(71, 14)
        Me.Label_SteamBar.TabIndex = 51
        Me.Label_SteamBar.Text = "Steam Bar(g)"
        Me.Label_SteamBar.Visible = False
        '
        'Label_TempSteam
        '
        Me.Label_TempSteam.AutoSize = True
        Me.Label_TempSteam.BackColor = System.Drawing.Color.White
        Me.Label_TempSteam.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TempSteam.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label_TempSteam.Location = New System.Drawing.Point(211, 315)
        Me.Label_TempSteam.Name = "Label_TempSteam"
        Me.Label_TempSteam.Size = New System.Drawing.Size(27, 14)
        Me.Label_TempSteam.TabIndex = 53
        Me.Label_TempSteam.Text = "0 °C"
        '
        'Label_FlowSteam
        '
        Me.Label_FlowSteam.AutoSize = True
        Me.Label_FlowSteam.BackColor = System.Drawing.Color.White
        Me.Label_FlowSteam.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_FlowSteam.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label_FlowSteam.Location = New System.Drawing.Point(211, 329)
        Me.Label_FlowSteam.Name = "Label_FlowSteam"
        Me.Label_FlowSteam.Size = New System.Drawing.Size(38, 14)
        Me.Label_FlowSteam.TabIndex = 54
        Me.Label_FlowSteam.Text = "0 Kg/h"
        '
        'RadioButtonRegGas
        '
        Me.RadioButtonRegGas.AutoSize = True
        Me.RadioButtonRegGas.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonRegGas.Location = New System.Drawing.Point(203, 249)
        Me.RadioButtonRegGas.Name = "RadioButtonRegGas"
        Me.RadioButtonRegGas.Size = New System.Drawing.Size(81, 17)
        Me.RadioButtonRegGas.TabIndex = 55
        Me.RadioButtonRegGas.Text = "Natural Gas"
        Me.RadioButtonRegGas.UseVisualStyleBackColor = False
        Me.RadioButtonRegGas.Visible = False
        '
        'Label_FlowGas
        '
        Me.Label_FlowGas.AutoSize = True
        Me.Label_FlowGas.BackColor = System.Drawing.Color.White
        Me.Label_FlowGas.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_FlowGas.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label_FlowGas.Location = New System.Drawing.Point(212, 275)
        Me.Label_FlowGas.Name = "Label_FlowGas"
        Me.Label_FlowGas.Size = New System.Drawing.Size(39, 14)
        Me.Label_FlowGas.TabIndex = 56
        Me.Label_FlowGas.Text = "0 m3/h"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.Freccia_Gialla
        Me.PictureBox6.Location = New System.Drawing.Point(137, 220)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(38, 39)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 16
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.Freccia_Rossa
        Me.PictureBox5.Location = New System.Drawing.Point(435, 220)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(38, 39)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 15
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.Freccia_Blue_right
        Me.PictureBox4.Location = New System.Drawing.Point(437, 309)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(38, 39)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 13
        Me.PictureBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Freccia_Celeste_right
        Me.PictureBox2.Location = New System.Drawing.Point(137, 309)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(38, 39)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Telaio_AD_print
        Me.PictureBox1.Location = New System.Drawing.Point(181, 147)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(250, 263)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.logo_alta
        Me.PictureBox3.Location = New System.Drawing.Point(12, 19)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(243, 112)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 11
        Me.PictureBox3.TabStop = False
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(614, 527)
        Me.Controls.Add(Me.Label_FlowGas)
        Me.Controls.Add(Me.RadioButtonRegGas)
        Me.Controls.Add(Me.Label_FlowSteam)
        Me.Controls.Add(Me.Label_TempSteam)
        Me.Controls.Add(Me.ChangeSteamBar)
        Me.Controls.Add(Me.Label_SteamBar)
        Me.Controls.Add(Me.Label_KindReg)
        Me.Controls.Add(Me.RadioButtonRegVap)
        Me.Controls.Add(Me.RadioButtonRegEle)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TxtCapacity24h)
        Me.Controls.Add(Me.LabelTempRig)
        Me.Controls.Add(Me.ProgressBarPowerReg)
        Me.Controls.Add(Me.ChangeTempRig)
        Me.Controls.Add(Me.ButtonUtility)
        Me.Controls.Add(Me.ButtonPDF)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.ChangeAltitude)
        Me.Controls.Add(Me.Label_SetPointRig)
        Me.Controls.Add(Me.ChangeDryAirFlow)
        Me.Controls.Add(Me.WarningCalc)
        Me.Controls.Add(Me.ButtonUtility2)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TxtPowerReact)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TxtCapacity)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.ButtonCalc)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(630, 565)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Capacity Calculation Program from CYRANIA Vers. 1.4.2"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.ChangeDryAirFlow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChangeAltitude, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChangeTempRig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChangeSteamBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
