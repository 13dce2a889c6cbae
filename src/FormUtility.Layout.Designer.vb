Partial Class FormUtility
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUtility))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtInTdp = New System.Windows.Forms.TextBox()
        Me.ButtonCalc = New System.Windows.Forms.Button()
        Me.RadioButtonCV_ABS = New System.Windows.Forms.RadioButton()
        Me.TxtInTwb = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RadioButtonCV_CWB = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCV_RH = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtInRH = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtInTdb = New System.Windows.Forms.TextBox()
        Me.TxtInX = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ChangeAltitude = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonCalcPI_SI = New System.Windows.Forms.Button()
        Me.ButtonCalcSI_IP = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtInFoot = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtInMetri = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtInQIP = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtInQSI = New System.Windows.Forms.TextBox()
        Me.TxtInTF = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtInXSI = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtInTC = New System.Windows.Forms.TextBox()
        Me.TxtInXIP = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxQ3 = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxQ2 = New System.Windows.Forms.CheckBox()
        Me.RadioButtonCV_RH2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCV_ABS2 = New System.Windows.Forms.RadioButton()
        Me.TxtInQ2 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtInAbs2 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtInRH2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtInTdb2 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxQ1 = New System.Windows.Forms.CheckBox()
        Me.RadioButtonCV_RH1 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCV_ABS1 = New System.Windows.Forms.RadioButton()
        Me.TxtInQ1 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtInAbs1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtInRH1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtInTdb1 = New System.Windows.Forms.TextBox()
        Me.ButtonCalcMix = New System.Windows.Forms.Button()
        Me.TxtOutQ3 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtOutAbs3 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtOutRH3 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtOutTdb3 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CheckBoxUmid = New System.Windows.Forms.CheckBox()
        Me.TxtInQProcess = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtPowerProcess = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TxtCapacityProcess = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ButtonCalcProcess = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonCV_RH4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCV_ABS4 = New System.Windows.Forms.RadioButton()
        Me.TxtInAbs4 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtInRH4 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TxtInTdb4 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonCV_RH3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCV_ABS3 = New System.Windows.Forms.RadioButton()
        Me.TxtInAbs3 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TxtInRH3 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TxtInTdb3 = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ChangeAltitude, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TxtInTdp)
        Me.GroupBox1.Controls.Add(Me.ButtonCalc)
        Me.GroupBox1.Controls.Add(Me.RadioButtonCV_ABS)
        Me.GroupBox1.Controls.Add(Me.TxtInTwb)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.RadioButtonCV_CWB)
        Me.GroupBox1.Controls.Add(Me.RadioButtonCV_RH)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TxtInRH)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxtInTdb)
        Me.GroupBox1.Controls.Add(Me.TxtInX)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(121, 168)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Psychrometric"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(73, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "°C dp"
        '
        'TxtInTdp
        '
        Me.TxtInTdp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInTdp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInTdp.Location = New System.Drawing.Point(23, 105)
        Me.TxtInTdp.MaxLength = 4
        Me.TxtInTdp.Name = "TxtInTdp"
        Me.TxtInTdp.Size = New System.Drawing.Size(44, 22)
        Me.TxtInTdp.TabIndex = 5
        Me.TxtInTdp.Text = "12.0"
        Me.TxtInTdp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonCalc
        '
        Me.ButtonCalc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCalc.Location = New System.Drawing.Point(6, 133)
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.Size = New System.Drawing.Size(102, 25)
        Me.ButtonCalc.TabIndex = 9
        Me.ButtonCalc.Text = "Calculate"
        Me.ButtonCalc.UseVisualStyleBackColor = True
        '
        'RadioButtonCV_ABS
        '
        Me.RadioButtonCV_ABS.AutoSize = True
        Me.RadioButtonCV_ABS.Location = New System.Drawing.Point(6, 86)
        Me.RadioButtonCV_ABS.Name = "RadioButtonCV_ABS"
        Me.RadioButtonCV_ABS.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_ABS.TabIndex = 8
        Me.RadioButtonCV_ABS.UseVisualStyleBackColor = True
        '
        'TxtInTwb
        '
        Me.TxtInTwb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInTwb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInTwb.Location = New System.Drawing.Point(23, 42)
        Me.TxtInTwb.MaxLength = 5
        Me.TxtInTwb.Name = "TxtInTwb"
        Me.TxtInTwb.ReadOnly = True
        Me.TxtInTwb.Size = New System.Drawing.Size(44, 22)
        Me.TxtInTwb.TabIndex = 2
        Me.TxtInTwb.Text = "15.1"
        Me.TxtInTwb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(73, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "°C wb"
        '
        'RadioButtonCV_CWB
        '
        Me.RadioButtonCV_CWB.AutoSize = True
        Me.RadioButtonCV_CWB.Location = New System.Drawing.Point(6, 46)
        Me.RadioButtonCV_CWB.Name = "RadioButtonCV_CWB"
        Me.RadioButtonCV_CWB.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_CWB.TabIndex = 6
        Me.RadioButtonCV_CWB.UseVisualStyleBackColor = True
        '
        'RadioButtonCV_RH
        '
        Me.RadioButtonCV_RH.AutoSize = True
        Me.RadioButtonCV_RH.Checked = True
        Me.RadioButtonCV_RH.Location = New System.Drawing.Point(6, 66)
        Me.RadioButtonCV_RH.Name = "RadioButtonCV_RH"
        Me.RadioButtonCV_RH.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_RH.TabIndex = 7
        Me.RadioButtonCV_RH.TabStop = True
        Me.RadioButtonCV_RH.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(73, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 16)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "RH%"
        '
        'TxtInRH
        '
        Me.TxtInRH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInRH.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInRH.Location = New System.Drawing.Point(23, 63)
        Me.TxtInRH.MaxLength = 4
        Me.TxtInRH.Name = "TxtInRH"
        Me.TxtInRH.Size = New System.Drawing.Size(44, 22)
        Me.TxtInRH.TabIndex = 3
        Me.TxtInRH.Text = "60.0"
        Me.TxtInRH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(73, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "°C db"
        '
        'TxtInTdb
        '
        Me.TxtInTdb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInTdb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInTdb.Location = New System.Drawing.Point(23, 21)
        Me.TxtInTdb.MaxLength = 5
        Me.TxtInTdb.Name = "TxtInTdb"
        Me.TxtInTdb.Size = New System.Drawing.Size(44, 22)
        Me.TxtInTdb.TabIndex = 1
        Me.TxtInTdb.Text = "20.0"
        Me.TxtInTdb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInX
        '
        Me.TxtInX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInX.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInX.Location = New System.Drawing.Point(23, 84)
        Me.TxtInX.MaxLength = 5
        Me.TxtInX.Name = "TxtInX"
        Me.TxtInX.ReadOnly = True
        Me.TxtInX.Size = New System.Drawing.Size(44, 22)
        Me.TxtInX.TabIndex = 4
        Me.TxtInX.Text = "8.73"
        Me.TxtInX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(73, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "g/Kg"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(12, 604)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(87, 13)
        Me.Label21.TabIndex = 42
        Me.Label21.Text = "Altitude in meters"
        '
        'ChangeAltitude
        '
        Me.ChangeAltitude.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ChangeAltitude.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeAltitude.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChangeAltitude.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ChangeAltitude.Location = New System.Drawing.Point(12, 620)
        Me.ChangeAltitude.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.ChangeAltitude.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.ChangeAltitude.Name = "ChangeAltitude"
        Me.ChangeAltitude.Size = New System.Drawing.Size(102, 21)
        Me.ChangeAltitude.TabIndex = 41
        Me.ChangeAltitude.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonCalcPI_SI)
        Me.GroupBox2.Controls.Add(Me.ButtonCalcSI_IP)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.TxtInFoot)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.TxtInMetri)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.TxtInQIP)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.TxtInQSI)
        Me.GroupBox2.Controls.Add(Me.TxtInTF)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TxtInXSI)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TxtInTC)
        Me.GroupBox2.Controls.Add(Me.TxtInXIP)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Location = New System.Drawing.Point(139, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(247, 168)
        Me.GroupBox2.TabIndex = 43
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Conversion"
        '
        'ButtonCalcPI_SI
        '
        Me.ButtonCalcPI_SI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCalcPI_SI.Location = New System.Drawing.Point(114, 133)
        Me.ButtonCalcPI_SI.Name = "ButtonCalcPI_SI"
        Me.ButtonCalcPI_SI.Size = New System.Drawing.Size(87, 25)
        Me.ButtonCalcPI_SI.TabIndex = 54
        Me.ButtonCalcPI_SI.Text = "<<< Calculate"
        Me.ButtonCalcPI_SI.UseVisualStyleBackColor = True
        '
        'ButtonCalcSI_IP
        '
        Me.ButtonCalcSI_IP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCalcSI_IP.Location = New System.Drawing.Point(6, 133)
        Me.ButtonCalcSI_IP.Name = "ButtonCalcSI_IP"
        Me.ButtonCalcSI_IP.Size = New System.Drawing.Size(87, 25)
        Me.ButtonCalcSI_IP.TabIndex = 53
        Me.ButtonCalcSI_IP.Text = "Calculate >>>"
        Me.ButtonCalcSI_IP.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(206, 107)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 16)
        Me.Label11.TabIndex = 52
        Me.Label11.Text = "ft"
        '
        'TxtInFoot
        '
        Me.TxtInFoot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInFoot.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInFoot.Location = New System.Drawing.Point(129, 105)
        Me.TxtInFoot.MaxLength = 5
        Me.TxtInFoot.Name = "TxtInFoot"
        Me.TxtInFoot.Size = New System.Drawing.Size(71, 22)
        Me.TxtInFoot.TabIndex = 8
        Me.TxtInFoot.Text = "0"
        Me.TxtInFoot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(83, 105)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 16)
        Me.Label13.TabIndex = 50
        Me.Label13.Text = "m"
        '
        'TxtInMetri
        '
        Me.TxtInMetri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInMetri.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInMetri.Location = New System.Drawing.Point(6, 103)
        Me.TxtInMetri.MaxLength = 5
        Me.TxtInMetri.Name = "TxtInMetri"
        Me.TxtInMetri.Size = New System.Drawing.Size(71, 22)
        Me.TxtInMetri.TabIndex = 7
        Me.TxtInMetri.Text = "0"
        Me.TxtInMetri.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(206, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 16)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "cfm"
        '
        'TxtInQIP
        '
        Me.TxtInQIP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInQIP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInQIP.Location = New System.Drawing.Point(129, 77)
        Me.TxtInQIP.MaxLength = 5
        Me.TxtInQIP.Name = "TxtInQIP"
        Me.TxtInQIP.Size = New System.Drawing.Size(71, 22)
        Me.TxtInQIP.TabIndex = 6
        Me.TxtInQIP.Text = "589"
        Me.TxtInQIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(206, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 16)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "gr/lb"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(83, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 16)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "m3/h"
        '
        'TxtInQSI
        '
        Me.TxtInQSI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInQSI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInQSI.Location = New System.Drawing.Point(6, 75)
        Me.TxtInQSI.MaxLength = 5
        Me.TxtInQSI.Name = "TxtInQSI"
        Me.TxtInQSI.Size = New System.Drawing.Size(71, 22)
        Me.TxtInQSI.TabIndex = 5
        Me.TxtInQSI.Text = "1000"
        Me.TxtInQSI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInTF
        '
        Me.TxtInTF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInTF.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInTF.Location = New System.Drawing.Point(129, 19)
        Me.TxtInTF.MaxLength = 5
        Me.TxtInTF.Name = "TxtInTF"
        Me.TxtInTF.Size = New System.Drawing.Size(71, 22)
        Me.TxtInTF.TabIndex = 2
        Me.TxtInTF.Text = "32.0"
        Me.TxtInTF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(206, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 16)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "°F"
        '
        'TxtInXSI
        '
        Me.TxtInXSI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInXSI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInXSI.Location = New System.Drawing.Point(6, 47)
        Me.TxtInXSI.MaxLength = 5
        Me.TxtInXSI.Name = "TxtInXSI"
        Me.TxtInXSI.Size = New System.Drawing.Size(71, 22)
        Me.TxtInXSI.TabIndex = 3
        Me.TxtInXSI.Text = "5.0"
        Me.TxtInXSI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(83, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 16)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "°C"
        '
        'TxtInTC
        '
        Me.TxtInTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInTC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInTC.Location = New System.Drawing.Point(6, 19)
        Me.TxtInTC.MaxLength = 5
        Me.TxtInTC.Name = "TxtInTC"
        Me.TxtInTC.Size = New System.Drawing.Size(71, 22)
        Me.TxtInTC.TabIndex = 1
        Me.TxtInTC.Text = "0.0"
        Me.TxtInTC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInXIP
        '
        Me.TxtInXIP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInXIP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInXIP.Location = New System.Drawing.Point(129, 47)
        Me.TxtInXIP.MaxLength = 5
        Me.TxtInXIP.Name = "TxtInXIP"
        Me.TxtInXIP.Size = New System.Drawing.Size(71, 22)
        Me.TxtInXIP.TabIndex = 4
        Me.TxtInXIP.Text = "35.0"
        Me.TxtInXIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(83, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 16)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "g/Kg"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBoxQ3)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.ButtonCalcMix)
        Me.GroupBox3.Controls.Add(Me.TxtOutQ3)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.TxtOutAbs3)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.TxtOutRH3)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.TxtOutTdb3)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 186)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(374, 239)
        Me.GroupBox3.TabIndex = 44
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Mixing"
        '
        'CheckBoxQ3
        '
        Me.CheckBoxQ3.AutoSize = True
        Me.CheckBoxQ3.Location = New System.Drawing.Point(205, 150)
        Me.CheckBoxQ3.Name = "CheckBoxQ3"
        Me.CheckBoxQ3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxQ3.TabIndex = 73
        Me.CheckBoxQ3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBoxQ2)
        Me.GroupBox5.Controls.Add(Me.RadioButtonCV_RH2)
        Me.GroupBox5.Controls.Add(Me.RadioButtonCV_ABS2)
        Me.GroupBox5.Controls.Add(Me.TxtInQ2)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.TxtInAbs2)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.TxtInRH2)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.TxtInTdb2)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 127)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(120, 105)
        Me.GroupBox5.TabIndex = 71
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Air2"
        '
        'CheckBoxQ2
        '
        Me.CheckBoxQ2.AutoSize = True
        Me.CheckBoxQ2.Checked = True
        Me.CheckBoxQ2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxQ2.Location = New System.Drawing.Point(5, 81)
        Me.CheckBoxQ2.Name = "CheckBoxQ2"
        Me.CheckBoxQ2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxQ2.TabIndex = 73
        Me.CheckBoxQ2.UseVisualStyleBackColor = True
        '
        'RadioButtonCV_RH2
        '
        Me.RadioButtonCV_RH2.AutoSize = True
        Me.RadioButtonCV_RH2.Checked = True
        Me.RadioButtonCV_RH2.Location = New System.Drawing.Point(6, 42)
        Me.RadioButtonCV_RH2.Name = "RadioButtonCV_RH2"
        Me.RadioButtonCV_RH2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_RH2.TabIndex = 68
        Me.RadioButtonCV_RH2.TabStop = True
        Me.RadioButtonCV_RH2.UseVisualStyleBackColor = True
        '
        'RadioButtonCV_ABS2
        '
        Me.RadioButtonCV_ABS2.AutoSize = True
        Me.RadioButtonCV_ABS2.Location = New System.Drawing.Point(6, 62)
        Me.RadioButtonCV_ABS2.Name = "RadioButtonCV_ABS2"
        Me.RadioButtonCV_ABS2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_ABS2.TabIndex = 69
        Me.RadioButtonCV_ABS2.UseVisualStyleBackColor = True
        '
        'TxtInQ2
        '
        Me.TxtInQ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInQ2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInQ2.Location = New System.Drawing.Point(25, 76)
        Me.TxtInQ2.MaxLength = 5
        Me.TxtInQ2.Name = "TxtInQ2"
        Me.TxtInQ2.Size = New System.Drawing.Size(44, 22)
        Me.TxtInQ2.TabIndex = 66
        Me.TxtInQ2.Text = "100"
        Me.TxtInQ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(75, 78)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(37, 16)
        Me.Label22.TabIndex = 67
        Me.Label22.Text = "m3/h"
        '
        'TxtInAbs2
        '
        Me.TxtInAbs2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInAbs2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInAbs2.Location = New System.Drawing.Point(25, 57)
        Me.TxtInAbs2.MaxLength = 5
        Me.TxtInAbs2.Name = "TxtInAbs2"
        Me.TxtInAbs2.ReadOnly = True
        Me.TxtInAbs2.Size = New System.Drawing.Size(44, 22)
        Me.TxtInAbs2.TabIndex = 61
        Me.TxtInAbs2.Text = "17.84"
        Me.TxtInAbs2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(75, 59)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 16)
        Me.Label17.TabIndex = 63
        Me.Label17.Text = "g/Kg"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(75, 40)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 16)
        Me.Label18.TabIndex = 65
        Me.Label18.Text = "RH%"
        '
        'TxtInRH2
        '
        Me.TxtInRH2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInRH2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInRH2.Location = New System.Drawing.Point(25, 38)
        Me.TxtInRH2.MaxLength = 4
        Me.TxtInRH2.Name = "TxtInRH2"
        Me.TxtInRH2.Size = New System.Drawing.Size(44, 22)
        Me.TxtInRH2.TabIndex = 64
        Me.TxtInRH2.Text = "50.0"
        Me.TxtInRH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(75, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 16)
        Me.Label19.TabIndex = 62
        Me.Label19.Text = "°C db"
        '
        'TxtInTdb2
        '
        Me.TxtInTdb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInTdb2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInTdb2.Location = New System.Drawing.Point(25, 19)
        Me.TxtInTdb2.MaxLength = 5
        Me.TxtInTdb2.Name = "TxtInTdb2"
        Me.TxtInTdb2.Size = New System.Drawing.Size(44, 22)
        Me.TxtInTdb2.TabIndex = 60
        Me.TxtInTdb2.Text = "35.0"
        Me.TxtInTdb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBoxQ1)
        Me.GroupBox4.Controls.Add(Me.RadioButtonCV_RH1)
        Me.GroupBox4.Controls.Add(Me.RadioButtonCV_ABS1)
        Me.GroupBox4.Controls.Add(Me.TxtInQ1)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.TxtInAbs1)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.TxtInRH1)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.TxtInTdb1)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(120, 105)
        Me.GroupBox4.TabIndex = 70
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Air1"
        '
        'CheckBoxQ1
        '
        Me.CheckBoxQ1.AutoSize = True
        Me.CheckBoxQ1.Checked = True
        Me.CheckBoxQ1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxQ1.Location = New System.Drawing.Point(5, 82)
        Me.CheckBoxQ1.Name = "CheckBoxQ1"
        Me.CheckBoxQ1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxQ1.TabIndex = 72
        Me.CheckBoxQ1.UseVisualStyleBackColor = True
        '
        'RadioButtonCV_RH1
        '
        Me.RadioButtonCV_RH1.AutoSize = True
        Me.RadioButtonCV_RH1.Checked = True
        Me.RadioButtonCV_RH1.Location = New System.Drawing.Point(6, 42)
        Me.RadioButtonCV_RH1.Name = "RadioButtonCV_RH1"
        Me.RadioButtonCV_RH1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_RH1.TabIndex = 66
        Me.RadioButtonCV_RH1.TabStop = True
        Me.RadioButtonCV_RH1.UseVisualStyleBackColor = True
        '
        'RadioButtonCV_ABS1
        '
        Me.RadioButtonCV_ABS1.AutoSize = True
        Me.RadioButtonCV_ABS1.Location = New System.Drawing.Point(6, 62)
        Me.RadioButtonCV_ABS1.Name = "RadioButtonCV_ABS1"
        Me.RadioButtonCV_ABS1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_ABS1.TabIndex = 67
        Me.RadioButtonCV_ABS1.UseVisualStyleBackColor = True
        '
        'TxtInQ1
        '
        Me.TxtInQ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInQ1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInQ1.Location = New System.Drawing.Point(25, 78)
        Me.TxtInQ1.MaxLength = 5
        Me.TxtInQ1.Name = "TxtInQ1"
        Me.TxtInQ1.Size = New System.Drawing.Size(44, 22)
        Me.TxtInQ1.TabIndex = 64
        Me.TxtInQ1.Text = "100"
        Me.TxtInQ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(75, 80)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(37, 16)
        Me.Label20.TabIndex = 65
        Me.Label20.Text = "m3/h"
        '
        'TxtInAbs1
        '
        Me.TxtInAbs1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInAbs1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInAbs1.Location = New System.Drawing.Point(25, 59)
        Me.TxtInAbs1.MaxLength = 5
        Me.TxtInAbs1.Name = "TxtInAbs1"
        Me.TxtInAbs1.ReadOnly = True
        Me.TxtInAbs1.Size = New System.Drawing.Size(44, 22)
        Me.TxtInAbs1.TabIndex = 58
        Me.TxtInAbs1.Text = "8.73"
        Me.TxtInAbs1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(75, 61)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 16)
        Me.Label16.TabIndex = 61
        Me.Label16.Text = "g/Kg"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(75, 42)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 16)
        Me.Label15.TabIndex = 63
        Me.Label15.Text = "RH%"
        '
        'TxtInRH1
        '
        Me.TxtInRH1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInRH1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInRH1.Location = New System.Drawing.Point(25, 40)
        Me.TxtInRH1.MaxLength = 4
        Me.TxtInRH1.Name = "TxtInRH1"
        Me.TxtInRH1.Size = New System.Drawing.Size(44, 22)
        Me.TxtInRH1.TabIndex = 62
        Me.TxtInRH1.Text = "60.0"
        Me.TxtInRH1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(75, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 16)
        Me.Label14.TabIndex = 60
        Me.Label14.Text = "°C db"
        '
        'TxtInTdb1
        '
        Me.TxtInTdb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInTdb1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInTdb1.Location = New System.Drawing.Point(25, 19)
        Me.TxtInTdb1.MaxLength = 5
        Me.TxtInTdb1.Name = "TxtInTdb1"
        Me.TxtInTdb1.Size = New System.Drawing.Size(44, 22)
        Me.TxtInTdb1.TabIndex = 59
        Me.TxtInTdb1.Text = "20.0"
        Me.TxtInTdb1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonCalcMix
        '
        Me.ButtonCalcMix.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCalcMix.Location = New System.Drawing.Point(226, 200)
        Me.ButtonCalcMix.Name = "ButtonCalcMix"
        Me.ButtonCalcMix.Size = New System.Drawing.Size(102, 25)
        Me.ButtonCalcMix.TabIndex = 69
        Me.ButtonCalcMix.Text = "Calculate"
        Me.ButtonCalcMix.UseVisualStyleBackColor = True
        '
        'TxtOutQ3
        '
        Me.TxtOutQ3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOutQ3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutQ3.Location = New System.Drawing.Point(226, 147)
        Me.TxtOutQ3.MaxLength = 5
        Me.TxtOutQ3.Name = "TxtOutQ3"
        Me.TxtOutQ3.ReadOnly = True
        Me.TxtOutQ3.Size = New System.Drawing.Size(54, 22)
        Me.TxtOutQ3.TabIndex = 66
        Me.TxtOutQ3.Text = "200"
        Me.TxtOutQ3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(286, 149)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 16)
        Me.Label23.TabIndex = 67
        Me.Label23.Text = "m3/h"
        '
        'TxtOutAbs3
        '
        Me.TxtOutAbs3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOutAbs3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutAbs3.Location = New System.Drawing.Point(226, 128)
        Me.TxtOutAbs3.MaxLength = 5
        Me.TxtOutAbs3.Name = "TxtOutAbs3"
        Me.TxtOutAbs3.ReadOnly = True
        Me.TxtOutAbs3.Size = New System.Drawing.Size(54, 22)
        Me.TxtOutAbs3.TabIndex = 60
        Me.TxtOutAbs3.Text = "8.73"
        Me.TxtOutAbs3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(286, 130)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 16)
        Me.Label24.TabIndex = 63
        Me.Label24.Text = "g/Kg"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(286, 111)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 16)
        Me.Label25.TabIndex = 65
        Me.Label25.Text = "RH%"
        '
        'TxtOutRH3
        '
        Me.TxtOutRH3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOutRH3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutRH3.Location = New System.Drawing.Point(226, 109)
        Me.TxtOutRH3.MaxLength = 4
        Me.TxtOutRH3.Name = "TxtOutRH3"
        Me.TxtOutRH3.ReadOnly = True
        Me.TxtOutRH3.Size = New System.Drawing.Size(54, 22)
        Me.TxtOutRH3.TabIndex = 64
        Me.TxtOutRH3.Text = "60.0"
        Me.TxtOutRH3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(286, 92)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 16)
        Me.Label26.TabIndex = 62
        Me.Label26.Text = "°C db"
        '
        'TxtOutTdb3
        '
        Me.TxtOutTdb3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOutTdb3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutTdb3.Location = New System.Drawing.Point(226, 90)
        Me.TxtOutTdb3.MaxLength = 4
        Me.TxtOutTdb3.Name = "TxtOutTdb3"
        Me.TxtOutTdb3.ReadOnly = True
        Me.TxtOutTdb3.Size = New System.Drawing.Size(54, 22)
        Me.TxtOutTdb3.TabIndex = 61
        Me.TxtOutTdb3.Text = "20.0"
        Me.TxtOutTdb3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.PictureBox1)
        Me.GroupBox6.Controls.Add(Me.CheckBoxUmid)
        Me.GroupBox6.Controls.Add(Me.TxtInQProcess)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.TxtPowerProcess)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.TxtCapacityProcess)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.ButtonCalcProcess)
        Me.GroupBox6.Controls.Add(Me.GroupBox8)
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 431)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(374, 170)
        Me.GroupBox6.TabIndex = 45
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Process"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Freccia_Blue_right
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(133, 54)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 79
        Me.PictureBox1.TabStop = False
        '
        'CheckBoxUmid
        '
        Me.CheckBoxUmid.AutoSize = True
        Me.CheckBoxUmid.Location = New System.Drawing.Point(298, 79)
        Me.CheckBoxUmid.Name = "CheckBoxUmid"
        Me.CheckBoxUmid.Size = New System.Drawing.Size(68, 17)
        Me.CheckBoxUmid.TabIndex = 78
        Me.CheckBoxUmid.Text = "= Humid."
        Me.CheckBoxUmid.UseVisualStyleBackColor = True
        '
        'TxtInQProcess
        '
        Me.TxtInQProcess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInQProcess.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInQProcess.Location = New System.Drawing.Point(31, 113)
        Me.TxtInQProcess.MaxLength = 5
        Me.TxtInQProcess.Name = "TxtInQProcess"
        Me.TxtInQProcess.Size = New System.Drawing.Size(77, 22)
        Me.TxtInQProcess.TabIndex = 64
        Me.TxtInQProcess.Text = "1000"
        Me.TxtInQProcess.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(114, 115)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 16)
        Me.Label27.TabIndex = 65
        Me.Label27.Text = "m3/h"
        '
        'TxtPowerProcess
        '
        Me.TxtPowerProcess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPowerProcess.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPowerProcess.Location = New System.Drawing.Point(165, 140)
        Me.TxtPowerProcess.MaxLength = 5
        Me.TxtPowerProcess.Name = "TxtPowerProcess"
        Me.TxtPowerProcess.ReadOnly = True
        Me.TxtPowerProcess.Size = New System.Drawing.Size(86, 22)
        Me.TxtPowerProcess.TabIndex = 76
        Me.TxtPowerProcess.Text = "0"
        Me.TxtPowerProcess.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(257, 142)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(28, 16)
        Me.Label35.TabIndex = 77
        Me.Label35.Text = "kW"
        '
        'TxtCapacityProcess
        '
        Me.TxtCapacityProcess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCapacityProcess.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCapacityProcess.Location = New System.Drawing.Point(165, 112)
        Me.TxtCapacityProcess.MaxLength = 5
        Me.TxtCapacityProcess.Name = "TxtCapacityProcess"
        Me.TxtCapacityProcess.ReadOnly = True
        Me.TxtCapacityProcess.Size = New System.Drawing.Size(86, 22)
        Me.TxtCapacityProcess.TabIndex = 68
        Me.TxtCapacityProcess.Text = "0"
        Me.TxtCapacityProcess.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(257, 115)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(35, 16)
        Me.Label31.TabIndex = 69
        Me.Label31.Text = "Kg/h"
        '
        'ButtonCalcProcess
        '
        Me.ButtonCalcProcess.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCalcProcess.Location = New System.Drawing.Point(6, 140)
        Me.ButtonCalcProcess.Name = "ButtonCalcProcess"
        Me.ButtonCalcProcess.Size = New System.Drawing.Size(102, 25)
        Me.ButtonCalcProcess.TabIndex = 74
        Me.ButtonCalcProcess.Text = "Calculate"
        Me.ButtonCalcProcess.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButtonCV_RH4)
        Me.GroupBox8.Controls.Add(Me.RadioButtonCV_ABS4)
        Me.GroupBox8.Controls.Add(Me.TxtInAbs4)
        Me.GroupBox8.Controls.Add(Me.Label32)
        Me.GroupBox8.Controls.Add(Me.Label33)
        Me.GroupBox8.Controls.Add(Me.TxtInRH4)
        Me.GroupBox8.Controls.Add(Me.Label34)
        Me.GroupBox8.Controls.Add(Me.TxtInTdb4)
        Me.GroupBox8.Location = New System.Drawing.Point(172, 16)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(120, 92)
        Me.GroupBox8.TabIndex = 72
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Air2"
        '
        'RadioButtonCV_RH4
        '
        Me.RadioButtonCV_RH4.AutoSize = True
        Me.RadioButtonCV_RH4.Checked = True
        Me.RadioButtonCV_RH4.Location = New System.Drawing.Point(6, 42)
        Me.RadioButtonCV_RH4.Name = "RadioButtonCV_RH4"
        Me.RadioButtonCV_RH4.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_RH4.TabIndex = 68
        Me.RadioButtonCV_RH4.TabStop = True
        Me.RadioButtonCV_RH4.UseVisualStyleBackColor = True
        '
        'RadioButtonCV_ABS4
        '
        Me.RadioButtonCV_ABS4.AutoSize = True
        Me.RadioButtonCV_ABS4.Location = New System.Drawing.Point(6, 62)
        Me.RadioButtonCV_ABS4.Name = "RadioButtonCV_ABS4"
        Me.RadioButtonCV_ABS4.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_ABS4.TabIndex = 69
        Me.RadioButtonCV_ABS4.UseVisualStyleBackColor = True
        '
        'TxtInAbs4
        '
        Me.TxtInAbs4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInAbs4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInAbs4.Location = New System.Drawing.Point(25, 57)
        Me.TxtInAbs4.MaxLength = 5
        Me.TxtInAbs4.Name = "TxtInAbs4"
        Me.TxtInAbs4.ReadOnly = True
        Me.TxtInAbs4.Size = New System.Drawing.Size(44, 22)
        Me.TxtInAbs4.TabIndex = 61
        Me.TxtInAbs4.Text = "7.63"
        Me.TxtInAbs4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(75, 59)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 16)
        Me.Label32.TabIndex = 63
        Me.Label32.Text = "g/Kg"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(75, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(38, 16)
        Me.Label33.TabIndex = 65
        Me.Label33.Text = "RH%"
        '
        'TxtInRH4
        '
        Me.TxtInRH4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInRH4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInRH4.Location = New System.Drawing.Point(25, 38)
        Me.TxtInRH4.MaxLength = 4
        Me.TxtInRH4.Name = "TxtInRH4"
        Me.TxtInRH4.Size = New System.Drawing.Size(44, 22)
        Me.TxtInRH4.TabIndex = 64
        Me.TxtInRH4.Text = "100.0"
        Me.TxtInRH4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(75, 21)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 16)
        Me.Label34.TabIndex = 62
        Me.Label34.Text = "°C db"
        '
        'TxtInTdb4
        '
        Me.TxtInTdb4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInTdb4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInTdb4.Location = New System.Drawing.Point(25, 19)
        Me.TxtInTdb4.MaxLength = 5
        Me.TxtInTdb4.Name = "TxtInTdb4"
        Me.TxtInTdb4.Size = New System.Drawing.Size(44, 22)
        Me.TxtInTdb4.TabIndex = 60
        Me.TxtInTdb4.Text = "10.0"
        Me.TxtInTdb4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RadioButtonCV_RH3)
        Me.GroupBox7.Controls.Add(Me.RadioButtonCV_ABS3)
        Me.GroupBox7.Controls.Add(Me.TxtInAbs3)
        Me.GroupBox7.Controls.Add(Me.Label28)
        Me.GroupBox7.Controls.Add(Me.Label29)
        Me.GroupBox7.Controls.Add(Me.TxtInRH3)
        Me.GroupBox7.Controls.Add(Me.Label30)
        Me.GroupBox7.Controls.Add(Me.TxtInTdb3)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(120, 92)
        Me.GroupBox7.TabIndex = 71
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Air1"
        '
        'RadioButtonCV_RH3
        '
        Me.RadioButtonCV_RH3.AutoSize = True
        Me.RadioButtonCV_RH3.Checked = True
        Me.RadioButtonCV_RH3.Location = New System.Drawing.Point(6, 42)
        Me.RadioButtonCV_RH3.Name = "RadioButtonCV_RH3"
        Me.RadioButtonCV_RH3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_RH3.TabIndex = 66
        Me.RadioButtonCV_RH3.TabStop = True
        Me.RadioButtonCV_RH3.UseVisualStyleBackColor = True
        '
        'RadioButtonCV_ABS3
        '
        Me.RadioButtonCV_ABS3.AutoSize = True
        Me.RadioButtonCV_ABS3.Location = New System.Drawing.Point(6, 62)
        Me.RadioButtonCV_ABS3.Name = "RadioButtonCV_ABS3"
        Me.RadioButtonCV_ABS3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_ABS3.TabIndex = 67
        Me.RadioButtonCV_ABS3.UseVisualStyleBackColor = True
        '
        'TxtInAbs3
        '
        Me.TxtInAbs3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInAbs3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInAbs3.Location = New System.Drawing.Point(25, 59)
        Me.TxtInAbs3.MaxLength = 5
        Me.TxtInAbs3.Name = "TxtInAbs3"
        Me.TxtInAbs3.ReadOnly = True
        Me.TxtInAbs3.Size = New System.Drawing.Size(44, 22)
        Me.TxtInAbs3.TabIndex = 58
        Me.TxtInAbs3.Text = "17.76"
        Me.TxtInAbs3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(75, 61)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 16)
        Me.Label28.TabIndex = 61
        Me.Label28.Text = "g/Kg"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(75, 42)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 16)
        Me.Label29.TabIndex = 63
        Me.Label29.Text = "RH%"
        '
        'TxtInRH3
        '
        Me.TxtInRH3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInRH3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInRH3.Location = New System.Drawing.Point(25, 40)
        Me.TxtInRH3.MaxLength = 4
        Me.TxtInRH3.Name = "TxtInRH3"
        Me.TxtInRH3.Size = New System.Drawing.Size(44, 22)
        Me.TxtInRH3.TabIndex = 62
        Me.TxtInRH3.Text = "50.0"
        Me.TxtInRH3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(75, 21)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(40, 16)
        Me.Label30.TabIndex = 60
        Me.Label30.Text = "°C db"
        '
        'TxtInTdb3
        '
        Me.TxtInTdb3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInTdb3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInTdb3.Location = New System.Drawing.Point(25, 19)
        Me.TxtInTdb3.MaxLength = 5
        Me.TxtInTdb3.Name = "TxtInTdb3"
        Me.TxtInTdb3.Size = New System.Drawing.Size(44, 22)
        Me.TxtInTdb3.TabIndex = 59
        Me.TxtInTdb3.Text = "35.0"
        Me.TxtInTdb3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormUtility
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(399, 656)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.ChangeAltitude)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(415, 690)
        Me.Name = "FormUtility"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Utility Calculation 1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ChangeAltitude, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
