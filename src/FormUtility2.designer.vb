Partial Class FormUtility2
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtInTdb1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RadioButtonCV_RH1 = New System.Windows.Forms.RadioButton()
        Me.TxtInRH1 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.RadioButtonCV_ABS1 = New System.Windows.Forms.RadioButton()
        Me.TxtInAbs1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxtInTdb2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.RadioButtonCV_RH2 = New System.Windows.Forms.RadioButton()
        Me.TxtInRH2 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.RadioButtonCV_ABS2 = New System.Windows.Forms.RadioButton()
        Me.TxtInAbs2 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TxtInTdb3 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.RadioButtonCV_RH3 = New System.Windows.Forms.RadioButton()
        Me.TxtInRH3 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.RadioButtonCV_ABS3 = New System.Windows.Forms.RadioButton()
        Me.TxtInAbs3 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonRoomDimVol = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRoomTotVol = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtLenghtRoom = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtWidthRoom = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtHeightRoom = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtVolRoom = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBoxKindRoom = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBoxPositionDoor = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtWidthDoor = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtHeightDoor = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtMinHrDoor = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtTimesHrDoor = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboBoxPositionWall = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TxtOpenHoles = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TxtMechanicalVent = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtTotalLoadVentilation = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBoxLoadPeople = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtNumPeople = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtTotalLoadPeople = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtTotalLoadOther = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ChangeAltitude = New System.Windows.Forms.NumericUpDown()
        Me.Label_TotalMoistureLoad = New System.Windows.Forms.Label()
        Me.ButtonCalcTotalLoad_Room = New System.Windows.Forms.Button()
        Me.Label_TotalVentilation1 = New System.Windows.Forms.Label()
        Me.Label_TotalVentilation2 = New System.Windows.Forms.Label()
        Me.Label_OpenHolesFlow = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TxtPoolTdb1 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.RadioButtonPool_RH1 = New System.Windows.Forms.RadioButton()
        Me.TxtPoolRH1 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.RadioButtonPool_ABS1 = New System.Windows.Forms.RadioButton()
        Me.TxtPoolAbs1 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TxtPoolWaterTdb1 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TxtPool_Length1 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TxtPool_Width1 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TxtPool_Surface1 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.ComboBoxPoolFunctionFactor = New System.Windows.Forms.ComboBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TxtOutMax = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TxtOutMax24h = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.ButtonCalcTotalLoad_Pool = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.ChangeAltitude, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(605, 472)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.ChangeAltitude)
        Me.TabPage1.Controls.Add(Me.Label_TotalMoistureLoad)
        Me.TabPage1.Controls.Add(Me.ButtonCalcTotalLoad_Room)
        Me.TabPage1.Controls.Add(Me.Label_TotalVentilation1)
        Me.TabPage1.Controls.Add(Me.Label_TotalVentilation2)
        Me.TabPage1.Controls.Add(Me.Label_OpenHolesFlow)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(597, 446)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "Room moisture load"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.ButtonCalcTotalLoad_Pool)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(597, 446)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Pool evaporation"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtInTdb1)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.RadioButtonCV_RH1)
        Me.GroupBox1.Controls.Add(Me.TxtInRH1)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.RadioButtonCV_ABS1)
        Me.GroupBox1.Controls.Add(Me.TxtInAbs1)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(190, 100)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Outdoor air (1)"
        '
        'TxtInTdb1
        '
        Me.TxtInTdb1.Location = New System.Drawing.Point(25, 19)
        Me.TxtInTdb1.Name = "TxtInTdb1"
        Me.TxtInTdb1.Size = New System.Drawing.Size(50, 20)
        Me.TxtInTdb1.TabIndex = 4
        Me.TxtInTdb1.Text = "30.0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(80, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "°C db"
        '
        'RadioButtonCV_RH1
        '
        Me.RadioButtonCV_RH1.Checked = True
        Me.RadioButtonCV_RH1.Location = New System.Drawing.Point(6, 46)
        Me.RadioButtonCV_RH1.Name = "RadioButtonCV_RH1"
        Me.RadioButtonCV_RH1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_RH1.TabIndex = 6
        '
        'TxtInRH1
        '
        Me.TxtInRH1.Location = New System.Drawing.Point(25, 42)
        Me.TxtInRH1.Name = "TxtInRH1"
        Me.TxtInRH1.Size = New System.Drawing.Size(50, 20)
        Me.TxtInRH1.TabIndex = 7
        Me.TxtInRH1.Text = "60.0"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(80, 45)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "RH%"
        '
        'RadioButtonCV_ABS1
        '
        Me.RadioButtonCV_ABS1.Location = New System.Drawing.Point(6, 69)
        Me.RadioButtonCV_ABS1.Name = "RadioButtonCV_ABS1"
        Me.RadioButtonCV_ABS1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_ABS1.TabIndex = 9
        '
        'TxtInAbs1
        '
        Me.TxtInAbs1.Location = New System.Drawing.Point(25, 65)
        Me.TxtInAbs1.Name = "TxtInAbs1"
        Me.TxtInAbs1.ReadOnly = True
        Me.TxtInAbs1.Size = New System.Drawing.Size(50, 20)
        Me.TxtInAbs1.TabIndex = 10
        Me.TxtInAbs1.Text = "16.04"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(80, 68)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "g/Kg"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtInTdb2)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.RadioButtonCV_RH2)
        Me.GroupBox2.Controls.Add(Me.TxtInRH2)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.RadioButtonCV_ABS2)
        Me.GroupBox2.Controls.Add(Me.TxtInAbs2)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Location = New System.Drawing.Point(202, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(190, 100)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Room air (2)"
        '
        'TxtInTdb2
        '
        Me.TxtInTdb2.Location = New System.Drawing.Point(25, 19)
        Me.TxtInTdb2.Name = "TxtInTdb2"
        Me.TxtInTdb2.Size = New System.Drawing.Size(50, 20)
        Me.TxtInTdb2.TabIndex = 13
        Me.TxtInTdb2.Text = "20.0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(80, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "°C db"
        '
        'RadioButtonCV_RH2
        '
        Me.RadioButtonCV_RH2.Checked = True
        Me.RadioButtonCV_RH2.Location = New System.Drawing.Point(6, 46)
        Me.RadioButtonCV_RH2.Name = "RadioButtonCV_RH2"
        Me.RadioButtonCV_RH2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_RH2.TabIndex = 15
        '
        'TxtInRH2
        '
        Me.TxtInRH2.Location = New System.Drawing.Point(25, 42)
        Me.TxtInRH2.Name = "TxtInRH2"
        Me.TxtInRH2.Size = New System.Drawing.Size(50, 20)
        Me.TxtInRH2.TabIndex = 16
        Me.TxtInRH2.Text = "40.0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(80, 45)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "RH%"
        '
        'RadioButtonCV_ABS2
        '
        Me.RadioButtonCV_ABS2.Location = New System.Drawing.Point(6, 69)
        Me.RadioButtonCV_ABS2.Name = "RadioButtonCV_ABS2"
        Me.RadioButtonCV_ABS2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_ABS2.TabIndex = 18
        '
        'TxtInAbs2
        '
        Me.TxtInAbs2.Location = New System.Drawing.Point(25, 65)
        Me.TxtInAbs2.Name = "TxtInAbs2"
        Me.TxtInAbs2.ReadOnly = True
        Me.TxtInAbs2.Size = New System.Drawing.Size(50, 20)
        Me.TxtInAbs2.TabIndex = 19
        Me.TxtInAbs2.Text = "5.79"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(80, 68)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "g/Kg"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TxtInTdb3)
        Me.GroupBox7.Controls.Add(Me.Label35)
        Me.GroupBox7.Controls.Add(Me.RadioButtonCV_RH3)
        Me.GroupBox7.Controls.Add(Me.TxtInRH3)
        Me.GroupBox7.Controls.Add(Me.Label34)
        Me.GroupBox7.Controls.Add(Me.RadioButtonCV_ABS3)
        Me.GroupBox7.Controls.Add(Me.TxtInAbs3)
        Me.GroupBox7.Controls.Add(Me.Label33)
        Me.GroupBox7.Location = New System.Drawing.Point(398, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(190, 100)
        Me.GroupBox7.TabIndex = 21
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Surrounding rooms air (3)"
        '
        'TxtInTdb3
        '
        Me.TxtInTdb3.Location = New System.Drawing.Point(25, 19)
        Me.TxtInTdb3.Name = "TxtInTdb3"
        Me.TxtInTdb3.Size = New System.Drawing.Size(50, 20)
        Me.TxtInTdb3.TabIndex = 22
        Me.TxtInTdb3.Text = "25.0"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(80, 22)
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 23
        Me.Label35.Text = "°C db"
        '
        'RadioButtonCV_RH3
        '
        Me.RadioButtonCV_RH3.Checked = True
        Me.RadioButtonCV_RH3.Location = New System.Drawing.Point(6, 46)
        Me.RadioButtonCV_RH3.Name = "RadioButtonCV_RH3"
        Me.RadioButtonCV_RH3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_RH3.TabIndex = 24
        '
        'TxtInRH3
        '
        Me.TxtInRH3.Location = New System.Drawing.Point(25, 42)
        Me.TxtInRH3.Name = "TxtInRH3"
        Me.TxtInRH3.Size = New System.Drawing.Size(50, 20)
        Me.TxtInRH3.TabIndex = 25
        Me.TxtInRH3.Text = "50.0"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(80, 45)
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 26
        Me.Label34.Text = "RH%"
        '
        'RadioButtonCV_ABS3
        '
        Me.RadioButtonCV_ABS3.Location = New System.Drawing.Point(6, 69)
        Me.RadioButtonCV_ABS3.Name = "RadioButtonCV_ABS3"
        Me.RadioButtonCV_ABS3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonCV_ABS3.TabIndex = 27
        '
        'TxtInAbs3
        '
        Me.TxtInAbs3.Location = New System.Drawing.Point(25, 65)
        Me.TxtInAbs3.Name = "TxtInAbs3"
        Me.TxtInAbs3.ReadOnly = True
        Me.TxtInAbs3.Size = New System.Drawing.Size(50, 20)
        Me.TxtInAbs3.TabIndex = 28
        Me.TxtInAbs3.Text = "9.88"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(80, 68)
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 29
        Me.Label33.Text = "g/Kg"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButtonRoomDimVol)
        Me.GroupBox3.Controls.Add(Me.RadioButtonRoomTotVol)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.TxtLenghtRoom)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.TxtWidthRoom)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.TxtHeightRoom)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.TxtVolRoom)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.ComboBoxKindRoom)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 110)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(190, 175)
        Me.GroupBox3.TabIndex = 30
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Room"
        '
        'RadioButtonRoomDimVol
        '
        Me.RadioButtonRoomDimVol.Checked = True
        Me.RadioButtonRoomDimVol.Location = New System.Drawing.Point(6, 19)
        Me.RadioButtonRoomDimVol.Name = "RadioButtonRoomDimVol"
        Me.RadioButtonRoomDimVol.Size = New System.Drawing.Size(104, 17)
        Me.RadioButtonRoomDimVol.TabIndex = 31
        Me.RadioButtonRoomDimVol.Text = "Dimensions"
        '
        'RadioButtonRoomTotVol
        '
        Me.RadioButtonRoomTotVol.Location = New System.Drawing.Point(112, 19)
        Me.RadioButtonRoomTotVol.Name = "RadioButtonRoomTotVol"
        Me.RadioButtonRoomTotVol.Size = New System.Drawing.Size(72, 17)
        Me.RadioButtonRoomTotVol.TabIndex = 32
        Me.RadioButtonRoomTotVol.Text = "Volume"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Length"
        '
        'TxtLenghtRoom
        '
        Me.TxtLenghtRoom.Location = New System.Drawing.Point(70, 44)
        Me.TxtLenghtRoom.Name = "TxtLenghtRoom"
        Me.TxtLenghtRoom.Size = New System.Drawing.Size(50, 20)
        Me.TxtLenghtRoom.TabIndex = 34
        Me.TxtLenghtRoom.Text = "10.0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(125, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "m"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Width"
        '
        'TxtWidthRoom
        '
        Me.TxtWidthRoom.Location = New System.Drawing.Point(70, 68)
        Me.TxtWidthRoom.Name = "TxtWidthRoom"
        Me.TxtWidthRoom.Size = New System.Drawing.Size(50, 20)
        Me.TxtWidthRoom.TabIndex = 37
        Me.TxtWidthRoom.Text = "5.0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(125, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "m"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Height"
        '
        'TxtHeightRoom
        '
        Me.TxtHeightRoom.Location = New System.Drawing.Point(70, 92)
        Me.TxtHeightRoom.Name = "TxtHeightRoom"
        Me.TxtHeightRoom.Size = New System.Drawing.Size(50, 20)
        Me.TxtHeightRoom.TabIndex = 40
        Me.TxtHeightRoom.Text = "3.0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(125, 95)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "m"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 119)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "Volume"
        '
        'TxtVolRoom
        '
        Me.TxtVolRoom.Location = New System.Drawing.Point(70, 116)
        Me.TxtVolRoom.Name = "TxtVolRoom"
        Me.TxtVolRoom.ReadOnly = True
        Me.TxtVolRoom.Size = New System.Drawing.Size(50, 20)
        Me.TxtVolRoom.TabIndex = 43
        Me.TxtVolRoom.Text = "150.0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(125, 119)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "m3"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "Kind"
        '
        'ComboBoxKindRoom
        '
        Me.ComboBoxKindRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxKindRoom.Items.AddRange(New Object() {"Very tight", "Tight", "Normal", "Loose"})
        Me.ComboBoxKindRoom.Location = New System.Drawing.Point(70, 141)
        Me.ComboBoxKindRoom.Name = "ComboBoxKindRoom"
        Me.ComboBoxKindRoom.Size = New System.Drawing.Size(110, 21)
        Me.ComboBoxKindRoom.TabIndex = 46
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.ComboBoxPositionDoor)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.TxtWidthDoor)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.TxtHeightDoor)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.TxtMinHrDoor)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.TxtTimesHrDoor)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.ComboBoxPositionWall)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.TxtOpenHoles)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.TxtMechanicalVent)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.TxtTotalLoadVentilation)
        Me.GroupBox4.Location = New System.Drawing.Point(202, 110)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(386, 175)
        Me.GroupBox4.TabIndex = 47
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Ventilation"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "Door towards"
        '
        'ComboBoxPositionDoor
        '
        Me.ComboBoxPositionDoor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPositionDoor.Items.AddRange(New Object() {"Outdoor", "Surrounding rooms"})
        Me.ComboBoxPositionDoor.Location = New System.Drawing.Point(80, 19)
        Me.ComboBoxPositionDoor.Name = "ComboBoxPositionDoor"
        Me.ComboBoxPositionDoor.Size = New System.Drawing.Size(110, 21)
        Me.ComboBoxPositionDoor.TabIndex = 49
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "Door width"
        '
        'TxtWidthDoor
        '
        Me.TxtWidthDoor.Location = New System.Drawing.Point(110, 46)
        Me.TxtWidthDoor.Name = "TxtWidthDoor"
        Me.TxtWidthDoor.Size = New System.Drawing.Size(50, 20)
        Me.TxtWidthDoor.TabIndex = 51
        Me.TxtWidthDoor.Text = "0.9"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(165, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 52
        Me.Label12.Text = "m"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 74)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 53
        Me.Label20.Text = "Door height"
        '
        'TxtHeightDoor
        '
        Me.TxtHeightDoor.Location = New System.Drawing.Point(110, 71)
        Me.TxtHeightDoor.Name = "TxtHeightDoor"
        Me.TxtHeightDoor.Size = New System.Drawing.Size(50, 20)
        Me.TxtHeightDoor.TabIndex = 54
        Me.TxtHeightDoor.Text = "2.1"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(165, 74)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 55
        Me.Label21.Text = "m"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 99)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 56
        Me.Label22.Text = "Door open, s each time"
        '
        'TxtMinHrDoor
        '
        Me.TxtMinHrDoor.Location = New System.Drawing.Point(150, 96)
        Me.TxtMinHrDoor.Name = "TxtMinHrDoor"
        Me.TxtMinHrDoor.Size = New System.Drawing.Size(35, 20)
        Me.TxtMinHrDoor.TabIndex = 57
        Me.TxtMinHrDoor.Text = "10"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 124)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 58
        Me.Label23.Text = "Door openings per hour"
        '
        'TxtTimesHrDoor
        '
        Me.TxtTimesHrDoor.Location = New System.Drawing.Point(150, 121)
        Me.TxtTimesHrDoor.Name = "TxtTimesHrDoor"
        Me.TxtTimesHrDoor.Size = New System.Drawing.Size(35, 20)
        Me.TxtTimesHrDoor.TabIndex = 59
        Me.TxtTimesHrDoor.Text = "6"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(200, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 60
        Me.Label31.Text = "Walls, holes, ventilation towards"
        '
        'ComboBoxPositionWall
        '
        Me.ComboBoxPositionWall.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPositionWall.Items.AddRange(New Object() {"Outdoor", "Surrounding rooms"})
        Me.ComboBoxPositionWall.Location = New System.Drawing.Point(200, 38)
        Me.ComboBoxPositionWall.Name = "ComboBoxPositionWall"
        Me.ComboBoxPositionWall.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxPositionWall.TabIndex = 61
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(200, 71)
        Me.Label37.Name = "Label37"
        Me.Label37.TabIndex = 62
        Me.Label37.Text = "Open holes m2"
        '
        'TxtOpenHoles
        '
        Me.TxtOpenHoles.Location = New System.Drawing.Point(330, 68)
        Me.TxtOpenHoles.Name = "TxtOpenHoles"
        Me.TxtOpenHoles.Size = New System.Drawing.Size(50, 20)
        Me.TxtOpenHoles.TabIndex = 63
        Me.TxtOpenHoles.Text = "0.00"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(200, 96)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 64
        Me.Label32.Text = "Mechanical vent. m3/h"
        '
        'TxtMechanicalVent
        '
        Me.TxtMechanicalVent.Location = New System.Drawing.Point(330, 93)
        Me.TxtMechanicalVent.Name = "TxtMechanicalVent"
        Me.TxtMechanicalVent.Size = New System.Drawing.Size(50, 20)
        Me.TxtMechanicalVent.TabIndex = 65
        Me.TxtMechanicalVent.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(200, 146)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 66
        Me.Label13.Text = "Ventilation load Kg/h"
        '
        'TxtTotalLoadVentilation
        '
        Me.TxtTotalLoadVentilation.Location = New System.Drawing.Point(330, 143)
        Me.TxtTotalLoadVentilation.Name = "TxtTotalLoadVentilation"
        Me.TxtTotalLoadVentilation.ReadOnly = True
        Me.TxtTotalLoadVentilation.Size = New System.Drawing.Size(50, 20)
        Me.TxtTotalLoadVentilation.TabIndex = 67
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.ComboBoxLoadPeople)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.TxtNumPeople)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.TxtTotalLoadPeople)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 289)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(290, 75)
        Me.GroupBox5.TabIndex = 68
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "People"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 69
        Me.Label24.Text = "Activity"
        '
        'ComboBoxLoadPeople
        '
        Me.ComboBoxLoadPeople.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLoadPeople.Items.AddRange(New Object() {"At rest", "Sedentary, light work", "Light work, standing or walking", "Standing, heavy work"})
        Me.ComboBoxLoadPeople.Location = New System.Drawing.Point(60, 19)
        Me.ComboBoxLoadPeople.Name = "ComboBoxLoadPeople"
        Me.ComboBoxLoadPeople.Size = New System.Drawing.Size(220, 21)
        Me.ComboBoxLoadPeople.TabIndex = 70
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 49)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 71
        Me.Label25.Text = "Number"
        '
        'TxtNumPeople
        '
        Me.TxtNumPeople.Location = New System.Drawing.Point(60, 46)
        Me.TxtNumPeople.Name = "TxtNumPeople"
        Me.TxtNumPeople.Size = New System.Drawing.Size(40, 20)
        Me.TxtNumPeople.TabIndex = 72
        Me.TxtNumPeople.Text = "2"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(110, 49)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 73
        Me.Label26.Text = "Load"
        '
        'TxtTotalLoadPeople
        '
        Me.TxtTotalLoadPeople.Location = New System.Drawing.Point(150, 46)
        Me.TxtTotalLoadPeople.Name = "TxtTotalLoadPeople"
        Me.TxtTotalLoadPeople.ReadOnly = True
        Me.TxtTotalLoadPeople.Size = New System.Drawing.Size(50, 20)
        Me.TxtTotalLoadPeople.TabIndex = 74
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(205, 49)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 75
        Me.Label29.Text = "Kg/h"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.TxtTotalLoadOther)
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.GroupBox6.Location = New System.Drawing.Point(302, 289)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(286, 75)
        Me.GroupBox6.TabIndex = 76
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Other loads"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 77
        Me.Label28.Text = "Other moisture load"
        '
        'TxtTotalLoadOther
        '
        Me.TxtTotalLoadOther.Location = New System.Drawing.Point(130, 19)
        Me.TxtTotalLoadOther.Name = "TxtTotalLoadOther"
        Me.TxtTotalLoadOther.Size = New System.Drawing.Size(50, 20)
        Me.TxtTotalLoadOther.TabIndex = 78
        Me.TxtTotalLoadOther.Text = "0.0"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(185, 22)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 79
        Me.Label30.Text = "Kg/h"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 375)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 80
        Me.Label27.Text = "Altitude in meters"
        '
        'ChangeAltitude
        '
        Me.ChangeAltitude.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ChangeAltitude.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.ChangeAltitude.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.ChangeAltitude.Location = New System.Drawing.Point(110, 372)
        Me.ChangeAltitude.Name = "ChangeAltitude"
        Me.ChangeAltitude.Size = New System.Drawing.Size(60, 20)
        Me.ChangeAltitude.TabIndex = 81
        '
        'Label_TotalMoistureLoad
        '
        Me.Label_TotalMoistureLoad.AutoSize = True
        Me.Label_TotalMoistureLoad.Location = New System.Drawing.Point(200, 375)
        Me.Label_TotalMoistureLoad.Name = "Label_TotalMoistureLoad"
        Me.Label_TotalMoistureLoad.TabIndex = 82
        Me.Label_TotalMoistureLoad.Text = "Total moisture load:"
        '
        'ButtonCalcTotalLoad_Room
        '
        Me.ButtonCalcTotalLoad_Room.Location = New System.Drawing.Point(488, 370)
        Me.ButtonCalcTotalLoad_Room.Name = "ButtonCalcTotalLoad_Room"
        Me.ButtonCalcTotalLoad_Room.Size = New System.Drawing.Size(100, 25)
        Me.ButtonCalcTotalLoad_Room.TabIndex = 83
        Me.ButtonCalcTotalLoad_Room.Text = "Calculate"
        '
        'Label_TotalVentilation1
        '
        Me.Label_TotalVentilation1.AutoSize = True
        Me.Label_TotalVentilation1.Location = New System.Drawing.Point(6, 400)
        Me.Label_TotalVentilation1.Name = "Label_TotalVentilation1"
        Me.Label_TotalVentilation1.TabIndex = 84
        Me.Label_TotalVentilation1.Text = "Total ventilation from outdoor:"
        '
        'Label_TotalVentilation2
        '
        Me.Label_TotalVentilation2.AutoSize = True
        Me.Label_TotalVentilation2.Location = New System.Drawing.Point(6, 416)
        Me.Label_TotalVentilation2.Name = "Label_TotalVentilation2"
        Me.Label_TotalVentilation2.TabIndex = 85
        Me.Label_TotalVentilation2.Text = "Total ventilation from surrounding rooms:"
        '
        'Label_OpenHolesFlow
        '
        Me.Label_OpenHolesFlow.AutoSize = True
        Me.Label_OpenHolesFlow.Location = New System.Drawing.Point(6, 432)
        Me.Label_OpenHolesFlow.Name = "Label_OpenHolesFlow"
        Me.Label_OpenHolesFlow.TabIndex = 86
        Me.Label_OpenHolesFlow.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.TxtPoolTdb1)
        Me.GroupBox8.Controls.Add(Me.Label36)
        Me.GroupBox8.Controls.Add(Me.RadioButtonPool_RH1)
        Me.GroupBox8.Controls.Add(Me.TxtPoolRH1)
        Me.GroupBox8.Controls.Add(Me.Label38)
        Me.GroupBox8.Controls.Add(Me.RadioButtonPool_ABS1)
        Me.GroupBox8.Controls.Add(Me.TxtPoolAbs1)
        Me.GroupBox8.Controls.Add(Me.Label39)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(140, 95)
        Me.GroupBox8.TabIndex = 87
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Room air"
        '
        'TxtPoolTdb1
        '
        Me.TxtPoolTdb1.Location = New System.Drawing.Point(25, 19)
        Me.TxtPoolTdb1.Name = "TxtPoolTdb1"
        Me.TxtPoolTdb1.Size = New System.Drawing.Size(45, 20)
        Me.TxtPoolTdb1.TabIndex = 88
        Me.TxtPoolTdb1.Text = "28.0"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(75, 22)
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 89
        Me.Label36.Text = "°C db"
        '
        'RadioButtonPool_RH1
        '
        Me.RadioButtonPool_RH1.Checked = True
        Me.RadioButtonPool_RH1.Location = New System.Drawing.Point(6, 46)
        Me.RadioButtonPool_RH1.Name = "RadioButtonPool_RH1"
        Me.RadioButtonPool_RH1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonPool_RH1.TabIndex = 90
        '
        'TxtPoolRH1
        '
        Me.TxtPoolRH1.Location = New System.Drawing.Point(25, 42)
        Me.TxtPoolRH1.Name = "TxtPoolRH1"
        Me.TxtPoolRH1.Size = New System.Drawing.Size(45, 20)
        Me.TxtPoolRH1.TabIndex = 91
        Me.TxtPoolRH1.Text = "60.0"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(75, 45)
        Me.Label38.Name = "Label38"
        Me.Label38.TabIndex = 92
        Me.Label38.Text = "RH%"
        '
        'RadioButtonPool_ABS1
        '
        Me.RadioButtonPool_ABS1.Location = New System.Drawing.Point(6, 69)
        Me.RadioButtonPool_ABS1.Name = "RadioButtonPool_ABS1"
        Me.RadioButtonPool_ABS1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonPool_ABS1.TabIndex = 93
        '
        'TxtPoolAbs1
        '
        Me.TxtPoolAbs1.Location = New System.Drawing.Point(25, 65)
        Me.TxtPoolAbs1.Name = "TxtPoolAbs1"
        Me.TxtPoolAbs1.ReadOnly = True
        Me.TxtPoolAbs1.Size = New System.Drawing.Size(45, 20)
        Me.TxtPoolAbs1.TabIndex = 94
        Me.TxtPoolAbs1.Text = "14.24"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(75, 68)
        Me.Label39.Name = "Label39"
        Me.Label39.TabIndex = 95
        Me.Label39.Text = "g/Kg"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label57)
        Me.GroupBox10.Controls.Add(Me.TxtPoolWaterTdb1)
        Me.GroupBox10.Controls.Add(Me.Label54)
        Me.GroupBox10.Controls.Add(Me.Label55)
        Me.GroupBox10.Controls.Add(Me.TxtPool_Length1)
        Me.GroupBox10.Controls.Add(Me.Label53)
        Me.GroupBox10.Controls.Add(Me.Label56)
        Me.GroupBox10.Controls.Add(Me.TxtPool_Width1)
        Me.GroupBox10.Controls.Add(Me.Label58)
        Me.GroupBox10.Controls.Add(Me.Label51)
        Me.GroupBox10.Controls.Add(Me.TxtPool_Surface1)
        Me.GroupBox10.Controls.Add(Me.Label52)
        Me.GroupBox10.Controls.Add(Me.Label59)
        Me.GroupBox10.Controls.Add(Me.ComboBoxPoolFunctionFactor)
        Me.GroupBox10.Location = New System.Drawing.Point(152, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(150, 150)
        Me.GroupBox10.TabIndex = 96
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Pool"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(6, 22)
        Me.Label57.Name = "Label57"
        Me.Label57.TabIndex = 97
        Me.Label57.Text = "Water"
        '
        'TxtPoolWaterTdb1
        '
        Me.TxtPoolWaterTdb1.Location = New System.Drawing.Point(55, 19)
        Me.TxtPoolWaterTdb1.Name = "TxtPoolWaterTdb1"
        Me.TxtPoolWaterTdb1.Size = New System.Drawing.Size(45, 20)
        Me.TxtPoolWaterTdb1.TabIndex = 98
        Me.TxtPoolWaterTdb1.Text = "26.0"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(105, 22)
        Me.Label54.Name = "Label54"
        Me.Label54.TabIndex = 99
        Me.Label54.Text = "°C"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(6, 47)
        Me.Label55.Name = "Label55"
        Me.Label55.TabIndex = 100
        Me.Label55.Text = "Length"
        '
        'TxtPool_Length1
        '
        Me.TxtPool_Length1.Location = New System.Drawing.Point(55, 44)
        Me.TxtPool_Length1.Name = "TxtPool_Length1"
        Me.TxtPool_Length1.Size = New System.Drawing.Size(45, 20)
        Me.TxtPool_Length1.TabIndex = 101
        Me.TxtPool_Length1.Text = "25.0"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(105, 47)
        Me.Label53.Name = "Label53"
        Me.Label53.TabIndex = 102
        Me.Label53.Text = "m"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(6, 72)
        Me.Label56.Name = "Label56"
        Me.Label56.TabIndex = 103
        Me.Label56.Text = "Width"
        '
        'TxtPool_Width1
        '
        Me.TxtPool_Width1.Location = New System.Drawing.Point(55, 69)
        Me.TxtPool_Width1.Name = "TxtPool_Width1"
        Me.TxtPool_Width1.Size = New System.Drawing.Size(45, 20)
        Me.TxtPool_Width1.TabIndex = 104
        Me.TxtPool_Width1.Text = "12.5"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(105, 72)
        Me.Label58.Name = "Label58"
        Me.Label58.TabIndex = 105
        Me.Label58.Text = "m"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(6, 97)
        Me.Label51.Name = "Label51"
        Me.Label51.TabIndex = 106
        Me.Label51.Text = "Surface"
        '
        'TxtPool_Surface1
        '
        Me.TxtPool_Surface1.Location = New System.Drawing.Point(55, 94)
        Me.TxtPool_Surface1.Name = "TxtPool_Surface1"
        Me.TxtPool_Surface1.ReadOnly = True
        Me.TxtPool_Surface1.Size = New System.Drawing.Size(45, 20)
        Me.TxtPool_Surface1.TabIndex = 107
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(105, 97)
        Me.Label52.Name = "Label52"
        Me.Label52.TabIndex = 108
        Me.Label52.Text = "m2"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 125)
        Me.Label59.Name = "Label59"
        Me.Label59.TabIndex = 109
        Me.Label59.Text = "Use"
        '
        'ComboBoxPoolFunctionFactor
        '
        Me.ComboBoxPoolFunctionFactor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPoolFunctionFactor.Items.AddRange(New Object() {"Calm water (0.3)", "Normal, with boards or diving (0.6)", "Lively use (1.0)", "Spillway (1.5)", "Fully agitated (2.0)", "Thermal pool, air jets and whirlpool (2.2)", "Thermal mineral pool, air jets and whirlpool (2.5)", "Water park with spiral ride (2.7)", "Large water park with wave pool (3.0)"})
        Me.ComboBoxPoolFunctionFactor.Location = New System.Drawing.Point(35, 122)
        Me.ComboBoxPoolFunctionFactor.Name = "ComboBoxPoolFunctionFactor"
        Me.ComboBoxPoolFunctionFactor.Size = New System.Drawing.Size(109, 21)
        Me.ComboBoxPoolFunctionFactor.TabIndex = 110
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TxtOutMax)
        Me.GroupBox9.Controls.Add(Me.Label43)
        Me.GroupBox9.Controls.Add(Me.TxtOutMax24h)
        Me.GroupBox9.Controls.Add(Me.Label42)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 107)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(140, 75)
        Me.GroupBox9.TabIndex = 111
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Evaporation"
        '
        'TxtOutMax
        '
        Me.TxtOutMax.Location = New System.Drawing.Point(10, 19)
        Me.TxtOutMax.Name = "TxtOutMax"
        Me.TxtOutMax.ReadOnly = True
        Me.TxtOutMax.Size = New System.Drawing.Size(60, 20)
        Me.TxtOutMax.TabIndex = 112
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(75, 22)
        Me.Label43.Name = "Label43"
        Me.Label43.TabIndex = 113
        Me.Label43.Text = "Kg/h"
        '
        'TxtOutMax24h
        '
        Me.TxtOutMax24h.Location = New System.Drawing.Point(10, 44)
        Me.TxtOutMax24h.Name = "TxtOutMax24h"
        Me.TxtOutMax24h.ReadOnly = True
        Me.TxtOutMax24h.Size = New System.Drawing.Size(60, 20)
        Me.TxtOutMax24h.TabIndex = 114
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(75, 47)
        Me.Label42.Name = "Label42"
        Me.Label42.TabIndex = 115
        Me.Label42.Text = "Kg/24h"
        '
        'ButtonCalcTotalLoad_Pool
        '
        Me.ButtonCalcTotalLoad_Pool.Location = New System.Drawing.Point(202, 162)
        Me.ButtonCalcTotalLoad_Pool.Name = "ButtonCalcTotalLoad_Pool"
        Me.ButtonCalcTotalLoad_Pool.Size = New System.Drawing.Size(100, 25)
        Me.ButtonCalcTotalLoad_Pool.TabIndex = 116
        Me.ButtonCalcTotalLoad_Pool.Text = "Calculate"
        '
        'FormUtility2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(629, 496)
        Me.Controls.Add(Me.TabControl1)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(645, 530)
        Me.Name = "FormUtility2"
        Me.Text = "Utility Calculation 2"
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        CType(Me.ChangeAltitude, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TxtInTdb1 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonCV_ABS1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtInAbs1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInRH1 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonCV_RH2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCV_ABS2 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtInAbs2 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtInRH2 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtInTdb2 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ChangeAltitude As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxKindRoom As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPositionDoor As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPositionWall As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonCV_RH3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCV_ABS3 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtInAbs3 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TxtInRH3 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TxtInTdb3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtOpenHoles As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label_TotalMoistureLoad As System.Windows.Forms.Label
    Friend WithEvents Label_TotalVentilation2 As System.Windows.Forms.Label
    Friend WithEvents Label_OpenHolesFlow As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPoolFunctionFactor As System.Windows.Forms.ComboBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents TxtPoolWaterTdb1 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TxtPool_Surface1 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents TxtPool_Length1 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
End Class
