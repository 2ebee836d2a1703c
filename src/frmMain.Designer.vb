Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lstMan = New System.Windows.Forms.ListBox()
        Me.lstBdays = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grpDetails = New System.Windows.Forms.GroupBox()
        Me.txtHistory = New System.Windows.Forms.TextBox()
        Me.lblAge = New System.Windows.Forms.Label()
        Me.lblMin = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblBdate = New System.Windows.Forms.Label()
        Me.btnManAddNew = New System.Windows.Forms.Button()
        Me.btnManEdit = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.picShow = New System.Windows.Forms.PictureBox()
        Me.grpBanim = New System.Windows.Forms.GroupBox()
        Me.lblBdateYeled10 = New System.Windows.Forms.Label()
        Me.lblBdateYeled8 = New System.Windows.Forms.Label()
        Me.lblBdateYeled6 = New System.Windows.Forms.Label()
        Me.lblBdateYeled4 = New System.Windows.Forms.Label()
        Me.lblBdateYeled2 = New System.Windows.Forms.Label()
        Me.lblBdateYeled9 = New System.Windows.Forms.Label()
        Me.lblBdateYeled7 = New System.Windows.Forms.Label()
        Me.lblBdateYeled5 = New System.Windows.Forms.Label()
        Me.lblBdateYeled3 = New System.Windows.Forms.Label()
        Me.lblBdateYeled1 = New System.Windows.Forms.Label()
        Me.btnBat = New System.Windows.Forms.Button()
        Me.btnBen = New System.Windows.Forms.Button()
        Me.lblYeled1 = New System.Windows.Forms.Label()
        Me.picYeled1 = New System.Windows.Forms.PictureBox()
        Me.lblYeled2 = New System.Windows.Forms.Label()
        Me.picYeled2 = New System.Windows.Forms.PictureBox()
        Me.lblYeled4 = New System.Windows.Forms.Label()
        Me.picYeled4 = New System.Windows.Forms.PictureBox()
        Me.lblYeled6 = New System.Windows.Forms.Label()
        Me.picYeled6 = New System.Windows.Forms.PictureBox()
        Me.lblYeled8 = New System.Windows.Forms.Label()
        Me.picYeled8 = New System.Windows.Forms.PictureBox()
        Me.lblYeled10 = New System.Windows.Forms.Label()
        Me.picYeled10 = New System.Windows.Forms.PictureBox()
        Me.lblYeled3 = New System.Windows.Forms.Label()
        Me.picYeled3 = New System.Windows.Forms.PictureBox()
        Me.lblYeled5 = New System.Windows.Forms.Label()
        Me.picYeled5 = New System.Windows.Forms.PictureBox()
        Me.lblYeled7 = New System.Windows.Forms.Label()
        Me.picYeled7 = New System.Windows.Forms.PictureBox()
        Me.lblYeled9 = New System.Windows.Forms.Label()
        Me.picYeled9 = New System.Windows.Forms.PictureBox()
        Me.grpHorim = New System.Windows.Forms.GroupBox()
        Me.lblMotherBdate = New System.Windows.Forms.Label()
        Me.btnMother = New System.Windows.Forms.Button()
        Me.lblMotherName = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.picMother = New System.Windows.Forms.PictureBox()
        Me.lblFatherBdate = New System.Windows.Forms.Label()
        Me.btnFather = New System.Windows.Forms.Button()
        Me.lblFatherName = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.picFather = New System.Windows.Forms.PictureBox()
        Me.grpZug = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblZugBdate = New System.Windows.Forms.Label()
        Me.btnZug = New System.Windows.Forms.Button()
        Me.lblZugName = New System.Windows.Forms.Label()
        Me.picZug = New System.Windows.Forms.PictureBox()
        Me.grpTmunot = New System.Windows.Forms.GroupBox()
        Me.btnPic10 = New System.Windows.Forms.Button()
        Me.btnPic9 = New System.Windows.Forms.Button()
        Me.btnPic8 = New System.Windows.Forms.Button()
        Me.btnPic7 = New System.Windows.Forms.Button()
        Me.btnPic6 = New System.Windows.Forms.Button()
        Me.btnPic5 = New System.Windows.Forms.Button()
        Me.btnPic4 = New System.Windows.Forms.Button()
        Me.btnPic3 = New System.Windows.Forms.Button()
        Me.btnPic2 = New System.Windows.Forms.Button()
        Me.btnPic1 = New System.Windows.Forms.Button()
        Me.btnPicMain = New System.Windows.Forms.Button()
        Me.pic10 = New System.Windows.Forms.PictureBox()
        Me.pic8 = New System.Windows.Forms.PictureBox()
        Me.picMain = New System.Windows.Forms.PictureBox()
        Me.pic6 = New System.Windows.Forms.PictureBox()
        Me.pic4 = New System.Windows.Forms.PictureBox()
        Me.pic2 = New System.Windows.Forms.PictureBox()
        Me.pic9 = New System.Windows.Forms.PictureBox()
        Me.pic7 = New System.Windows.Forms.PictureBox()
        Me.pic5 = New System.Windows.Forms.PictureBox()
        Me.pic3 = New System.Windows.Forms.PictureBox()
        Me.pic1 = New System.Windows.Forms.PictureBox()
        Me.grpBrothersSisters = New System.Windows.Forms.GroupBox()
        Me.lblBdateAch10 = New System.Windows.Forms.Label()
        Me.lblBdateAch9 = New System.Windows.Forms.Label()
        Me.lblBdateAch8 = New System.Windows.Forms.Label()
        Me.lblBdateAch7 = New System.Windows.Forms.Label()
        Me.lblBdateAch6 = New System.Windows.Forms.Label()
        Me.lblAch6 = New System.Windows.Forms.Label()
        Me.picAch6 = New System.Windows.Forms.PictureBox()
        Me.lblAch7 = New System.Windows.Forms.Label()
        Me.picAch7 = New System.Windows.Forms.PictureBox()
        Me.lblAch8 = New System.Windows.Forms.Label()
        Me.picAch8 = New System.Windows.Forms.PictureBox()
        Me.lblAch9 = New System.Windows.Forms.Label()
        Me.picAch9 = New System.Windows.Forms.PictureBox()
        Me.lblAch10 = New System.Windows.Forms.Label()
        Me.picAch10 = New System.Windows.Forms.PictureBox()
        Me.lblBdateAch5 = New System.Windows.Forms.Label()
        Me.lblBdateAch4 = New System.Windows.Forms.Label()
        Me.lblBdateAch3 = New System.Windows.Forms.Label()
        Me.lblBdateAch2 = New System.Windows.Forms.Label()
        Me.lblBdateAch1 = New System.Windows.Forms.Label()
        Me.lblAch1 = New System.Windows.Forms.Label()
        Me.picAch1 = New System.Windows.Forms.PictureBox()
        Me.lblAch2 = New System.Windows.Forms.Label()
        Me.picAch2 = New System.Windows.Forms.PictureBox()
        Me.lblAch3 = New System.Windows.Forms.Label()
        Me.picAch3 = New System.Windows.Forms.PictureBox()
        Me.lblAch4 = New System.Windows.Forms.Label()
        Me.picAch4 = New System.Windows.Forms.PictureBox()
        Me.lblAch5 = New System.Windows.Forms.Label()
        Me.picAch5 = New System.Windows.Forms.PictureBox()
        Me.btnAchot = New System.Windows.Forms.Button()
        Me.btnAch = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.wbrInternet = New System.Windows.Forms.WebBrowser()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.grpDetails.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBanim.SuspendLayout()
        CType(Me.picYeled1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHorim.SuspendLayout()
        CType(Me.picMother, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFather, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpZug.SuspendLayout()
        CType(Me.picZug, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTmunot.SuspendLayout()
        CType(Me.pic10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBrothersSisters.SuspendLayout()
        CType(Me.picAch6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstMan
        '
        Me.lstMan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstMan.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.lstMan.FormattingEnabled = True
        Me.lstMan.Location = New System.Drawing.Point(791, 35)
        Me.lstMan.Name = "lstMan"
        Me.lstMan.Size = New System.Drawing.Size(198, 433)
        Me.lstMan.TabIndex = 0
        '
        'lstBdays
        '
        Me.lstBdays.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstBdays.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.lstBdays.FormattingEnabled = True
        Me.lstBdays.Location = New System.Drawing.Point(791, 517)
        Me.lstBdays.Name = "lstBdays"
        Me.lstBdays.Size = New System.Drawing.Size(198, 147)
        Me.lstBdays.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(788, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Choose Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(-389, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Birthdays this month:"
        '
        'grpDetails
        '
        Me.grpDetails.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.grpDetails.BackColor = System.Drawing.Color.Transparent
        Me.grpDetails.Controls.Add(Me.txtHistory)
        Me.grpDetails.Controls.Add(Me.lblAge)
        Me.grpDetails.Controls.Add(Me.lblMin)
        Me.grpDetails.Controls.Add(Me.Label5)
        Me.grpDetails.Controls.Add(Me.Label4)
        Me.grpDetails.Controls.Add(Me.Label3)
        Me.grpDetails.Controls.Add(Me.lblBdate)
        Me.grpDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.grpDetails.ForeColor = System.Drawing.Color.White
        Me.grpDetails.Location = New System.Drawing.Point(416, 35)
        Me.grpDetails.Name = "grpDetails"
        Me.grpDetails.Size = New System.Drawing.Size(366, 108)
        Me.grpDetails.TabIndex = 12
        Me.grpDetails.TabStop = False
        Me.grpDetails.Text = "Description:"
        '
        'txtHistory
        '
        Me.txtHistory.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.txtHistory.Location = New System.Drawing.Point(6, 15)
        Me.txtHistory.Multiline = True
        Me.txtHistory.Name = "txtHistory"
        Me.txtHistory.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtHistory.Size = New System.Drawing.Size(195, 87)
        Me.txtHistory.TabIndex = 18
        '
        'lblAge
        '
        Me.lblAge.AutoSize = True
        Me.lblAge.ForeColor = System.Drawing.Color.White
        Me.lblAge.Location = New System.Drawing.Point(276, 81)
        Me.lblAge.Name = "lblAge"
        Me.lblAge.Size = New System.Drawing.Size(13, 13)
        Me.lblAge.TabIndex = 17
        Me.lblAge.Text = "0"
        Me.lblAge.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMin
        '
        Me.lblMin.AutoSize = True
        Me.lblMin.ForeColor = System.Drawing.Color.White
        Me.lblMin.Location = New System.Drawing.Point(276, 23)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(30, 13)
        Me.lblMin.TabIndex = 16
        Me.lblMin.Text = "Male"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(245, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Age:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(246, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Sex:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(207, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Date of Birth:"
        '
        'lblBdate
        '
        Me.lblBdate.AutoSize = True
        Me.lblBdate.ForeColor = System.Drawing.Color.White
        Me.lblBdate.Location = New System.Drawing.Point(276, 55)
        Me.lblBdate.Name = "lblBdate"
        Me.lblBdate.Size = New System.Drawing.Size(65, 13)
        Me.lblBdate.TabIndex = 12
        Me.lblBdate.Text = "00/00/0000"
        Me.lblBdate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnManAddNew
        '
        Me.btnManAddNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnManAddNew.Location = New System.Drawing.Point(872, 5)
        Me.btnManAddNew.Name = "btnManAddNew"
        Me.btnManAddNew.Size = New System.Drawing.Size(93, 31)
        Me.btnManAddNew.TabIndex = 25
        Me.btnManAddNew.Text = "Add New"
        Me.btnManAddNew.UseVisualStyleBackColor = True
        '
        'btnManEdit
        '
        Me.btnManEdit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnManEdit.Location = New System.Drawing.Point(675, 4)
        Me.btnManEdit.Name = "btnManEdit"
        Me.btnManEdit.Size = New System.Drawing.Size(107, 31)
        Me.btnManEdit.TabIndex = 27
        Me.btnManEdit.Text = "Edit Details"
        Me.btnManEdit.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(-82, 114)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 13)
        Me.Label22.TabIndex = 81
        Me.Label22.Text = "Son Name 1"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(-138, 114)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(66, 13)
        Me.Label23.TabIndex = 79
        Me.Label23.Text = "Son Name 1"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(-194, 114)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(66, 13)
        Me.Label24.TabIndex = 77
        Me.Label24.Text = "Son Name 1"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(-250, 114)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(66, 13)
        Me.Label25.TabIndex = 75
        Me.Label25.Text = "Son Name 1"
        '
        'PictureBox15
        '
        Me.PictureBox15.Location = New System.Drawing.Point(-79, 63)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(50, 48)
        Me.PictureBox15.TabIndex = 80
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Location = New System.Drawing.Point(-135, 63)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(50, 48)
        Me.PictureBox16.TabIndex = 78
        Me.PictureBox16.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Location = New System.Drawing.Point(-191, 63)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(50, 48)
        Me.PictureBox17.TabIndex = 76
        Me.PictureBox17.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Location = New System.Drawing.Point(-247, 63)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(50, 48)
        Me.PictureBox18.TabIndex = 74
        Me.PictureBox18.TabStop = False
        '
        'picShow
        '
        Me.picShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picShow.BackColor = System.Drawing.Color.Black
        Me.picShow.Location = New System.Drawing.Point(414, 12)
        Me.picShow.Name = "picShow"
        Me.picShow.Size = New System.Drawing.Size(53, 15)
        Me.picShow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picShow.TabIndex = 24
        Me.picShow.TabStop = False
        Me.picShow.Visible = False
        '
        'grpBanim
        '
        Me.grpBanim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpBanim.BackColor = System.Drawing.Color.Transparent
        Me.grpBanim.Controls.Add(Me.lblBdateYeled10)
        Me.grpBanim.Controls.Add(Me.lblBdateYeled8)
        Me.grpBanim.Controls.Add(Me.lblBdateYeled6)
        Me.grpBanim.Controls.Add(Me.lblBdateYeled4)
        Me.grpBanim.Controls.Add(Me.lblBdateYeled2)
        Me.grpBanim.Controls.Add(Me.lblBdateYeled9)
        Me.grpBanim.Controls.Add(Me.lblBdateYeled7)
        Me.grpBanim.Controls.Add(Me.lblBdateYeled5)
        Me.grpBanim.Controls.Add(Me.lblBdateYeled3)
        Me.grpBanim.Controls.Add(Me.lblBdateYeled1)
        Me.grpBanim.Controls.Add(Me.btnBat)
        Me.grpBanim.Controls.Add(Me.btnBen)
        Me.grpBanim.Controls.Add(Me.lblYeled1)
        Me.grpBanim.Controls.Add(Me.picYeled1)
        Me.grpBanim.Controls.Add(Me.lblYeled2)
        Me.grpBanim.Controls.Add(Me.picYeled2)
        Me.grpBanim.Controls.Add(Me.lblYeled4)
        Me.grpBanim.Controls.Add(Me.picYeled4)
        Me.grpBanim.Controls.Add(Me.lblYeled6)
        Me.grpBanim.Controls.Add(Me.picYeled6)
        Me.grpBanim.Controls.Add(Me.lblYeled8)
        Me.grpBanim.Controls.Add(Me.picYeled8)
        Me.grpBanim.Controls.Add(Me.lblYeled10)
        Me.grpBanim.Controls.Add(Me.picYeled10)
        Me.grpBanim.Controls.Add(Me.lblYeled3)
        Me.grpBanim.Controls.Add(Me.picYeled3)
        Me.grpBanim.Controls.Add(Me.lblYeled5)
        Me.grpBanim.Controls.Add(Me.picYeled5)
        Me.grpBanim.Controls.Add(Me.lblYeled7)
        Me.grpBanim.Controls.Add(Me.picYeled7)
        Me.grpBanim.Controls.Add(Me.lblYeled9)
        Me.grpBanim.Controls.Add(Me.picYeled9)
        Me.grpBanim.Controls.Add(Me.Label22)
        Me.grpBanim.Controls.Add(Me.PictureBox15)
        Me.grpBanim.Controls.Add(Me.Label23)
        Me.grpBanim.Controls.Add(Me.PictureBox16)
        Me.grpBanim.Controls.Add(Me.Label24)
        Me.grpBanim.Controls.Add(Me.PictureBox17)
        Me.grpBanim.Controls.Add(Me.Label25)
        Me.grpBanim.Controls.Add(Me.PictureBox18)
        Me.grpBanim.ForeColor = System.Drawing.Color.White
        Me.grpBanim.Location = New System.Drawing.Point(487, 149)
        Me.grpBanim.Name = "grpBanim"
        Me.grpBanim.Size = New System.Drawing.Size(294, 210)
        Me.grpBanim.TabIndex = 138
        Me.grpBanim.TabStop = False
        Me.grpBanim.Text = "Children"
        '
        'lblBdateYeled10
        '
        Me.lblBdateYeled10.AutoSize = True
        Me.lblBdateYeled10.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateYeled10.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled10.Location = New System.Drawing.Point(12, 190)
        Me.lblBdateYeled10.Name = "lblBdateYeled10"
        Me.lblBdateYeled10.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateYeled10.TabIndex = 118
        Me.lblBdateYeled10.Text = "00/00/0000"
        '
        'lblBdateYeled8
        '
        Me.lblBdateYeled8.AutoSize = True
        Me.lblBdateYeled8.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateYeled8.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled8.Location = New System.Drawing.Point(67, 190)
        Me.lblBdateYeled8.Name = "lblBdateYeled8"
        Me.lblBdateYeled8.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateYeled8.TabIndex = 117
        Me.lblBdateYeled8.Text = "00/00/0000"
        '
        'lblBdateYeled6
        '
        Me.lblBdateYeled6.AutoSize = True
        Me.lblBdateYeled6.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateYeled6.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled6.Location = New System.Drawing.Point(122, 190)
        Me.lblBdateYeled6.Name = "lblBdateYeled6"
        Me.lblBdateYeled6.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateYeled6.TabIndex = 116
        Me.lblBdateYeled6.Text = "00/00/0000"
        '
        'lblBdateYeled4
        '
        Me.lblBdateYeled4.AutoSize = True
        Me.lblBdateYeled4.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateYeled4.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled4.Location = New System.Drawing.Point(182, 190)
        Me.lblBdateYeled4.Name = "lblBdateYeled4"
        Me.lblBdateYeled4.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateYeled4.TabIndex = 115
        Me.lblBdateYeled4.Text = "00/00/0000"
        '
        'lblBdateYeled2
        '
        Me.lblBdateYeled2.AutoSize = True
        Me.lblBdateYeled2.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateYeled2.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled2.Location = New System.Drawing.Point(237, 190)
        Me.lblBdateYeled2.Name = "lblBdateYeled2"
        Me.lblBdateYeled2.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateYeled2.TabIndex = 114
        Me.lblBdateYeled2.Text = "00/00/0000"
        '
        'lblBdateYeled9
        '
        Me.lblBdateYeled9.AutoSize = True
        Me.lblBdateYeled9.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateYeled9.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled9.Location = New System.Drawing.Point(12, 115)
        Me.lblBdateYeled9.Name = "lblBdateYeled9"
        Me.lblBdateYeled9.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateYeled9.TabIndex = 113
        Me.lblBdateYeled9.Text = "00/00/0000"
        '
        'lblBdateYeled7
        '
        Me.lblBdateYeled7.AutoSize = True
        Me.lblBdateYeled7.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateYeled7.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled7.Location = New System.Drawing.Point(67, 115)
        Me.lblBdateYeled7.Name = "lblBdateYeled7"
        Me.lblBdateYeled7.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateYeled7.TabIndex = 112
        Me.lblBdateYeled7.Text = "00/00/0000"
        '
        'lblBdateYeled5
        '
        Me.lblBdateYeled5.AutoSize = True
        Me.lblBdateYeled5.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateYeled5.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled5.Location = New System.Drawing.Point(122, 115)
        Me.lblBdateYeled5.Name = "lblBdateYeled5"
        Me.lblBdateYeled5.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateYeled5.TabIndex = 111
        Me.lblBdateYeled5.Text = "00/00/0000"
        '
        'lblBdateYeled3
        '
        Me.lblBdateYeled3.AutoSize = True
        Me.lblBdateYeled3.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateYeled3.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled3.Location = New System.Drawing.Point(182, 115)
        Me.lblBdateYeled3.Name = "lblBdateYeled3"
        Me.lblBdateYeled3.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateYeled3.TabIndex = 110
        Me.lblBdateYeled3.Text = "00/00/0000"
        '
        'lblBdateYeled1
        '
        Me.lblBdateYeled1.AutoSize = True
        Me.lblBdateYeled1.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateYeled1.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled1.Location = New System.Drawing.Point(237, 115)
        Me.lblBdateYeled1.Name = "lblBdateYeled1"
        Me.lblBdateYeled1.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateYeled1.TabIndex = 109
        Me.lblBdateYeled1.Text = "00/00/0000"
        '
        'btnBat
        '
        Me.btnBat.ForeColor = System.Drawing.Color.Black
        Me.btnBat.Location = New System.Drawing.Point(169, 17)
        Me.btnBat.Name = "btnBat"
        Me.btnBat.Size = New System.Drawing.Size(90, 24)
        Me.btnBat.TabIndex = 107
        Me.btnBat.Text = "Add Daughter"
        Me.btnBat.UseVisualStyleBackColor = True
        '
        'btnBen
        '
        Me.btnBen.ForeColor = System.Drawing.Color.Black
        Me.btnBen.Location = New System.Drawing.Point(40, 17)
        Me.btnBen.Name = "btnBen"
        Me.btnBen.Size = New System.Drawing.Size(75, 24)
        Me.btnBen.TabIndex = 106
        Me.btnBen.Text = "Add Son"
        Me.btnBen.UseVisualStyleBackColor = True
        '
        'lblYeled1
        '
        Me.lblYeled1.AutoSize = True
        Me.lblYeled1.BackColor = System.Drawing.Color.SeaGreen
        Me.lblYeled1.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled1.Location = New System.Drawing.Point(234, 108)
        Me.lblYeled1.Name = "lblYeled1"
        Me.lblYeled1.Size = New System.Drawing.Size(44, 7)
        Me.lblYeled1.TabIndex = 105
        Me.lblYeled1.Text = "Son Name 1"
        '
        'picYeled1
        '
        Me.picYeled1.Location = New System.Drawing.Point(234, 57)
        Me.picYeled1.Name = "picYeled1"
        Me.picYeled1.Size = New System.Drawing.Size(50, 48)
        Me.picYeled1.TabIndex = 104
        Me.picYeled1.TabStop = False
        '
        'lblYeled2
        '
        Me.lblYeled2.AutoSize = True
        Me.lblYeled2.BackColor = System.Drawing.Color.SeaGreen
        Me.lblYeled2.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled2.Location = New System.Drawing.Point(234, 183)
        Me.lblYeled2.Name = "lblYeled2"
        Me.lblYeled2.Size = New System.Drawing.Size(44, 7)
        Me.lblYeled2.TabIndex = 103
        Me.lblYeled2.Text = "Son Name 1"
        '
        'picYeled2
        '
        Me.picYeled2.Location = New System.Drawing.Point(234, 132)
        Me.picYeled2.Name = "picYeled2"
        Me.picYeled2.Size = New System.Drawing.Size(50, 48)
        Me.picYeled2.TabIndex = 102
        Me.picYeled2.TabStop = False
        '
        'lblYeled4
        '
        Me.lblYeled4.AutoSize = True
        Me.lblYeled4.BackColor = System.Drawing.Color.SeaGreen
        Me.lblYeled4.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled4.Location = New System.Drawing.Point(178, 183)
        Me.lblYeled4.Name = "lblYeled4"
        Me.lblYeled4.Size = New System.Drawing.Size(44, 7)
        Me.lblYeled4.TabIndex = 97
        Me.lblYeled4.Text = "Son Name 1"
        '
        'picYeled4
        '
        Me.picYeled4.Location = New System.Drawing.Point(178, 132)
        Me.picYeled4.Name = "picYeled4"
        Me.picYeled4.Size = New System.Drawing.Size(50, 48)
        Me.picYeled4.TabIndex = 96
        Me.picYeled4.TabStop = False
        '
        'lblYeled6
        '
        Me.lblYeled6.AutoSize = True
        Me.lblYeled6.BackColor = System.Drawing.Color.SeaGreen
        Me.lblYeled6.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled6.Location = New System.Drawing.Point(122, 183)
        Me.lblYeled6.Name = "lblYeled6"
        Me.lblYeled6.Size = New System.Drawing.Size(44, 7)
        Me.lblYeled6.TabIndex = 95
        Me.lblYeled6.Text = "Son Name 1"
        '
        'picYeled6
        '
        Me.picYeled6.Location = New System.Drawing.Point(122, 132)
        Me.picYeled6.Name = "picYeled6"
        Me.picYeled6.Size = New System.Drawing.Size(50, 48)
        Me.picYeled6.TabIndex = 94
        Me.picYeled6.TabStop = False
        '
        'lblYeled8
        '
        Me.lblYeled8.AutoSize = True
        Me.lblYeled8.BackColor = System.Drawing.Color.SeaGreen
        Me.lblYeled8.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled8.Location = New System.Drawing.Point(64, 183)
        Me.lblYeled8.Name = "lblYeled8"
        Me.lblYeled8.Size = New System.Drawing.Size(44, 7)
        Me.lblYeled8.TabIndex = 93
        Me.lblYeled8.Text = "Son Name 1"
        '
        'picYeled8
        '
        Me.picYeled8.Location = New System.Drawing.Point(65, 132)
        Me.picYeled8.Name = "picYeled8"
        Me.picYeled8.Size = New System.Drawing.Size(50, 48)
        Me.picYeled8.TabIndex = 92
        Me.picYeled8.TabStop = False
        '
        'lblYeled10
        '
        Me.lblYeled10.AutoSize = True
        Me.lblYeled10.BackColor = System.Drawing.Color.SeaGreen
        Me.lblYeled10.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled10.Location = New System.Drawing.Point(9, 183)
        Me.lblYeled10.Name = "lblYeled10"
        Me.lblYeled10.Size = New System.Drawing.Size(44, 7)
        Me.lblYeled10.TabIndex = 91
        Me.lblYeled10.Text = "Son Name 1"
        '
        'picYeled10
        '
        Me.picYeled10.Location = New System.Drawing.Point(9, 132)
        Me.picYeled10.Name = "picYeled10"
        Me.picYeled10.Size = New System.Drawing.Size(50, 48)
        Me.picYeled10.TabIndex = 90
        Me.picYeled10.TabStop = False
        '
        'lblYeled3
        '
        Me.lblYeled3.AutoSize = True
        Me.lblYeled3.BackColor = System.Drawing.Color.SeaGreen
        Me.lblYeled3.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled3.Location = New System.Drawing.Point(178, 108)
        Me.lblYeled3.Name = "lblYeled3"
        Me.lblYeled3.Size = New System.Drawing.Size(44, 7)
        Me.lblYeled3.TabIndex = 89
        Me.lblYeled3.Text = "Son Name 1"
        '
        'picYeled3
        '
        Me.picYeled3.Location = New System.Drawing.Point(178, 57)
        Me.picYeled3.Name = "picYeled3"
        Me.picYeled3.Size = New System.Drawing.Size(50, 48)
        Me.picYeled3.TabIndex = 88
        Me.picYeled3.TabStop = False
        '
        'lblYeled5
        '
        Me.lblYeled5.AutoSize = True
        Me.lblYeled5.BackColor = System.Drawing.Color.SeaGreen
        Me.lblYeled5.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled5.Location = New System.Drawing.Point(122, 108)
        Me.lblYeled5.Name = "lblYeled5"
        Me.lblYeled5.Size = New System.Drawing.Size(44, 7)
        Me.lblYeled5.TabIndex = 87
        Me.lblYeled5.Text = "Son Name 1"
        '
        'picYeled5
        '
        Me.picYeled5.Location = New System.Drawing.Point(122, 57)
        Me.picYeled5.Name = "picYeled5"
        Me.picYeled5.Size = New System.Drawing.Size(50, 48)
        Me.picYeled5.TabIndex = 86
        Me.picYeled5.TabStop = False
        '
        'lblYeled7
        '
        Me.lblYeled7.AutoSize = True
        Me.lblYeled7.BackColor = System.Drawing.Color.SeaGreen
        Me.lblYeled7.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled7.Location = New System.Drawing.Point(64, 108)
        Me.lblYeled7.Name = "lblYeled7"
        Me.lblYeled7.Size = New System.Drawing.Size(44, 7)
        Me.lblYeled7.TabIndex = 85
        Me.lblYeled7.Text = "Son Name 1"
        '
        'picYeled7
        '
        Me.picYeled7.Location = New System.Drawing.Point(64, 57)
        Me.picYeled7.Name = "picYeled7"
        Me.picYeled7.Size = New System.Drawing.Size(50, 48)
        Me.picYeled7.TabIndex = 84
        Me.picYeled7.TabStop = False
        '
        'lblYeled9
        '
        Me.lblYeled9.AutoSize = True
        Me.lblYeled9.BackColor = System.Drawing.Color.SeaGreen
        Me.lblYeled9.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled9.Location = New System.Drawing.Point(9, 108)
        Me.lblYeled9.Name = "lblYeled9"
        Me.lblYeled9.Size = New System.Drawing.Size(44, 7)
        Me.lblYeled9.TabIndex = 83
        Me.lblYeled9.Text = "Son Name 1"
        '
        'picYeled9
        '
        Me.picYeled9.Location = New System.Drawing.Point(9, 57)
        Me.picYeled9.Name = "picYeled9"
        Me.picYeled9.Size = New System.Drawing.Size(50, 48)
        Me.picYeled9.TabIndex = 82
        Me.picYeled9.TabStop = False
        '
        'grpHorim
        '
        Me.grpHorim.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.grpHorim.BackColor = System.Drawing.Color.Transparent
        Me.grpHorim.Controls.Add(Me.lblMotherBdate)
        Me.grpHorim.Controls.Add(Me.btnMother)
        Me.grpHorim.Controls.Add(Me.lblMotherName)
        Me.grpHorim.Controls.Add(Me.Label52)
        Me.grpHorim.Controls.Add(Me.picMother)
        Me.grpHorim.Controls.Add(Me.lblFatherBdate)
        Me.grpHorim.Controls.Add(Me.btnFather)
        Me.grpHorim.Controls.Add(Me.lblFatherName)
        Me.grpHorim.Controls.Add(Me.Label6)
        Me.grpHorim.Controls.Add(Me.picFather)
        Me.grpHorim.ForeColor = System.Drawing.Color.White
        Me.grpHorim.Location = New System.Drawing.Point(217, 149)
        Me.grpHorim.Name = "grpHorim"
        Me.grpHorim.Size = New System.Drawing.Size(265, 210)
        Me.grpHorim.TabIndex = 139
        Me.grpHorim.TabStop = False
        Me.grpHorim.Text = "Parents"
        '
        'lblMotherBdate
        '
        Me.lblMotherBdate.AutoSize = True
        Me.lblMotherBdate.BackColor = System.Drawing.Color.SeaGreen
        Me.lblMotherBdate.Location = New System.Drawing.Point(171, 191)
        Me.lblMotherBdate.Name = "lblMotherBdate"
        Me.lblMotherBdate.Size = New System.Drawing.Size(65, 13)
        Me.lblMotherBdate.TabIndex = 147
        Me.lblMotherBdate.Text = "00/00/0000"
        '
        'btnMother
        '
        Me.btnMother.ForeColor = System.Drawing.Color.Black
        Me.btnMother.Location = New System.Drawing.Point(231, 21)
        Me.btnMother.Name = "btnMother"
        Me.btnMother.Size = New System.Drawing.Size(19, 22)
        Me.btnMother.TabIndex = 146
        Me.btnMother.Text = "+"
        Me.btnMother.UseVisualStyleBackColor = True
        '
        'lblMotherName
        '
        Me.lblMotherName.AutoSize = True
        Me.lblMotherName.BackColor = System.Drawing.Color.SeaGreen
        Me.lblMotherName.Location = New System.Drawing.Point(160, 178)
        Me.lblMotherName.Name = "lblMotherName"
        Me.lblMotherName.Size = New System.Drawing.Size(52, 13)
        Me.lblMotherName.TabIndex = 145
        Me.lblMotherName.Text = "No Name"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.SeaGreen
        Me.Label52.Location = New System.Drawing.Point(176, 26)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(40, 13)
        Me.Label52.TabIndex = 144
        Me.Label52.Text = "Mother"
        '
        'picMother
        '
        Me.picMother.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picMother.Location = New System.Drawing.Point(135, 42)
        Me.picMother.Name = "picMother"
        Me.picMother.Size = New System.Drawing.Size(115, 133)
        Me.picMother.TabIndex = 143
        Me.picMother.TabStop = False
        '
        'lblFatherBdate
        '
        Me.lblFatherBdate.AutoSize = True
        Me.lblFatherBdate.BackColor = System.Drawing.Color.SeaGreen
        Me.lblFatherBdate.Location = New System.Drawing.Point(45, 191)
        Me.lblFatherBdate.Name = "lblFatherBdate"
        Me.lblFatherBdate.Size = New System.Drawing.Size(65, 13)
        Me.lblFatherBdate.TabIndex = 142
        Me.lblFatherBdate.Text = "00/00/0000"
        '
        'btnFather
        '
        Me.btnFather.ForeColor = System.Drawing.Color.Black
        Me.btnFather.Location = New System.Drawing.Point(110, 21)
        Me.btnFather.Name = "btnFather"
        Me.btnFather.Size = New System.Drawing.Size(19, 22)
        Me.btnFather.TabIndex = 141
        Me.btnFather.Text = "+"
        Me.btnFather.UseVisualStyleBackColor = True
        '
        'lblFatherName
        '
        Me.lblFatherName.AutoSize = True
        Me.lblFatherName.BackColor = System.Drawing.Color.SeaGreen
        Me.lblFatherName.Location = New System.Drawing.Point(37, 178)
        Me.lblFatherName.Name = "lblFatherName"
        Me.lblFatherName.Size = New System.Drawing.Size(52, 13)
        Me.lblFatherName.TabIndex = 140
        Me.lblFatherName.Text = "No Name"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.SeaGreen
        Me.Label6.Location = New System.Drawing.Point(50, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 139
        Me.Label6.Text = "Father"
        '
        'picFather
        '
        Me.picFather.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picFather.Location = New System.Drawing.Point(12, 42)
        Me.picFather.Name = "picFather"
        Me.picFather.Size = New System.Drawing.Size(117, 133)
        Me.picFather.TabIndex = 138
        Me.picFather.TabStop = False
        '
        'grpZug
        '
        Me.grpZug.BackColor = System.Drawing.Color.Transparent
        Me.grpZug.Controls.Add(Me.Label9)
        Me.grpZug.Controls.Add(Me.lblZugBdate)
        Me.grpZug.Controls.Add(Me.btnZug)
        Me.grpZug.Controls.Add(Me.lblZugName)
        Me.grpZug.Controls.Add(Me.picZug)
        Me.grpZug.ForeColor = System.Drawing.Color.White
        Me.grpZug.Location = New System.Drawing.Point(5, 149)
        Me.grpZug.Name = "grpZug"
        Me.grpZug.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpZug.Size = New System.Drawing.Size(205, 210)
        Me.grpZug.TabIndex = 140
        Me.grpZug.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.SeaGreen
        Me.Label9.Location = New System.Drawing.Point(49, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 13)
        Me.Label9.TabIndex = 145
        Me.Label9.Text = "Spouse / Partner"
        '
        'lblZugBdate
        '
        Me.lblZugBdate.AutoSize = True
        Me.lblZugBdate.BackColor = System.Drawing.Color.SeaGreen
        Me.lblZugBdate.Location = New System.Drawing.Point(131, 191)
        Me.lblZugBdate.Name = "lblZugBdate"
        Me.lblZugBdate.Size = New System.Drawing.Size(65, 13)
        Me.lblZugBdate.TabIndex = 136
        Me.lblZugBdate.Text = "00/00/0000"
        '
        'btnZug
        '
        Me.btnZug.ForeColor = System.Drawing.Color.Black
        Me.btnZug.Location = New System.Drawing.Point(174, 19)
        Me.btnZug.Name = "btnZug"
        Me.btnZug.Size = New System.Drawing.Size(19, 22)
        Me.btnZug.TabIndex = 135
        Me.btnZug.Text = "+"
        Me.btnZug.UseVisualStyleBackColor = True
        '
        'lblZugName
        '
        Me.lblZugName.AutoSize = True
        Me.lblZugName.BackColor = System.Drawing.Color.SeaGreen
        Me.lblZugName.Location = New System.Drawing.Point(49, 191)
        Me.lblZugName.Name = "lblZugName"
        Me.lblZugName.Size = New System.Drawing.Size(52, 13)
        Me.lblZugName.TabIndex = 134
        Me.lblZugName.Text = "No Name"
        '
        'picZug
        '
        Me.picZug.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picZug.Location = New System.Drawing.Point(14, 42)
        Me.picZug.Name = "picZug"
        Me.picZug.Size = New System.Drawing.Size(179, 133)
        Me.picZug.TabIndex = 133
        Me.picZug.TabStop = False
        '
        'grpTmunot
        '
        Me.grpTmunot.BackColor = System.Drawing.Color.Transparent
        Me.grpTmunot.Controls.Add(Me.btnPic10)
        Me.grpTmunot.Controls.Add(Me.btnPic9)
        Me.grpTmunot.Controls.Add(Me.btnPic8)
        Me.grpTmunot.Controls.Add(Me.btnPic7)
        Me.grpTmunot.Controls.Add(Me.btnPic6)
        Me.grpTmunot.Controls.Add(Me.btnPic5)
        Me.grpTmunot.Controls.Add(Me.btnPic4)
        Me.grpTmunot.Controls.Add(Me.btnPic3)
        Me.grpTmunot.Controls.Add(Me.btnPic2)
        Me.grpTmunot.Controls.Add(Me.btnPic1)
        Me.grpTmunot.Controls.Add(Me.btnPicMain)
        Me.grpTmunot.Controls.Add(Me.pic10)
        Me.grpTmunot.Controls.Add(Me.pic8)
        Me.grpTmunot.Controls.Add(Me.picMain)
        Me.grpTmunot.Controls.Add(Me.pic6)
        Me.grpTmunot.Controls.Add(Me.pic4)
        Me.grpTmunot.Controls.Add(Me.pic2)
        Me.grpTmunot.Controls.Add(Me.pic9)
        Me.grpTmunot.Controls.Add(Me.pic7)
        Me.grpTmunot.Controls.Add(Me.pic5)
        Me.grpTmunot.Controls.Add(Me.pic3)
        Me.grpTmunot.Controls.Add(Me.pic1)
        Me.grpTmunot.Controls.Add(Me.Label2)
        Me.grpTmunot.ForeColor = System.Drawing.Color.White
        Me.grpTmunot.Location = New System.Drawing.Point(5, 5)
        Me.grpTmunot.Name = "grpTmunot"
        Me.grpTmunot.Size = New System.Drawing.Size(404, 138)
        Me.grpTmunot.TabIndex = 141
        Me.grpTmunot.TabStop = False
        Me.grpTmunot.Text = "Pictures"
        '
        'btnPic10
        '
        Me.btnPic10.ForeColor = System.Drawing.Color.Black
        Me.btnPic10.Location = New System.Drawing.Point(265, 103)
        Me.btnPic10.Name = "btnPic10"
        Me.btnPic10.Size = New System.Drawing.Size(19, 22)
        Me.btnPic10.TabIndex = 60
        Me.btnPic10.Text = "+"
        Me.btnPic10.UseVisualStyleBackColor = True
        '
        'btnPic9
        '
        Me.btnPic9.ForeColor = System.Drawing.Color.Black
        Me.btnPic9.Location = New System.Drawing.Point(265, 46)
        Me.btnPic9.Name = "btnPic9"
        Me.btnPic9.Size = New System.Drawing.Size(19, 22)
        Me.btnPic9.TabIndex = 59
        Me.btnPic9.Text = "+"
        Me.btnPic9.UseVisualStyleBackColor = True
        '
        'btnPic8
        '
        Me.btnPic8.ForeColor = System.Drawing.Color.Black
        Me.btnPic8.Location = New System.Drawing.Point(211, 102)
        Me.btnPic8.Name = "btnPic8"
        Me.btnPic8.Size = New System.Drawing.Size(19, 22)
        Me.btnPic8.TabIndex = 58
        Me.btnPic8.Text = "+"
        Me.btnPic8.UseVisualStyleBackColor = True
        '
        'btnPic7
        '
        Me.btnPic7.ForeColor = System.Drawing.Color.Black
        Me.btnPic7.Location = New System.Drawing.Point(211, 45)
        Me.btnPic7.Name = "btnPic7"
        Me.btnPic7.Size = New System.Drawing.Size(19, 22)
        Me.btnPic7.TabIndex = 57
        Me.btnPic7.Text = "+"
        Me.btnPic7.UseVisualStyleBackColor = True
        '
        'btnPic6
        '
        Me.btnPic6.ForeColor = System.Drawing.Color.Black
        Me.btnPic6.Location = New System.Drawing.Point(153, 102)
        Me.btnPic6.Name = "btnPic6"
        Me.btnPic6.Size = New System.Drawing.Size(19, 22)
        Me.btnPic6.TabIndex = 56
        Me.btnPic6.Text = "+"
        Me.btnPic6.UseVisualStyleBackColor = True
        '
        'btnPic5
        '
        Me.btnPic5.ForeColor = System.Drawing.Color.Black
        Me.btnPic5.Location = New System.Drawing.Point(153, 45)
        Me.btnPic5.Name = "btnPic5"
        Me.btnPic5.Size = New System.Drawing.Size(19, 22)
        Me.btnPic5.TabIndex = 55
        Me.btnPic5.Text = "+"
        Me.btnPic5.UseVisualStyleBackColor = True
        '
        'btnPic4
        '
        Me.btnPic4.ForeColor = System.Drawing.Color.Black
        Me.btnPic4.Location = New System.Drawing.Point(97, 103)
        Me.btnPic4.Name = "btnPic4"
        Me.btnPic4.Size = New System.Drawing.Size(19, 22)
        Me.btnPic4.TabIndex = 54
        Me.btnPic4.Text = "+"
        Me.btnPic4.UseVisualStyleBackColor = True
        '
        'btnPic3
        '
        Me.btnPic3.ForeColor = System.Drawing.Color.Black
        Me.btnPic3.Location = New System.Drawing.Point(97, 46)
        Me.btnPic3.Name = "btnPic3"
        Me.btnPic3.Size = New System.Drawing.Size(19, 22)
        Me.btnPic3.TabIndex = 53
        Me.btnPic3.Text = "+"
        Me.btnPic3.UseVisualStyleBackColor = True
        '
        'btnPic2
        '
        Me.btnPic2.ForeColor = System.Drawing.Color.Black
        Me.btnPic2.Location = New System.Drawing.Point(39, 103)
        Me.btnPic2.Name = "btnPic2"
        Me.btnPic2.Size = New System.Drawing.Size(19, 22)
        Me.btnPic2.TabIndex = 52
        Me.btnPic2.Text = "+"
        Me.btnPic2.UseVisualStyleBackColor = True
        '
        'btnPic1
        '
        Me.btnPic1.ForeColor = System.Drawing.Color.Black
        Me.btnPic1.Location = New System.Drawing.Point(39, 46)
        Me.btnPic1.Name = "btnPic1"
        Me.btnPic1.Size = New System.Drawing.Size(19, 22)
        Me.btnPic1.TabIndex = 51
        Me.btnPic1.Text = "+"
        Me.btnPic1.UseVisualStyleBackColor = True
        '
        'btnPicMain
        '
        Me.btnPicMain.ForeColor = System.Drawing.Color.Black
        Me.btnPicMain.Location = New System.Drawing.Point(365, 89)
        Me.btnPicMain.Name = "btnPicMain"
        Me.btnPicMain.Size = New System.Drawing.Size(31, 35)
        Me.btnPicMain.TabIndex = 50
        Me.btnPicMain.Text = "+"
        Me.btnPicMain.UseVisualStyleBackColor = True
        '
        'pic10
        '
        Me.pic10.Location = New System.Drawing.Point(234, 74)
        Me.pic10.Name = "pic10"
        Me.pic10.Size = New System.Drawing.Size(50, 50)
        Me.pic10.TabIndex = 49
        Me.pic10.TabStop = False
        '
        'pic8
        '
        Me.pic8.Location = New System.Drawing.Point(178, 74)
        Me.pic8.Name = "pic8"
        Me.pic8.Size = New System.Drawing.Size(50, 50)
        Me.pic8.TabIndex = 48
        Me.pic8.TabStop = False
        '
        'picMain
        '
        Me.picMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picMain.Location = New System.Drawing.Point(290, 19)
        Me.picMain.Name = "picMain"
        Me.picMain.Size = New System.Drawing.Size(106, 106)
        Me.picMain.TabIndex = 39
        Me.picMain.TabStop = False
        '
        'pic6
        '
        Me.pic6.Location = New System.Drawing.Point(122, 74)
        Me.pic6.Name = "pic6"
        Me.pic6.Size = New System.Drawing.Size(50, 50)
        Me.pic6.TabIndex = 47
        Me.pic6.TabStop = False
        '
        'pic4
        '
        Me.pic4.Location = New System.Drawing.Point(64, 74)
        Me.pic4.Name = "pic4"
        Me.pic4.Size = New System.Drawing.Size(50, 50)
        Me.pic4.TabIndex = 46
        Me.pic4.TabStop = False
        '
        'pic2
        '
        Me.pic2.Location = New System.Drawing.Point(8, 74)
        Me.pic2.Name = "pic2"
        Me.pic2.Size = New System.Drawing.Size(50, 50)
        Me.pic2.TabIndex = 45
        Me.pic2.TabStop = False
        '
        'pic9
        '
        Me.pic9.Location = New System.Drawing.Point(234, 18)
        Me.pic9.Name = "pic9"
        Me.pic9.Size = New System.Drawing.Size(50, 50)
        Me.pic9.TabIndex = 44
        Me.pic9.TabStop = False
        '
        'pic7
        '
        Me.pic7.Location = New System.Drawing.Point(178, 18)
        Me.pic7.Name = "pic7"
        Me.pic7.Size = New System.Drawing.Size(50, 50)
        Me.pic7.TabIndex = 43
        Me.pic7.TabStop = False
        '
        'pic5
        '
        Me.pic5.Location = New System.Drawing.Point(122, 18)
        Me.pic5.Name = "pic5"
        Me.pic5.Size = New System.Drawing.Size(50, 50)
        Me.pic5.TabIndex = 42
        Me.pic5.TabStop = False
        '
        'pic3
        '
        Me.pic3.Location = New System.Drawing.Point(64, 18)
        Me.pic3.Name = "pic3"
        Me.pic3.Size = New System.Drawing.Size(50, 50)
        Me.pic3.TabIndex = 41
        Me.pic3.TabStop = False
        '
        'pic1
        '
        Me.pic1.Location = New System.Drawing.Point(8, 18)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(50, 50)
        Me.pic1.TabIndex = 40
        Me.pic1.TabStop = False
        '
        'grpBrothersSisters
        '
        Me.grpBrothersSisters.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.grpBrothersSisters.BackColor = System.Drawing.Color.Transparent
        Me.grpBrothersSisters.Controls.Add(Me.lblBdateAch10)
        Me.grpBrothersSisters.Controls.Add(Me.lblBdateAch9)
        Me.grpBrothersSisters.Controls.Add(Me.lblBdateAch8)
        Me.grpBrothersSisters.Controls.Add(Me.lblBdateAch7)
        Me.grpBrothersSisters.Controls.Add(Me.lblBdateAch6)
        Me.grpBrothersSisters.Controls.Add(Me.lblAch6)
        Me.grpBrothersSisters.Controls.Add(Me.picAch6)
        Me.grpBrothersSisters.Controls.Add(Me.lblAch7)
        Me.grpBrothersSisters.Controls.Add(Me.picAch7)
        Me.grpBrothersSisters.Controls.Add(Me.lblAch8)
        Me.grpBrothersSisters.Controls.Add(Me.picAch8)
        Me.grpBrothersSisters.Controls.Add(Me.lblAch9)
        Me.grpBrothersSisters.Controls.Add(Me.picAch9)
        Me.grpBrothersSisters.Controls.Add(Me.lblAch10)
        Me.grpBrothersSisters.Controls.Add(Me.picAch10)
        Me.grpBrothersSisters.Controls.Add(Me.lblBdateAch5)
        Me.grpBrothersSisters.Controls.Add(Me.lblBdateAch4)
        Me.grpBrothersSisters.Controls.Add(Me.lblBdateAch3)
        Me.grpBrothersSisters.Controls.Add(Me.lblBdateAch2)
        Me.grpBrothersSisters.Controls.Add(Me.lblBdateAch1)
        Me.grpBrothersSisters.Controls.Add(Me.lblAch1)
        Me.grpBrothersSisters.Controls.Add(Me.picAch1)
        Me.grpBrothersSisters.Controls.Add(Me.lblAch2)
        Me.grpBrothersSisters.Controls.Add(Me.picAch2)
        Me.grpBrothersSisters.Controls.Add(Me.lblAch3)
        Me.grpBrothersSisters.Controls.Add(Me.picAch3)
        Me.grpBrothersSisters.Controls.Add(Me.lblAch4)
        Me.grpBrothersSisters.Controls.Add(Me.picAch4)
        Me.grpBrothersSisters.Controls.Add(Me.lblAch5)
        Me.grpBrothersSisters.Controls.Add(Me.picAch5)
        Me.grpBrothersSisters.Controls.Add(Me.btnAchot)
        Me.grpBrothersSisters.Controls.Add(Me.btnAch)
        Me.grpBrothersSisters.ForeColor = System.Drawing.Color.White
        Me.grpBrothersSisters.Location = New System.Drawing.Point(6, 365)
        Me.grpBrothersSisters.Name = "grpBrothersSisters"
        Me.grpBrothersSisters.Size = New System.Drawing.Size(776, 92)
        Me.grpBrothersSisters.TabIndex = 168
        Me.grpBrothersSisters.TabStop = False
        Me.grpBrothersSisters.Text = "Brothers / Sisters"
        '
        'lblBdateAch10
        '
        Me.lblBdateAch10.AutoSize = True
        Me.lblBdateAch10.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateAch10.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch10.Location = New System.Drawing.Point(78, 77)
        Me.lblBdateAch10.Name = "lblBdateAch10"
        Me.lblBdateAch10.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateAch10.TabIndex = 199
        Me.lblBdateAch10.Text = "00/00/0000"
        '
        'lblBdateAch9
        '
        Me.lblBdateAch9.AutoSize = True
        Me.lblBdateAch9.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateAch9.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch9.Location = New System.Drawing.Point(135, 77)
        Me.lblBdateAch9.Name = "lblBdateAch9"
        Me.lblBdateAch9.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateAch9.TabIndex = 198
        Me.lblBdateAch9.Text = "00/00/0000"
        '
        'lblBdateAch8
        '
        Me.lblBdateAch8.AutoSize = True
        Me.lblBdateAch8.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateAch8.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch8.Location = New System.Drawing.Point(190, 77)
        Me.lblBdateAch8.Name = "lblBdateAch8"
        Me.lblBdateAch8.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateAch8.TabIndex = 197
        Me.lblBdateAch8.Text = "00/00/0000"
        '
        'lblBdateAch7
        '
        Me.lblBdateAch7.AutoSize = True
        Me.lblBdateAch7.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateAch7.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch7.Location = New System.Drawing.Point(250, 77)
        Me.lblBdateAch7.Name = "lblBdateAch7"
        Me.lblBdateAch7.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateAch7.TabIndex = 196
        Me.lblBdateAch7.Text = "00/00/0000"
        '
        'lblBdateAch6
        '
        Me.lblBdateAch6.AutoSize = True
        Me.lblBdateAch6.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateAch6.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch6.Location = New System.Drawing.Point(307, 77)
        Me.lblBdateAch6.Name = "lblBdateAch6"
        Me.lblBdateAch6.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateAch6.TabIndex = 195
        Me.lblBdateAch6.Text = "00/00/0000"
        '
        'lblAch6
        '
        Me.lblAch6.AutoSize = True
        Me.lblAch6.BackColor = System.Drawing.Color.SeaGreen
        Me.lblAch6.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch6.Location = New System.Drawing.Point(304, 70)
        Me.lblAch6.Name = "lblAch6"
        Me.lblAch6.Size = New System.Drawing.Size(44, 7)
        Me.lblAch6.TabIndex = 194
        Me.lblAch6.Text = "Son Name 1"
        '
        'picAch6
        '
        Me.picAch6.Location = New System.Drawing.Point(304, 19)
        Me.picAch6.Name = "picAch6"
        Me.picAch6.Size = New System.Drawing.Size(50, 48)
        Me.picAch6.TabIndex = 193
        Me.picAch6.TabStop = False
        '
        'lblAch7
        '
        Me.lblAch7.AutoSize = True
        Me.lblAch7.BackColor = System.Drawing.Color.SeaGreen
        Me.lblAch7.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch7.Location = New System.Drawing.Point(246, 70)
        Me.lblAch7.Name = "lblAch7"
        Me.lblAch7.Size = New System.Drawing.Size(44, 7)
        Me.lblAch7.TabIndex = 192
        Me.lblAch7.Text = "Son Name 1"
        '
        'picAch7
        '
        Me.picAch7.Location = New System.Drawing.Point(246, 19)
        Me.picAch7.Name = "picAch7"
        Me.picAch7.Size = New System.Drawing.Size(50, 48)
        Me.picAch7.TabIndex = 191
        Me.picAch7.TabStop = False
        '
        'lblAch8
        '
        Me.lblAch8.AutoSize = True
        Me.lblAch8.BackColor = System.Drawing.Color.SeaGreen
        Me.lblAch8.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch8.Location = New System.Drawing.Point(190, 70)
        Me.lblAch8.Name = "lblAch8"
        Me.lblAch8.Size = New System.Drawing.Size(44, 7)
        Me.lblAch8.TabIndex = 190
        Me.lblAch8.Text = "Son Name 1"
        '
        'picAch8
        '
        Me.picAch8.Location = New System.Drawing.Point(190, 19)
        Me.picAch8.Name = "picAch8"
        Me.picAch8.Size = New System.Drawing.Size(50, 48)
        Me.picAch8.TabIndex = 189
        Me.picAch8.TabStop = False
        '
        'lblAch9
        '
        Me.lblAch9.AutoSize = True
        Me.lblAch9.BackColor = System.Drawing.Color.SeaGreen
        Me.lblAch9.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch9.Location = New System.Drawing.Point(132, 70)
        Me.lblAch9.Name = "lblAch9"
        Me.lblAch9.Size = New System.Drawing.Size(44, 7)
        Me.lblAch9.TabIndex = 188
        Me.lblAch9.Text = "Son Name 1"
        '
        'picAch9
        '
        Me.picAch9.Location = New System.Drawing.Point(132, 19)
        Me.picAch9.Name = "picAch9"
        Me.picAch9.Size = New System.Drawing.Size(50, 48)
        Me.picAch9.TabIndex = 187
        Me.picAch9.TabStop = False
        '
        'lblAch10
        '
        Me.lblAch10.AutoSize = True
        Me.lblAch10.BackColor = System.Drawing.Color.SeaGreen
        Me.lblAch10.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch10.Location = New System.Drawing.Point(75, 70)
        Me.lblAch10.Name = "lblAch10"
        Me.lblAch10.Size = New System.Drawing.Size(44, 7)
        Me.lblAch10.TabIndex = 186
        Me.lblAch10.Text = "Son Name 1"
        '
        'picAch10
        '
        Me.picAch10.Location = New System.Drawing.Point(75, 19)
        Me.picAch10.Name = "picAch10"
        Me.picAch10.Size = New System.Drawing.Size(50, 48)
        Me.picAch10.TabIndex = 185
        Me.picAch10.TabStop = False
        '
        'lblBdateAch5
        '
        Me.lblBdateAch5.AutoSize = True
        Me.lblBdateAch5.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateAch5.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch5.Location = New System.Drawing.Point(367, 77)
        Me.lblBdateAch5.Name = "lblBdateAch5"
        Me.lblBdateAch5.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateAch5.TabIndex = 184
        Me.lblBdateAch5.Text = "00/00/0000"
        '
        'lblBdateAch4
        '
        Me.lblBdateAch4.AutoSize = True
        Me.lblBdateAch4.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateAch4.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch4.Location = New System.Drawing.Point(424, 77)
        Me.lblBdateAch4.Name = "lblBdateAch4"
        Me.lblBdateAch4.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateAch4.TabIndex = 183
        Me.lblBdateAch4.Text = "00/00/0000"
        '
        'lblBdateAch3
        '
        Me.lblBdateAch3.AutoSize = True
        Me.lblBdateAch3.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateAch3.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch3.Location = New System.Drawing.Point(479, 77)
        Me.lblBdateAch3.Name = "lblBdateAch3"
        Me.lblBdateAch3.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateAch3.TabIndex = 182
        Me.lblBdateAch3.Text = "00/00/0000"
        '
        'lblBdateAch2
        '
        Me.lblBdateAch2.AutoSize = True
        Me.lblBdateAch2.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateAch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch2.Location = New System.Drawing.Point(539, 77)
        Me.lblBdateAch2.Name = "lblBdateAch2"
        Me.lblBdateAch2.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateAch2.TabIndex = 181
        Me.lblBdateAch2.Text = "00/00/0000"
        '
        'lblBdateAch1
        '
        Me.lblBdateAch1.AutoSize = True
        Me.lblBdateAch1.BackColor = System.Drawing.Color.SeaGreen
        Me.lblBdateAch1.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch1.Location = New System.Drawing.Point(596, 77)
        Me.lblBdateAch1.Name = "lblBdateAch1"
        Me.lblBdateAch1.Size = New System.Drawing.Size(40, 7)
        Me.lblBdateAch1.TabIndex = 180
        Me.lblBdateAch1.Text = "00/00/0000"
        '
        'lblAch1
        '
        Me.lblAch1.AutoSize = True
        Me.lblAch1.BackColor = System.Drawing.Color.SeaGreen
        Me.lblAch1.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch1.Location = New System.Drawing.Point(593, 70)
        Me.lblAch1.Name = "lblAch1"
        Me.lblAch1.Size = New System.Drawing.Size(44, 7)
        Me.lblAch1.TabIndex = 179
        Me.lblAch1.Text = "Son Name 1"
        '
        'picAch1
        '
        Me.picAch1.Location = New System.Drawing.Point(593, 19)
        Me.picAch1.Name = "picAch1"
        Me.picAch1.Size = New System.Drawing.Size(50, 48)
        Me.picAch1.TabIndex = 178
        Me.picAch1.TabStop = False
        '
        'lblAch2
        '
        Me.lblAch2.AutoSize = True
        Me.lblAch2.BackColor = System.Drawing.Color.SeaGreen
        Me.lblAch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch2.Location = New System.Drawing.Point(535, 70)
        Me.lblAch2.Name = "lblAch2"
        Me.lblAch2.Size = New System.Drawing.Size(44, 7)
        Me.lblAch2.TabIndex = 177
        Me.lblAch2.Text = "Son Name 1"
        '
        'picAch2
        '
        Me.picAch2.Location = New System.Drawing.Point(535, 19)
        Me.picAch2.Name = "picAch2"
        Me.picAch2.Size = New System.Drawing.Size(50, 48)
        Me.picAch2.TabIndex = 176
        Me.picAch2.TabStop = False
        '
        'lblAch3
        '
        Me.lblAch3.AutoSize = True
        Me.lblAch3.BackColor = System.Drawing.Color.SeaGreen
        Me.lblAch3.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch3.Location = New System.Drawing.Point(479, 70)
        Me.lblAch3.Name = "lblAch3"
        Me.lblAch3.Size = New System.Drawing.Size(44, 7)
        Me.lblAch3.TabIndex = 175
        Me.lblAch3.Text = "Son Name 1"
        '
        'picAch3
        '
        Me.picAch3.Location = New System.Drawing.Point(479, 19)
        Me.picAch3.Name = "picAch3"
        Me.picAch3.Size = New System.Drawing.Size(50, 48)
        Me.picAch3.TabIndex = 174
        Me.picAch3.TabStop = False
        '
        'lblAch4
        '
        Me.lblAch4.AutoSize = True
        Me.lblAch4.BackColor = System.Drawing.Color.SeaGreen
        Me.lblAch4.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch4.Location = New System.Drawing.Point(421, 70)
        Me.lblAch4.Name = "lblAch4"
        Me.lblAch4.Size = New System.Drawing.Size(44, 7)
        Me.lblAch4.TabIndex = 173
        Me.lblAch4.Text = "Son Name 1"
        '
        'picAch4
        '
        Me.picAch4.Location = New System.Drawing.Point(421, 19)
        Me.picAch4.Name = "picAch4"
        Me.picAch4.Size = New System.Drawing.Size(50, 48)
        Me.picAch4.TabIndex = 172
        Me.picAch4.TabStop = False
        '
        'lblAch5
        '
        Me.lblAch5.AutoSize = True
        Me.lblAch5.BackColor = System.Drawing.Color.SeaGreen
        Me.lblAch5.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch5.Location = New System.Drawing.Point(364, 70)
        Me.lblAch5.Name = "lblAch5"
        Me.lblAch5.Size = New System.Drawing.Size(44, 7)
        Me.lblAch5.TabIndex = 171
        Me.lblAch5.Text = "Son Name 1"
        '
        'picAch5
        '
        Me.picAch5.Location = New System.Drawing.Point(364, 19)
        Me.picAch5.Name = "picAch5"
        Me.picAch5.Size = New System.Drawing.Size(50, 48)
        Me.picAch5.TabIndex = 170
        Me.picAch5.TabStop = False
        '
        'btnAchot
        '
        Me.btnAchot.ForeColor = System.Drawing.Color.Black
        Me.btnAchot.Location = New System.Drawing.Point(661, 59)
        Me.btnAchot.Name = "btnAchot"
        Me.btnAchot.Size = New System.Drawing.Size(98, 24)
        Me.btnAchot.TabIndex = 169
        Me.btnAchot.Text = "Add a Sister"
        Me.btnAchot.UseVisualStyleBackColor = True
        '
        'btnAch
        '
        Me.btnAch.ForeColor = System.Drawing.Color.Black
        Me.btnAch.Location = New System.Drawing.Point(661, 19)
        Me.btnAch.Name = "btnAch"
        Me.btnAch.Size = New System.Drawing.Size(98, 24)
        Me.btnAch.TabIndex = 168
        Me.btnAch.Text = "Add a Brother"
        Me.btnAch.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(808, 464)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(181, 24)
        Me.btnDelete.TabIndex = 170
        Me.btnDelete.Text = "Delete selected name from the list"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'wbrInternet
        '
        Me.wbrInternet.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wbrInternet.Location = New System.Drawing.Point(6, 463)
        Me.wbrInternet.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbrInternet.Name = "wbrInternet"
        Me.wbrInternet.ScriptErrorsSuppressed = True
        Me.wbrInternet.Size = New System.Drawing.Size(776, 201)
        Me.wbrInternet.TabIndex = 171
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(971, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 7)
        Me.Label7.TabIndex = 172
        Me.Label7.Text = "Bs""d"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.LavenderBlush
        Me.Label8.Location = New System.Drawing.Point(504, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 13)
        Me.Label8.TabIndex = 173
        Me.Label8.Text = "EngVersion:13.04.24"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(788, 501)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 13)
        Me.Label10.TabIndex = 174
        Me.Label10.Text = "Birthdays this month:"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.BackgroundImage = My.Resources.Resources.greenBckRnd
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(992, 666)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.wbrInternet)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.picShow)
        Me.Controls.Add(Me.grpBrothersSisters)
        Me.Controls.Add(Me.grpTmunot)
        Me.Controls.Add(Me.grpZug)
        Me.Controls.Add(Me.grpHorim)
        Me.Controls.Add(Me.grpBanim)
        Me.Controls.Add(Me.btnManEdit)
        Me.Controls.Add(Me.btnManAddNew)
        Me.Controls.Add(Me.grpDetails)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstBdays)
        Me.Controls.Add(Me.lstMan)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.RightToLeftLayout = True
        Me.Text = "Roots"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grpDetails.ResumeLayout(False)
        Me.grpDetails.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBanim.ResumeLayout(False)
        Me.grpBanim.PerformLayout()
        CType(Me.picYeled1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHorim.ResumeLayout(False)
        Me.grpHorim.PerformLayout()
        CType(Me.picMother, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFather, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpZug.ResumeLayout(False)
        Me.grpZug.PerformLayout()
        CType(Me.picZug, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTmunot.ResumeLayout(False)
        Me.grpTmunot.PerformLayout()
        CType(Me.pic10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBrothersSisters.ResumeLayout(False)
        Me.grpBrothersSisters.PerformLayout()
        CType(Me.picAch6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
