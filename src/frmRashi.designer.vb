Partial Class frmRashi
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRashi))
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCurrentVersion = New System.Windows.Forms.Label()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.tlpAll = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpList = New System.Windows.Forms.TableLayoutPanel()
        Me.lnkRefresh = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnManAddNew = New System.Windows.Forms.Button()
        Me.dtgManuyList = New System.Windows.Forms.DataGridView()
        Me.tlpAchim = New System.Windows.Forms.TableLayoutPanel()
        Me.lblBdateAch10 = New System.Windows.Forms.Label()
        Me.lblAch10 = New System.Windows.Forms.Label()
        Me.lblBdateAch9 = New System.Windows.Forms.Label()
        Me.picAch10 = New System.Windows.Forms.PictureBox()
        Me.btnAchot = New System.Windows.Forms.Button()
        Me.lblAch9 = New System.Windows.Forms.Label()
        Me.lblBdateAch8 = New System.Windows.Forms.Label()
        Me.picAch9 = New System.Windows.Forms.PictureBox()
        Me.picAch1 = New System.Windows.Forms.PictureBox()
        Me.lblAch8 = New System.Windows.Forms.Label()
        Me.lblBdateAch7 = New System.Windows.Forms.Label()
        Me.lblAch1 = New System.Windows.Forms.Label()
        Me.lblAch7 = New System.Windows.Forms.Label()
        Me.lblBdateAch6 = New System.Windows.Forms.Label()
        Me.picAch7 = New System.Windows.Forms.PictureBox()
        Me.lblBdateAch1 = New System.Windows.Forms.Label()
        Me.lblAch6 = New System.Windows.Forms.Label()
        Me.picAch2 = New System.Windows.Forms.PictureBox()
        Me.picAch6 = New System.Windows.Forms.PictureBox()
        Me.lblAch2 = New System.Windows.Forms.Label()
        Me.lblBdateAch2 = New System.Windows.Forms.Label()
        Me.picAch3 = New System.Windows.Forms.PictureBox()
        Me.lblAch3 = New System.Windows.Forms.Label()
        Me.lblBdateAch3 = New System.Windows.Forms.Label()
        Me.picAch4 = New System.Windows.Forms.PictureBox()
        Me.lblAch4 = New System.Windows.Forms.Label()
        Me.lblBdateAch4 = New System.Windows.Forms.Label()
        Me.picAch5 = New System.Windows.Forms.PictureBox()
        Me.lblBdateAch5 = New System.Windows.Forms.Label()
        Me.lblAch5 = New System.Windows.Forms.Label()
        Me.picAch8 = New System.Windows.Forms.PictureBox()
        Me.btnAch = New System.Windows.Forms.Button()
        Me.tlpPratim = New System.Windows.Forms.TableLayoutPanel()
        Me.lblHebrewDate = New System.Windows.Forms.Label()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnManEdit = New System.Windows.Forms.Button()
        Me.lblShemChoose = New System.Windows.Forms.Label()
        Me.lblMin = New System.Windows.Forms.Label()
        Me.txtHistory = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblBdate = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblAge = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.LinkLabel()
        Me.tlpYeladim = New System.Windows.Forms.TableLayoutPanel()
        Me.lblBdateYeled1 = New System.Windows.Forms.Label()
        Me.lblBdateYeled3 = New System.Windows.Forms.Label()
        Me.lblYeled1 = New System.Windows.Forms.Label()
        Me.lblBdateYeled7 = New System.Windows.Forms.Label()
        Me.lblBdateYeled9 = New System.Windows.Forms.Label()
        Me.lblBdateYeled2 = New System.Windows.Forms.Label()
        Me.lblBdateYeled4 = New System.Windows.Forms.Label()
        Me.lblBdateYeled8 = New System.Windows.Forms.Label()
        Me.lblYeled3 = New System.Windows.Forms.Label()
        Me.lblBdateYeled10 = New System.Windows.Forms.Label()
        Me.picYeled10 = New System.Windows.Forms.PictureBox()
        Me.picYeled4 = New System.Windows.Forms.PictureBox()
        Me.lblYeled8 = New System.Windows.Forms.Label()
        Me.picYeled8 = New System.Windows.Forms.PictureBox()
        Me.picYeled3 = New System.Windows.Forms.PictureBox()
        Me.picYeled1 = New System.Windows.Forms.PictureBox()
        Me.btnBen = New System.Windows.Forms.Button()
        Me.lblYeled10 = New System.Windows.Forms.Label()
        Me.picYeled2 = New System.Windows.Forms.PictureBox()
        Me.lblYeled2 = New System.Windows.Forms.Label()
        Me.picYeled9 = New System.Windows.Forms.PictureBox()
        Me.lblYeled9 = New System.Windows.Forms.Label()
        Me.picYeled5 = New System.Windows.Forms.PictureBox()
        Me.lblYeled5 = New System.Windows.Forms.Label()
        Me.lblBdateYeled5 = New System.Windows.Forms.Label()
        Me.picYeled6 = New System.Windows.Forms.PictureBox()
        Me.lblYeled6 = New System.Windows.Forms.Label()
        Me.lblBdateYeled6 = New System.Windows.Forms.Label()
        Me.picYeled7 = New System.Windows.Forms.PictureBox()
        Me.lblYeled7 = New System.Windows.Forms.Label()
        Me.lblYeled4 = New System.Windows.Forms.Label()
        Me.btnBat = New System.Windows.Forms.Button()
        Me.tlpTmunot = New System.Windows.Forms.TableLayoutPanel()
        Me.pic5 = New System.Windows.Forms.PictureBox()
        Me.btnPic5 = New System.Windows.Forms.Button()
        Me.pic2 = New System.Windows.Forms.PictureBox()
        Me.btnPic2 = New System.Windows.Forms.Button()
        Me.pic1 = New System.Windows.Forms.PictureBox()
        Me.btnPicMain = New System.Windows.Forms.Button()
        Me.picMain = New System.Windows.Forms.PictureBox()
        Me.btnPic1 = New System.Windows.Forms.Button()
        Me.pic3 = New System.Windows.Forms.PictureBox()
        Me.btnPic3 = New System.Windows.Forms.Button()
        Me.pic4 = New System.Windows.Forms.PictureBox()
        Me.btnPic4 = New System.Windows.Forms.Button()
        Me.pic10 = New System.Windows.Forms.PictureBox()
        Me.btnPic10 = New System.Windows.Forms.Button()
        Me.pic9 = New System.Windows.Forms.PictureBox()
        Me.btnPic9 = New System.Windows.Forms.Button()
        Me.btnPic8 = New System.Windows.Forms.Button()
        Me.pic8 = New System.Windows.Forms.PictureBox()
        Me.pic7 = New System.Windows.Forms.PictureBox()
        Me.btnPic7 = New System.Windows.Forms.Button()
        Me.btnPic6 = New System.Windows.Forms.Button()
        Me.pic6 = New System.Windows.Forms.PictureBox()
        Me.tlpBatZug = New System.Windows.Forms.TableLayoutPanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblZugName = New System.Windows.Forms.Label()
        Me.picZug = New System.Windows.Forms.PictureBox()
        Me.lblZugBdate = New System.Windows.Forms.Label()
        Me.btnZug = New System.Windows.Forms.Button()
        Me.tlpHorim = New System.Windows.Forms.TableLayoutPanel()
        Me.lblMotherBdate = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblFatherBdate = New System.Windows.Forms.Label()
        Me.lblMotherName = New System.Windows.Forms.Label()
        Me.btnMother = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.lblFatherName = New System.Windows.Forms.Label()
        Me.picFather = New System.Windows.Forms.PictureBox()
        Me.picMother = New System.Windows.Forms.PictureBox()
        Me.btnFather = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.tlpBdates = New System.Windows.Forms.TableLayoutPanel()
        Me.wbrCalranixBanner = New System.Windows.Forms.WebBrowser()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtgHoledet = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btnEmailSave = New System.Windows.Forms.Button()
        Me.txtEmailUser = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtHodaot = New System.Windows.Forms.TextBox()
        Me.btnSiyua = New System.Windows.Forms.Button()
        Me.btnShidrug = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnDirectoryChoose = New System.Windows.Forms.Button()
        Me.txtDirectoryDestination = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnGibuy = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.wbrSeretGuide = New System.Windows.Forms.WebBrowser()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.wbrCalranix = New System.Windows.Forms.WebBrowser()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.wbrPirsomet = New System.Windows.Forms.WebBrowser()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.wbrContact = New System.Windows.Forms.WebBrowser()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tlpMain.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.tlpAll.SuspendLayout()
        Me.tlpList.SuspendLayout()
        CType(Me.dtgManuyList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAchim.SuspendLayout()
        CType(Me.picAch10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAch8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpPratim.SuspendLayout()
        Me.tlpYeladim.SuspendLayout()
        CType(Me.picYeled10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYeled7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpTmunot.SuspendLayout()
        CType(Me.pic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpBatZug.SuspendLayout()
        CType(Me.picZug, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpHorim.SuspendLayout()
        CType(Me.picFather, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMother, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.tlpBdates.SuspendLayout()
        CType(Me.dtgHoledet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain.ColumnCount = 2
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.Controls.Add(Me.lblCurrentVersion, 0, 1)
        Me.tlpMain.Controls.Add(Me.tabMain, 0, 2)
        Me.tlpMain.Controls.Add(Me.Label2, 0, 0)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 3
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Size = New System.Drawing.Size(984, 662)
        Me.tlpMain.TabIndex = 186
        '
        'lblCurrentVersion
        '
        Me.lblCurrentVersion.AutoSize = True
        Me.lblCurrentVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblCurrentVersion.ForeColor = System.Drawing.Color.LavenderBlush
        Me.lblCurrentVersion.Location = New System.Drawing.Point(908, 34)
        Me.lblCurrentVersion.Name = "lblCurrentVersion"
        Me.lblCurrentVersion.Size = New System.Drawing.Size(73, 13)
        Me.lblCurrentVersion.TabIndex = 187
        Me.lblCurrentVersion.Text = "גרסה:14.01.01"
        '
        'tabMain
        '
        Me.tlpMain.SetColumnSpan(Me.tabMain, 2)
        Me.tabMain.Controls.Add(Me.TabPage1)
        Me.tabMain.Controls.Add(Me.TabPage2)
        Me.tabMain.Controls.Add(Me.TabPage3)
        Me.tabMain.Controls.Add(Me.TabPage4)
        Me.tabMain.Controls.Add(Me.TabPage5)
        Me.tabMain.Controls.Add(Me.TabPage6)
        Me.tabMain.Controls.Add(Me.TabPage7)
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.Location = New System.Drawing.Point(3, 50)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.RightToLeftLayout = True
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(978, 609)
        Me.tabMain.TabIndex = 188
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Honeydew
        Me.TabPage1.Controls.Add(Me.tlpAll)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(970, 583)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ברוכים הבאים"
        '
        'tlpAll
        '
        Me.tlpAll.ColumnCount = 3
        Me.tlpAll.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpAll.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpAll.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpAll.Controls.Add(Me.tlpList, 0, 0)
        Me.tlpAll.Controls.Add(Me.tlpAchim, 1, 4)
        Me.tlpAll.Controls.Add(Me.tlpPratim, 1, 0)
        Me.tlpAll.Controls.Add(Me.tlpYeladim, 1, 3)
        Me.tlpAll.Controls.Add(Me.tlpTmunot, 1, 1)
        Me.tlpAll.Controls.Add(Me.tlpBatZug, 2, 2)
        Me.tlpAll.Controls.Add(Me.tlpHorim, 1, 2)
        Me.tlpAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpAll.Location = New System.Drawing.Point(3, 3)
        Me.tlpAll.Name = "tlpAll"
        Me.tlpAll.RowCount = 5
        Me.tlpAll.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpAll.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.tlpAll.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpAll.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpAll.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpAll.Size = New System.Drawing.Size(964, 577)
        Me.tlpAll.TabIndex = 281
        '
        'tlpList
        '
        Me.tlpList.ColumnCount = 2
        Me.tlpList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpList.Controls.Add(Me.lnkRefresh, 0, 2)
        Me.tlpList.Controls.Add(Me.Label1, 0, 0)
        Me.tlpList.Controls.Add(Me.btnManAddNew, 1, 0)
        Me.tlpList.Controls.Add(Me.dtgManuyList, 0, 1)
        Me.tlpList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpList.Location = New System.Drawing.Point(582, 3)
        Me.tlpList.Name = "tlpList"
        Me.tlpList.RowCount = 3
        Me.tlpAll.SetRowSpan(Me.tlpList, 5)
        Me.tlpList.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpList.Size = New System.Drawing.Size(379, 571)
        Me.tlpList.TabIndex = 280
        '
        'lnkRefresh
        '
        Me.lnkRefresh.AutoSize = True
        Me.lnkRefresh.BackColor = System.Drawing.Color.Transparent
        Me.tlpList.SetColumnSpan(Me.lnkRefresh, 2)
        Me.lnkRefresh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lnkRefresh.Font = New System.Drawing.Font("Miriam", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lnkRefresh.Location = New System.Drawing.Point(3, 541)
        Me.lnkRefresh.Name = "lnkRefresh"
        Me.lnkRefresh.Size = New System.Drawing.Size(373, 30)
        Me.lnkRefresh.TabIndex = 275
        Me.lnkRefresh.TabStop = True
        Me.lnkRefresh.Text = "סטודיו גפן"
        Me.lnkRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(193, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 37)
        Me.Label1.TabIndex = 272
        Me.Label1.Text = "בחר שם מהרשימה:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnManAddNew
        '
        Me.btnManAddNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnManAddNew.Location = New System.Drawing.Point(3, 3)
        Me.btnManAddNew.Name = "btnManAddNew"
        Me.btnManAddNew.Size = New System.Drawing.Size(184, 31)
        Me.btnManAddNew.TabIndex = 274
        Me.btnManAddNew.Text = "הוסף חדש"
        Me.btnManAddNew.UseVisualStyleBackColor = True
        '
        'dtgManuyList
        '
        Me.dtgManuyList.AllowUserToAddRows = False
        Me.dtgManuyList.AllowUserToDeleteRows = False
        Me.dtgManuyList.BackgroundColor = System.Drawing.Color.Honeydew
        Me.dtgManuyList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tlpList.SetColumnSpan(Me.dtgManuyList, 2)
        Me.dtgManuyList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgManuyList.Location = New System.Drawing.Point(3, 40)
        Me.dtgManuyList.Name = "dtgManuyList"
        Me.dtgManuyList.Size = New System.Drawing.Size(373, 498)
        Me.dtgManuyList.TabIndex = 271
        '
        'tlpAchim
        '
        Me.tlpAchim.BackColor = System.Drawing.Color.MistyRose
        Me.tlpAchim.ColumnCount = 11
        Me.tlpAll.SetColumnSpan(Me.tlpAchim, 2)
        Me.tlpAchim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpAchim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpAchim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpAchim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpAchim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpAchim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpAchim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpAchim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpAchim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpAchim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpAchim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
        Me.tlpAchim.Controls.Add(Me.lblBdateAch10, 0, 2)
        Me.tlpAchim.Controls.Add(Me.lblAch10, 0, 1)
        Me.tlpAchim.Controls.Add(Me.lblBdateAch9, 1, 2)
        Me.tlpAchim.Controls.Add(Me.picAch10, 0, 0)
        Me.tlpAchim.Controls.Add(Me.btnAchot, 10, 1)
        Me.tlpAchim.Controls.Add(Me.lblAch9, 1, 1)
        Me.tlpAchim.Controls.Add(Me.lblBdateAch8, 2, 2)
        Me.tlpAchim.Controls.Add(Me.picAch9, 1, 0)
        Me.tlpAchim.Controls.Add(Me.picAch1, 9, 0)
        Me.tlpAchim.Controls.Add(Me.lblAch8, 2, 1)
        Me.tlpAchim.Controls.Add(Me.lblBdateAch7, 3, 2)
        Me.tlpAchim.Controls.Add(Me.lblAch1, 9, 1)
        Me.tlpAchim.Controls.Add(Me.lblAch7, 3, 1)
        Me.tlpAchim.Controls.Add(Me.lblBdateAch6, 4, 2)
        Me.tlpAchim.Controls.Add(Me.picAch7, 3, 0)
        Me.tlpAchim.Controls.Add(Me.lblBdateAch1, 9, 2)
        Me.tlpAchim.Controls.Add(Me.lblAch6, 4, 1)
        Me.tlpAchim.Controls.Add(Me.picAch2, 8, 0)
        Me.tlpAchim.Controls.Add(Me.picAch6, 4, 0)
        Me.tlpAchim.Controls.Add(Me.lblAch2, 8, 1)
        Me.tlpAchim.Controls.Add(Me.lblBdateAch2, 8, 2)
        Me.tlpAchim.Controls.Add(Me.picAch3, 7, 0)
        Me.tlpAchim.Controls.Add(Me.lblAch3, 7, 1)
        Me.tlpAchim.Controls.Add(Me.lblBdateAch3, 7, 2)
        Me.tlpAchim.Controls.Add(Me.picAch4, 6, 0)
        Me.tlpAchim.Controls.Add(Me.lblAch4, 6, 1)
        Me.tlpAchim.Controls.Add(Me.lblBdateAch4, 6, 2)
        Me.tlpAchim.Controls.Add(Me.picAch5, 5, 0)
        Me.tlpAchim.Controls.Add(Me.lblBdateAch5, 5, 2)
        Me.tlpAchim.Controls.Add(Me.lblAch5, 5, 1)
        Me.tlpAchim.Controls.Add(Me.picAch8, 2, 0)
        Me.tlpAchim.Controls.Add(Me.btnAch, 10, 0)
        Me.tlpAchim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpAchim.Location = New System.Drawing.Point(3, 520)
        Me.tlpAchim.Name = "tlpAchim"
        Me.tlpAchim.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tlpAchim.RowCount = 3
        Me.tlpAchim.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.tlpAchim.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpAchim.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpAchim.Size = New System.Drawing.Size(573, 54)
        Me.tlpAchim.TabIndex = 279
        '
        'lblBdateAch10
        '
        Me.lblBdateAch10.AutoSize = True
        Me.lblBdateAch10.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateAch10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateAch10.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch10.ForeColor = System.Drawing.Color.Black
        Me.lblBdateAch10.Location = New System.Drawing.Point(3, 42)
        Me.lblBdateAch10.Name = "lblBdateAch10"
        Me.lblBdateAch10.Size = New System.Drawing.Size(46, 12)
        Me.lblBdateAch10.TabIndex = 199
        Me.lblBdateAch10.Text = "00/00/0000"
        Me.lblBdateAch10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAch10
        '
        Me.lblAch10.AutoSize = True
        Me.lblAch10.BackColor = System.Drawing.Color.Transparent
        Me.lblAch10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAch10.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch10.ForeColor = System.Drawing.Color.Black
        Me.lblAch10.Location = New System.Drawing.Point(3, 32)
        Me.lblAch10.Name = "lblAch10"
        Me.lblAch10.Size = New System.Drawing.Size(46, 10)
        Me.lblAch10.TabIndex = 186
        Me.lblAch10.Text = "שם בן1"
        Me.lblAch10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBdateAch9
        '
        Me.lblBdateAch9.AutoSize = True
        Me.lblBdateAch9.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateAch9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateAch9.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch9.ForeColor = System.Drawing.Color.Black
        Me.lblBdateAch9.Location = New System.Drawing.Point(55, 42)
        Me.lblBdateAch9.Name = "lblBdateAch9"
        Me.lblBdateAch9.Size = New System.Drawing.Size(46, 12)
        Me.lblBdateAch9.TabIndex = 198
        Me.lblBdateAch9.Text = "00/00/0000"
        Me.lblBdateAch9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picAch10
        '
        Me.picAch10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAch10.Location = New System.Drawing.Point(3, 3)
        Me.picAch10.Name = "picAch10"
        Me.picAch10.Size = New System.Drawing.Size(46, 26)
        Me.picAch10.TabIndex = 185
        Me.picAch10.TabStop = False
        '
        'btnAchot
        '
        Me.btnAchot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAchot.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnAchot.ForeColor = System.Drawing.Color.Black
        Me.btnAchot.Location = New System.Drawing.Point(523, 35)
        Me.btnAchot.Name = "btnAchot"
        Me.tlpAchim.SetRowSpan(Me.btnAchot, 2)
        Me.btnAchot.Size = New System.Drawing.Size(47, 16)
        Me.btnAchot.TabIndex = 169
        Me.btnAchot.Text = "הוסף אחות"
        Me.btnAchot.UseVisualStyleBackColor = True
        '
        'lblAch9
        '
        Me.lblAch9.AutoSize = True
        Me.lblAch9.BackColor = System.Drawing.Color.Transparent
        Me.lblAch9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAch9.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch9.ForeColor = System.Drawing.Color.Black
        Me.lblAch9.Location = New System.Drawing.Point(55, 32)
        Me.lblAch9.Name = "lblAch9"
        Me.lblAch9.Size = New System.Drawing.Size(46, 10)
        Me.lblAch9.TabIndex = 188
        Me.lblAch9.Text = "שם בן1"
        Me.lblAch9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBdateAch8
        '
        Me.lblBdateAch8.AutoSize = True
        Me.lblBdateAch8.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateAch8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateAch8.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch8.ForeColor = System.Drawing.Color.Black
        Me.lblBdateAch8.Location = New System.Drawing.Point(107, 42)
        Me.lblBdateAch8.Name = "lblBdateAch8"
        Me.lblBdateAch8.Size = New System.Drawing.Size(46, 12)
        Me.lblBdateAch8.TabIndex = 197
        Me.lblBdateAch8.Text = "00/00/0000"
        Me.lblBdateAch8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picAch9
        '
        Me.picAch9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAch9.Location = New System.Drawing.Point(55, 3)
        Me.picAch9.Name = "picAch9"
        Me.picAch9.Size = New System.Drawing.Size(46, 26)
        Me.picAch9.TabIndex = 187
        Me.picAch9.TabStop = False
        '
        'picAch1
        '
        Me.picAch1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAch1.Location = New System.Drawing.Point(471, 3)
        Me.picAch1.Name = "picAch1"
        Me.picAch1.Size = New System.Drawing.Size(46, 26)
        Me.picAch1.TabIndex = 178
        Me.picAch1.TabStop = False
        '
        'lblAch8
        '
        Me.lblAch8.AutoSize = True
        Me.lblAch8.BackColor = System.Drawing.Color.Transparent
        Me.lblAch8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAch8.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch8.ForeColor = System.Drawing.Color.Black
        Me.lblAch8.Location = New System.Drawing.Point(107, 32)
        Me.lblAch8.Name = "lblAch8"
        Me.lblAch8.Size = New System.Drawing.Size(46, 10)
        Me.lblAch8.TabIndex = 190
        Me.lblAch8.Text = "שם בן1"
        Me.lblAch8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBdateAch7
        '
        Me.lblBdateAch7.AutoSize = True
        Me.lblBdateAch7.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateAch7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateAch7.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch7.ForeColor = System.Drawing.Color.Black
        Me.lblBdateAch7.Location = New System.Drawing.Point(159, 42)
        Me.lblBdateAch7.Name = "lblBdateAch7"
        Me.lblBdateAch7.Size = New System.Drawing.Size(46, 12)
        Me.lblBdateAch7.TabIndex = 196
        Me.lblBdateAch7.Text = "00/00/0000"
        Me.lblBdateAch7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAch1
        '
        Me.lblAch1.AutoSize = True
        Me.lblAch1.BackColor = System.Drawing.Color.Transparent
        Me.lblAch1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAch1.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch1.ForeColor = System.Drawing.Color.Black
        Me.lblAch1.Location = New System.Drawing.Point(471, 32)
        Me.lblAch1.Name = "lblAch1"
        Me.lblAch1.Size = New System.Drawing.Size(46, 10)
        Me.lblAch1.TabIndex = 179
        Me.lblAch1.Text = "שם בן1"
        Me.lblAch1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAch7
        '
        Me.lblAch7.AutoSize = True
        Me.lblAch7.BackColor = System.Drawing.Color.Transparent
        Me.lblAch7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAch7.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch7.ForeColor = System.Drawing.Color.Black
        Me.lblAch7.Location = New System.Drawing.Point(159, 32)
        Me.lblAch7.Name = "lblAch7"
        Me.lblAch7.Size = New System.Drawing.Size(46, 10)
        Me.lblAch7.TabIndex = 192
        Me.lblAch7.Text = "שם בן1"
        Me.lblAch7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBdateAch6
        '
        Me.lblBdateAch6.AutoSize = True
        Me.lblBdateAch6.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateAch6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateAch6.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch6.ForeColor = System.Drawing.Color.Black
        Me.lblBdateAch6.Location = New System.Drawing.Point(211, 42)
        Me.lblBdateAch6.Name = "lblBdateAch6"
        Me.lblBdateAch6.Size = New System.Drawing.Size(46, 12)
        Me.lblBdateAch6.TabIndex = 195
        Me.lblBdateAch6.Text = "00/00/0000"
        Me.lblBdateAch6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picAch7
        '
        Me.picAch7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAch7.Location = New System.Drawing.Point(159, 3)
        Me.picAch7.Name = "picAch7"
        Me.picAch7.Size = New System.Drawing.Size(46, 26)
        Me.picAch7.TabIndex = 191
        Me.picAch7.TabStop = False
        '
        'lblBdateAch1
        '
        Me.lblBdateAch1.AutoSize = True
        Me.lblBdateAch1.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateAch1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateAch1.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch1.ForeColor = System.Drawing.Color.Black
        Me.lblBdateAch1.Location = New System.Drawing.Point(471, 42)
        Me.lblBdateAch1.Name = "lblBdateAch1"
        Me.lblBdateAch1.Size = New System.Drawing.Size(46, 12)
        Me.lblBdateAch1.TabIndex = 180
        Me.lblBdateAch1.Text = "00/00/0000"
        Me.lblBdateAch1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAch6
        '
        Me.lblAch6.AutoSize = True
        Me.lblAch6.BackColor = System.Drawing.Color.Transparent
        Me.lblAch6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAch6.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch6.ForeColor = System.Drawing.Color.Black
        Me.lblAch6.Location = New System.Drawing.Point(211, 32)
        Me.lblAch6.Name = "lblAch6"
        Me.lblAch6.Size = New System.Drawing.Size(46, 10)
        Me.lblAch6.TabIndex = 194
        Me.lblAch6.Text = "שם בן1"
        Me.lblAch6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picAch2
        '
        Me.picAch2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAch2.Location = New System.Drawing.Point(419, 3)
        Me.picAch2.Name = "picAch2"
        Me.picAch2.Size = New System.Drawing.Size(46, 26)
        Me.picAch2.TabIndex = 176
        Me.picAch2.TabStop = False
        '
        'picAch6
        '
        Me.picAch6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAch6.Location = New System.Drawing.Point(211, 3)
        Me.picAch6.Name = "picAch6"
        Me.picAch6.Size = New System.Drawing.Size(46, 26)
        Me.picAch6.TabIndex = 193
        Me.picAch6.TabStop = False
        '
        'lblAch2
        '
        Me.lblAch2.AutoSize = True
        Me.lblAch2.BackColor = System.Drawing.Color.Transparent
        Me.lblAch2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch2.ForeColor = System.Drawing.Color.Black
        Me.lblAch2.Location = New System.Drawing.Point(419, 32)
        Me.lblAch2.Name = "lblAch2"
        Me.lblAch2.Size = New System.Drawing.Size(46, 10)
        Me.lblAch2.TabIndex = 177
        Me.lblAch2.Text = "שם בן1"
        Me.lblAch2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBdateAch2
        '
        Me.lblBdateAch2.AutoSize = True
        Me.lblBdateAch2.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateAch2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateAch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch2.ForeColor = System.Drawing.Color.Black
        Me.lblBdateAch2.Location = New System.Drawing.Point(419, 42)
        Me.lblBdateAch2.Name = "lblBdateAch2"
        Me.lblBdateAch2.Size = New System.Drawing.Size(46, 12)
        Me.lblBdateAch2.TabIndex = 181
        Me.lblBdateAch2.Text = "00/00/0000"
        Me.lblBdateAch2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picAch3
        '
        Me.picAch3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAch3.Location = New System.Drawing.Point(367, 3)
        Me.picAch3.Name = "picAch3"
        Me.picAch3.Size = New System.Drawing.Size(46, 26)
        Me.picAch3.TabIndex = 174
        Me.picAch3.TabStop = False
        '
        'lblAch3
        '
        Me.lblAch3.AutoSize = True
        Me.lblAch3.BackColor = System.Drawing.Color.Transparent
        Me.lblAch3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAch3.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch3.ForeColor = System.Drawing.Color.Black
        Me.lblAch3.Location = New System.Drawing.Point(367, 32)
        Me.lblAch3.Name = "lblAch3"
        Me.lblAch3.Size = New System.Drawing.Size(46, 10)
        Me.lblAch3.TabIndex = 175
        Me.lblAch3.Text = "שם בן1"
        Me.lblAch3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBdateAch3
        '
        Me.lblBdateAch3.AutoSize = True
        Me.lblBdateAch3.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateAch3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateAch3.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch3.ForeColor = System.Drawing.Color.Black
        Me.lblBdateAch3.Location = New System.Drawing.Point(367, 42)
        Me.lblBdateAch3.Name = "lblBdateAch3"
        Me.lblBdateAch3.Size = New System.Drawing.Size(46, 12)
        Me.lblBdateAch3.TabIndex = 182
        Me.lblBdateAch3.Text = "00/00/0000"
        Me.lblBdateAch3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picAch4
        '
        Me.picAch4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAch4.Location = New System.Drawing.Point(315, 3)
        Me.picAch4.Name = "picAch4"
        Me.picAch4.Size = New System.Drawing.Size(46, 26)
        Me.picAch4.TabIndex = 172
        Me.picAch4.TabStop = False
        '
        'lblAch4
        '
        Me.lblAch4.AutoSize = True
        Me.lblAch4.BackColor = System.Drawing.Color.Transparent
        Me.lblAch4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAch4.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch4.ForeColor = System.Drawing.Color.Black
        Me.lblAch4.Location = New System.Drawing.Point(315, 32)
        Me.lblAch4.Name = "lblAch4"
        Me.lblAch4.Size = New System.Drawing.Size(46, 10)
        Me.lblAch4.TabIndex = 173
        Me.lblAch4.Text = "שם בן1"
        Me.lblAch4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBdateAch4
        '
        Me.lblBdateAch4.AutoSize = True
        Me.lblBdateAch4.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateAch4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateAch4.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch4.ForeColor = System.Drawing.Color.Black
        Me.lblBdateAch4.Location = New System.Drawing.Point(315, 42)
        Me.lblBdateAch4.Name = "lblBdateAch4"
        Me.lblBdateAch4.Size = New System.Drawing.Size(46, 12)
        Me.lblBdateAch4.TabIndex = 183
        Me.lblBdateAch4.Text = "00/00/0000"
        Me.lblBdateAch4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picAch5
        '
        Me.picAch5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAch5.Location = New System.Drawing.Point(263, 3)
        Me.picAch5.Name = "picAch5"
        Me.picAch5.Size = New System.Drawing.Size(46, 26)
        Me.picAch5.TabIndex = 170
        Me.picAch5.TabStop = False
        '
        'lblBdateAch5
        '
        Me.lblBdateAch5.AutoSize = True
        Me.lblBdateAch5.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateAch5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateAch5.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateAch5.ForeColor = System.Drawing.Color.Black
        Me.lblBdateAch5.Location = New System.Drawing.Point(263, 42)
        Me.lblBdateAch5.Name = "lblBdateAch5"
        Me.lblBdateAch5.Size = New System.Drawing.Size(46, 12)
        Me.lblBdateAch5.TabIndex = 184
        Me.lblBdateAch5.Text = "00/00/0000"
        Me.lblBdateAch5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAch5
        '
        Me.lblAch5.AutoSize = True
        Me.lblAch5.BackColor = System.Drawing.Color.Transparent
        Me.lblAch5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAch5.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAch5.ForeColor = System.Drawing.Color.Black
        Me.lblAch5.Location = New System.Drawing.Point(263, 32)
        Me.lblAch5.Name = "lblAch5"
        Me.lblAch5.Size = New System.Drawing.Size(46, 10)
        Me.lblAch5.TabIndex = 171
        Me.lblAch5.Text = "שם בן1"
        Me.lblAch5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picAch8
        '
        Me.picAch8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAch8.Location = New System.Drawing.Point(107, 3)
        Me.picAch8.Name = "picAch8"
        Me.picAch8.Size = New System.Drawing.Size(46, 26)
        Me.picAch8.TabIndex = 189
        Me.picAch8.TabStop = False
        '
        'btnAch
        '
        Me.btnAch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAch.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnAch.ForeColor = System.Drawing.Color.Black
        Me.btnAch.Location = New System.Drawing.Point(523, 3)
        Me.btnAch.Name = "btnAch"
        Me.btnAch.Size = New System.Drawing.Size(47, 26)
        Me.btnAch.TabIndex = 168
        Me.btnAch.Text = "הוסף אח"
        Me.btnAch.UseVisualStyleBackColor = True
        '
        'tlpPratim
        '
        Me.tlpPratim.BackColor = System.Drawing.Color.Transparent
        Me.tlpPratim.ColumnCount = 4
        Me.tlpAll.SetColumnSpan(Me.tlpPratim, 2)
        Me.tlpPratim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPratim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPratim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPratim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpPratim.Controls.Add(Me.lblHebrewDate, 2, 3)
        Me.tlpPratim.Controls.Add(Me.btnDelete, 3, 6)
        Me.tlpPratim.Controls.Add(Me.btnManEdit, 0, 6)
        Me.tlpPratim.Controls.Add(Me.lblShemChoose, 0, 0)
        Me.tlpPratim.Controls.Add(Me.lblMin, 1, 2)
        Me.tlpPratim.Controls.Add(Me.txtHistory, 3, 0)
        Me.tlpPratim.Controls.Add(Me.Label4, 0, 2)
        Me.tlpPratim.Controls.Add(Me.lblBdate, 1, 3)
        Me.tlpPratim.Controls.Add(Me.Label5, 0, 3)
        Me.tlpPratim.Controls.Add(Me.lblAge, 1, 4)
        Me.tlpPratim.Controls.Add(Me.Label6, 0, 4)
        Me.tlpPratim.Controls.Add(Me.lblEmail, 0, 5)
        Me.tlpPratim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPratim.Location = New System.Drawing.Point(3, 3)
        Me.tlpPratim.Name = "tlpPratim"
        Me.tlpPratim.RowCount = 7
        Me.tlpPratim.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpPratim.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpPratim.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpPratim.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpPratim.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpPratim.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpPratim.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpPratim.Size = New System.Drawing.Size(573, 109)
        Me.tlpPratim.TabIndex = 273
        '
        'lblHebrewDate
        '
        Me.lblHebrewDate.AutoSize = True
        Me.lblHebrewDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHebrewDate.ForeColor = System.Drawing.Color.Black
        Me.lblHebrewDate.Location = New System.Drawing.Point(234, 33)
        Me.lblHebrewDate.Name = "lblHebrewDate"
        Me.lblHebrewDate.Size = New System.Drawing.Size(108, 13)
        Me.lblHebrewDate.TabIndex = 275
        Me.lblHebrewDate.Text = "א שבט ב 5755"
        '
        'btnDelete
        '
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDelete.Location = New System.Drawing.Point(3, 79)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(225, 33)
        Me.btnDelete.TabIndex = 274
        Me.btnDelete.Text = "מחק שם נבחר מהרשימה"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnManEdit
        '
        Me.tlpPratim.SetColumnSpan(Me.btnManEdit, 3)
        Me.btnManEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnManEdit.Location = New System.Drawing.Point(234, 79)
        Me.btnManEdit.Name = "btnManEdit"
        Me.btnManEdit.Size = New System.Drawing.Size(336, 33)
        Me.btnManEdit.TabIndex = 27
        Me.btnManEdit.Text = "ערוך פרטים"
        Me.btnManEdit.UseVisualStyleBackColor = True
        '
        'lblShemChoose
        '
        Me.lblShemChoose.AutoSize = True
        Me.tlpPratim.SetColumnSpan(Me.lblShemChoose, 3)
        Me.lblShemChoose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShemChoose.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblShemChoose.ForeColor = System.Drawing.Color.Black
        Me.lblShemChoose.Location = New System.Drawing.Point(234, 0)
        Me.lblShemChoose.Name = "lblShemChoose"
        Me.lblShemChoose.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tlpPratim.SetRowSpan(Me.lblShemChoose, 2)
        Me.lblShemChoose.Size = New System.Drawing.Size(336, 20)
        Me.lblShemChoose.TabIndex = 179
        Me.lblShemChoose.Text = "אלמוני פלוני"
        Me.lblShemChoose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMin
        '
        Me.lblMin.AutoSize = True
        Me.lblMin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMin.ForeColor = System.Drawing.Color.Black
        Me.lblMin.Location = New System.Drawing.Point(348, 20)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(108, 13)
        Me.lblMin.TabIndex = 16
        Me.lblMin.Text = "זכר"
        '
        'txtHistory
        '
        Me.txtHistory.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHistory.ForeColor = System.Drawing.Color.Black
        Me.txtHistory.Location = New System.Drawing.Point(3, 3)
        Me.txtHistory.Multiline = True
        Me.txtHistory.Name = "txtHistory"
        Me.tlpPratim.SetRowSpan(Me.txtHistory, 6)
        Me.txtHistory.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtHistory.Size = New System.Drawing.Size(225, 70)
        Me.txtHistory.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(462, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label4.Size = New System.Drawing.Size(108, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "מין:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBdate
        '
        Me.lblBdate.AutoSize = True
        Me.lblBdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdate.ForeColor = System.Drawing.Color.Black
        Me.lblBdate.Location = New System.Drawing.Point(348, 33)
        Me.lblBdate.Name = "lblBdate"
        Me.lblBdate.Size = New System.Drawing.Size(108, 13)
        Me.lblBdate.TabIndex = 12
        Me.lblBdate.Text = "00/00/0000"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(462, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(108, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "תאריך לידה:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAge
        '
        Me.lblAge.AutoSize = True
        Me.lblAge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAge.ForeColor = System.Drawing.Color.Black
        Me.lblAge.Location = New System.Drawing.Point(348, 46)
        Me.lblAge.Name = "lblAge"
        Me.lblAge.Size = New System.Drawing.Size(108, 13)
        Me.lblAge.TabIndex = 17
        Me.lblAge.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(462, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New System.Drawing.Size(108, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "גיל:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.tlpPratim.SetColumnSpan(Me.lblEmail, 3)
        Me.lblEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblEmail.Location = New System.Drawing.Point(234, 59)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(336, 17)
        Me.lblEmail.TabIndex = 181
        Me.lblEmail.TabStop = True
        Me.lblEmail.Text = "LinkLabel1"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpYeladim
        '
        Me.tlpYeladim.BackColor = System.Drawing.Color.AliceBlue
        Me.tlpYeladim.ColumnCount = 11
        Me.tlpAll.SetColumnSpan(Me.tlpYeladim, 2)
        Me.tlpYeladim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpYeladim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpYeladim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpYeladim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpYeladim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpYeladim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpYeladim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpYeladim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpYeladim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpYeladim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpYeladim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
        Me.tlpYeladim.Controls.Add(Me.lblBdateYeled1, 9, 2)
        Me.tlpYeladim.Controls.Add(Me.lblBdateYeled3, 7, 2)
        Me.tlpYeladim.Controls.Add(Me.lblYeled1, 9, 1)
        Me.tlpYeladim.Controls.Add(Me.lblBdateYeled7, 3, 2)
        Me.tlpYeladim.Controls.Add(Me.lblBdateYeled9, 1, 2)
        Me.tlpYeladim.Controls.Add(Me.lblBdateYeled2, 8, 2)
        Me.tlpYeladim.Controls.Add(Me.lblBdateYeled4, 6, 2)
        Me.tlpYeladim.Controls.Add(Me.lblBdateYeled8, 2, 2)
        Me.tlpYeladim.Controls.Add(Me.lblYeled3, 7, 1)
        Me.tlpYeladim.Controls.Add(Me.lblBdateYeled10, 0, 2)
        Me.tlpYeladim.Controls.Add(Me.picYeled10, 0, 0)
        Me.tlpYeladim.Controls.Add(Me.picYeled4, 6, 0)
        Me.tlpYeladim.Controls.Add(Me.lblYeled8, 2, 1)
        Me.tlpYeladim.Controls.Add(Me.picYeled8, 2, 0)
        Me.tlpYeladim.Controls.Add(Me.picYeled3, 7, 0)
        Me.tlpYeladim.Controls.Add(Me.picYeled1, 9, 0)
        Me.tlpYeladim.Controls.Add(Me.btnBen, 10, 0)
        Me.tlpYeladim.Controls.Add(Me.lblYeled10, 0, 1)
        Me.tlpYeladim.Controls.Add(Me.picYeled2, 8, 0)
        Me.tlpYeladim.Controls.Add(Me.lblYeled2, 8, 1)
        Me.tlpYeladim.Controls.Add(Me.picYeled9, 1, 0)
        Me.tlpYeladim.Controls.Add(Me.lblYeled9, 1, 1)
        Me.tlpYeladim.Controls.Add(Me.picYeled5, 5, 0)
        Me.tlpYeladim.Controls.Add(Me.lblYeled5, 5, 1)
        Me.tlpYeladim.Controls.Add(Me.lblBdateYeled5, 5, 2)
        Me.tlpYeladim.Controls.Add(Me.picYeled6, 4, 0)
        Me.tlpYeladim.Controls.Add(Me.lblYeled6, 4, 1)
        Me.tlpYeladim.Controls.Add(Me.lblBdateYeled6, 4, 2)
        Me.tlpYeladim.Controls.Add(Me.picYeled7, 3, 0)
        Me.tlpYeladim.Controls.Add(Me.lblYeled7, 3, 1)
        Me.tlpYeladim.Controls.Add(Me.lblYeled4, 6, 1)
        Me.tlpYeladim.Controls.Add(Me.btnBat, 10, 1)
        Me.tlpYeladim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpYeladim.Location = New System.Drawing.Point(3, 463)
        Me.tlpYeladim.Name = "tlpYeladim"
        Me.tlpYeladim.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tlpYeladim.RowCount = 3
        Me.tlpYeladim.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.tlpYeladim.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpYeladim.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpYeladim.Size = New System.Drawing.Size(573, 51)
        Me.tlpYeladim.TabIndex = 278
        '
        'lblBdateYeled1
        '
        Me.lblBdateYeled1.AutoSize = True
        Me.lblBdateYeled1.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateYeled1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateYeled1.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled1.ForeColor = System.Drawing.Color.Black
        Me.lblBdateYeled1.Location = New System.Drawing.Point(471, 40)
        Me.lblBdateYeled1.Name = "lblBdateYeled1"
        Me.lblBdateYeled1.Size = New System.Drawing.Size(46, 11)
        Me.lblBdateYeled1.TabIndex = 109
        Me.lblBdateYeled1.Text = "00/00/0000"
        Me.lblBdateYeled1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBdateYeled3
        '
        Me.lblBdateYeled3.AutoSize = True
        Me.lblBdateYeled3.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateYeled3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateYeled3.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled3.ForeColor = System.Drawing.Color.Black
        Me.lblBdateYeled3.Location = New System.Drawing.Point(367, 40)
        Me.lblBdateYeled3.Name = "lblBdateYeled3"
        Me.lblBdateYeled3.Size = New System.Drawing.Size(46, 11)
        Me.lblBdateYeled3.TabIndex = 110
        Me.lblBdateYeled3.Text = "00/00/0000"
        Me.lblBdateYeled3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYeled1
        '
        Me.lblYeled1.AutoSize = True
        Me.lblYeled1.BackColor = System.Drawing.Color.Transparent
        Me.lblYeled1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblYeled1.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled1.ForeColor = System.Drawing.Color.Black
        Me.lblYeled1.Location = New System.Drawing.Point(471, 30)
        Me.lblYeled1.Name = "lblYeled1"
        Me.lblYeled1.Size = New System.Drawing.Size(46, 10)
        Me.lblYeled1.TabIndex = 105
        Me.lblYeled1.Text = "שם בן1"
        Me.lblYeled1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBdateYeled7
        '
        Me.lblBdateYeled7.AutoSize = True
        Me.lblBdateYeled7.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateYeled7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateYeled7.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled7.ForeColor = System.Drawing.Color.Black
        Me.lblBdateYeled7.Location = New System.Drawing.Point(159, 40)
        Me.lblBdateYeled7.Name = "lblBdateYeled7"
        Me.lblBdateYeled7.Size = New System.Drawing.Size(46, 11)
        Me.lblBdateYeled7.TabIndex = 112
        Me.lblBdateYeled7.Text = "00/00/0000"
        Me.lblBdateYeled7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBdateYeled9
        '
        Me.lblBdateYeled9.AutoSize = True
        Me.lblBdateYeled9.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateYeled9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateYeled9.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled9.ForeColor = System.Drawing.Color.Black
        Me.lblBdateYeled9.Location = New System.Drawing.Point(55, 40)
        Me.lblBdateYeled9.Name = "lblBdateYeled9"
        Me.lblBdateYeled9.Size = New System.Drawing.Size(46, 11)
        Me.lblBdateYeled9.TabIndex = 113
        Me.lblBdateYeled9.Text = "00/00/0000"
        Me.lblBdateYeled9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBdateYeled2
        '
        Me.lblBdateYeled2.AutoSize = True
        Me.lblBdateYeled2.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateYeled2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateYeled2.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled2.ForeColor = System.Drawing.Color.Black
        Me.lblBdateYeled2.Location = New System.Drawing.Point(419, 40)
        Me.lblBdateYeled2.Name = "lblBdateYeled2"
        Me.lblBdateYeled2.Size = New System.Drawing.Size(46, 11)
        Me.lblBdateYeled2.TabIndex = 114
        Me.lblBdateYeled2.Text = "00/00/0000"
        Me.lblBdateYeled2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBdateYeled4
        '
        Me.lblBdateYeled4.AutoSize = True
        Me.lblBdateYeled4.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateYeled4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateYeled4.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled4.ForeColor = System.Drawing.Color.Black
        Me.lblBdateYeled4.Location = New System.Drawing.Point(315, 40)
        Me.lblBdateYeled4.Name = "lblBdateYeled4"
        Me.lblBdateYeled4.Size = New System.Drawing.Size(46, 11)
        Me.lblBdateYeled4.TabIndex = 115
        Me.lblBdateYeled4.Text = "00/00/0000"
        Me.lblBdateYeled4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBdateYeled8
        '
        Me.lblBdateYeled8.AutoSize = True
        Me.lblBdateYeled8.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateYeled8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateYeled8.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled8.ForeColor = System.Drawing.Color.Black
        Me.lblBdateYeled8.Location = New System.Drawing.Point(107, 40)
        Me.lblBdateYeled8.Name = "lblBdateYeled8"
        Me.lblBdateYeled8.Size = New System.Drawing.Size(46, 11)
        Me.lblBdateYeled8.TabIndex = 117
        Me.lblBdateYeled8.Text = "00/00/0000"
        Me.lblBdateYeled8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYeled3
        '
        Me.lblYeled3.AutoSize = True
        Me.lblYeled3.BackColor = System.Drawing.Color.Transparent
        Me.lblYeled3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblYeled3.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled3.ForeColor = System.Drawing.Color.Black
        Me.lblYeled3.Location = New System.Drawing.Point(367, 30)
        Me.lblYeled3.Name = "lblYeled3"
        Me.lblYeled3.Size = New System.Drawing.Size(46, 10)
        Me.lblYeled3.TabIndex = 89
        Me.lblYeled3.Text = "שם בן1"
        Me.lblYeled3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBdateYeled10
        '
        Me.lblBdateYeled10.AutoSize = True
        Me.lblBdateYeled10.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateYeled10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateYeled10.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled10.ForeColor = System.Drawing.Color.Black
        Me.lblBdateYeled10.Location = New System.Drawing.Point(3, 40)
        Me.lblBdateYeled10.Name = "lblBdateYeled10"
        Me.lblBdateYeled10.Size = New System.Drawing.Size(46, 11)
        Me.lblBdateYeled10.TabIndex = 118
        Me.lblBdateYeled10.Text = "00/00/0000"
        Me.lblBdateYeled10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picYeled10
        '
        Me.picYeled10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picYeled10.Location = New System.Drawing.Point(3, 3)
        Me.picYeled10.Name = "picYeled10"
        Me.picYeled10.Size = New System.Drawing.Size(46, 24)
        Me.picYeled10.TabIndex = 90
        Me.picYeled10.TabStop = False
        '
        'picYeled4
        '
        Me.picYeled4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picYeled4.Location = New System.Drawing.Point(315, 3)
        Me.picYeled4.Name = "picYeled4"
        Me.picYeled4.Size = New System.Drawing.Size(46, 24)
        Me.picYeled4.TabIndex = 96
        Me.picYeled4.TabStop = False
        '
        'lblYeled8
        '
        Me.lblYeled8.AutoSize = True
        Me.lblYeled8.BackColor = System.Drawing.Color.Transparent
        Me.lblYeled8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblYeled8.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled8.ForeColor = System.Drawing.Color.Black
        Me.lblYeled8.Location = New System.Drawing.Point(107, 30)
        Me.lblYeled8.Name = "lblYeled8"
        Me.lblYeled8.Size = New System.Drawing.Size(46, 10)
        Me.lblYeled8.TabIndex = 93
        Me.lblYeled8.Text = "שם בן1"
        Me.lblYeled8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picYeled8
        '
        Me.picYeled8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picYeled8.Location = New System.Drawing.Point(107, 3)
        Me.picYeled8.Name = "picYeled8"
        Me.picYeled8.Size = New System.Drawing.Size(46, 24)
        Me.picYeled8.TabIndex = 92
        Me.picYeled8.TabStop = False
        '
        'picYeled3
        '
        Me.picYeled3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picYeled3.Location = New System.Drawing.Point(367, 3)
        Me.picYeled3.Name = "picYeled3"
        Me.picYeled3.Size = New System.Drawing.Size(46, 24)
        Me.picYeled3.TabIndex = 88
        Me.picYeled3.TabStop = False
        '
        'picYeled1
        '
        Me.picYeled1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picYeled1.Location = New System.Drawing.Point(471, 3)
        Me.picYeled1.Name = "picYeled1"
        Me.picYeled1.Size = New System.Drawing.Size(46, 24)
        Me.picYeled1.TabIndex = 104
        Me.picYeled1.TabStop = False
        '
        'btnBen
        '
        Me.btnBen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBen.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnBen.ForeColor = System.Drawing.Color.Black
        Me.btnBen.Location = New System.Drawing.Point(523, 3)
        Me.btnBen.Name = "btnBen"
        Me.btnBen.Size = New System.Drawing.Size(47, 24)
        Me.btnBen.TabIndex = 106
        Me.btnBen.Text = "הוסף בן"
        Me.btnBen.UseVisualStyleBackColor = True
        '
        'lblYeled10
        '
        Me.lblYeled10.AutoSize = True
        Me.lblYeled10.BackColor = System.Drawing.Color.Transparent
        Me.lblYeled10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblYeled10.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled10.ForeColor = System.Drawing.Color.Black
        Me.lblYeled10.Location = New System.Drawing.Point(3, 30)
        Me.lblYeled10.Name = "lblYeled10"
        Me.lblYeled10.Size = New System.Drawing.Size(46, 10)
        Me.lblYeled10.TabIndex = 91
        Me.lblYeled10.Text = "שם בן1"
        Me.lblYeled10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picYeled2
        '
        Me.picYeled2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picYeled2.Location = New System.Drawing.Point(419, 3)
        Me.picYeled2.Name = "picYeled2"
        Me.picYeled2.Size = New System.Drawing.Size(46, 24)
        Me.picYeled2.TabIndex = 102
        Me.picYeled2.TabStop = False
        '
        'lblYeled2
        '
        Me.lblYeled2.AutoSize = True
        Me.lblYeled2.BackColor = System.Drawing.Color.Transparent
        Me.lblYeled2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblYeled2.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled2.ForeColor = System.Drawing.Color.Black
        Me.lblYeled2.Location = New System.Drawing.Point(419, 30)
        Me.lblYeled2.Name = "lblYeled2"
        Me.lblYeled2.Size = New System.Drawing.Size(46, 10)
        Me.lblYeled2.TabIndex = 103
        Me.lblYeled2.Text = "שם בן1"
        Me.lblYeled2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picYeled9
        '
        Me.picYeled9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picYeled9.Location = New System.Drawing.Point(55, 3)
        Me.picYeled9.Name = "picYeled9"
        Me.picYeled9.Size = New System.Drawing.Size(46, 24)
        Me.picYeled9.TabIndex = 82
        Me.picYeled9.TabStop = False
        '
        'lblYeled9
        '
        Me.lblYeled9.AutoSize = True
        Me.lblYeled9.BackColor = System.Drawing.Color.Transparent
        Me.lblYeled9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblYeled9.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled9.ForeColor = System.Drawing.Color.Black
        Me.lblYeled9.Location = New System.Drawing.Point(55, 30)
        Me.lblYeled9.Name = "lblYeled9"
        Me.lblYeled9.Size = New System.Drawing.Size(46, 10)
        Me.lblYeled9.TabIndex = 83
        Me.lblYeled9.Text = "שם בן1"
        Me.lblYeled9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picYeled5
        '
        Me.picYeled5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picYeled5.Location = New System.Drawing.Point(263, 3)
        Me.picYeled5.Name = "picYeled5"
        Me.picYeled5.Size = New System.Drawing.Size(46, 24)
        Me.picYeled5.TabIndex = 86
        Me.picYeled5.TabStop = False
        '
        'lblYeled5
        '
        Me.lblYeled5.AutoSize = True
        Me.lblYeled5.BackColor = System.Drawing.Color.Transparent
        Me.lblYeled5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblYeled5.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled5.ForeColor = System.Drawing.Color.Black
        Me.lblYeled5.Location = New System.Drawing.Point(263, 30)
        Me.lblYeled5.Name = "lblYeled5"
        Me.lblYeled5.Size = New System.Drawing.Size(46, 10)
        Me.lblYeled5.TabIndex = 87
        Me.lblYeled5.Text = "שם בן1"
        Me.lblYeled5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBdateYeled5
        '
        Me.lblBdateYeled5.AutoSize = True
        Me.lblBdateYeled5.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateYeled5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateYeled5.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled5.ForeColor = System.Drawing.Color.Black
        Me.lblBdateYeled5.Location = New System.Drawing.Point(263, 40)
        Me.lblBdateYeled5.Name = "lblBdateYeled5"
        Me.lblBdateYeled5.Size = New System.Drawing.Size(46, 11)
        Me.lblBdateYeled5.TabIndex = 111
        Me.lblBdateYeled5.Text = "00/00/0000"
        Me.lblBdateYeled5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picYeled6
        '
        Me.picYeled6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picYeled6.Location = New System.Drawing.Point(211, 3)
        Me.picYeled6.Name = "picYeled6"
        Me.picYeled6.Size = New System.Drawing.Size(46, 24)
        Me.picYeled6.TabIndex = 94
        Me.picYeled6.TabStop = False
        '
        'lblYeled6
        '
        Me.lblYeled6.AutoSize = True
        Me.lblYeled6.BackColor = System.Drawing.Color.Transparent
        Me.lblYeled6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblYeled6.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled6.ForeColor = System.Drawing.Color.Black
        Me.lblYeled6.Location = New System.Drawing.Point(211, 30)
        Me.lblYeled6.Name = "lblYeled6"
        Me.lblYeled6.Size = New System.Drawing.Size(46, 10)
        Me.lblYeled6.TabIndex = 95
        Me.lblYeled6.Text = "שם בן1"
        Me.lblYeled6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBdateYeled6
        '
        Me.lblBdateYeled6.AutoSize = True
        Me.lblBdateYeled6.BackColor = System.Drawing.Color.Transparent
        Me.lblBdateYeled6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBdateYeled6.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBdateYeled6.ForeColor = System.Drawing.Color.Black
        Me.lblBdateYeled6.Location = New System.Drawing.Point(211, 40)
        Me.lblBdateYeled6.Name = "lblBdateYeled6"
        Me.lblBdateYeled6.Size = New System.Drawing.Size(46, 11)
        Me.lblBdateYeled6.TabIndex = 116
        Me.lblBdateYeled6.Text = "00/00/0000"
        Me.lblBdateYeled6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picYeled7
        '
        Me.picYeled7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picYeled7.Location = New System.Drawing.Point(159, 3)
        Me.picYeled7.Name = "picYeled7"
        Me.picYeled7.Size = New System.Drawing.Size(46, 24)
        Me.picYeled7.TabIndex = 84
        Me.picYeled7.TabStop = False
        '
        'lblYeled7
        '
        Me.lblYeled7.AutoSize = True
        Me.lblYeled7.BackColor = System.Drawing.Color.Transparent
        Me.lblYeled7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblYeled7.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled7.ForeColor = System.Drawing.Color.Black
        Me.lblYeled7.Location = New System.Drawing.Point(159, 30)
        Me.lblYeled7.Name = "lblYeled7"
        Me.lblYeled7.Size = New System.Drawing.Size(46, 10)
        Me.lblYeled7.TabIndex = 85
        Me.lblYeled7.Text = "שם בן1"
        Me.lblYeled7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYeled4
        '
        Me.lblYeled4.AutoSize = True
        Me.lblYeled4.BackColor = System.Drawing.Color.Transparent
        Me.lblYeled4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblYeled4.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYeled4.ForeColor = System.Drawing.Color.Black
        Me.lblYeled4.Location = New System.Drawing.Point(315, 30)
        Me.lblYeled4.Name = "lblYeled4"
        Me.lblYeled4.Size = New System.Drawing.Size(46, 10)
        Me.lblYeled4.TabIndex = 97
        Me.lblYeled4.Text = "שם בן1"
        Me.lblYeled4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBat
        '
        Me.btnBat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBat.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnBat.ForeColor = System.Drawing.Color.Black
        Me.btnBat.Location = New System.Drawing.Point(523, 33)
        Me.btnBat.Name = "btnBat"
        Me.tlpYeladim.SetRowSpan(Me.btnBat, 2)
        Me.btnBat.Size = New System.Drawing.Size(47, 15)
        Me.btnBat.TabIndex = 107
        Me.btnBat.Text = "הוסף בת"
        Me.btnBat.UseVisualStyleBackColor = True
        '
        'tlpTmunot
        '
        Me.tlpTmunot.BackColor = System.Drawing.Color.Transparent
        Me.tlpTmunot.ColumnCount = 6
        Me.tlpAll.SetColumnSpan(Me.tlpTmunot, 2)
        Me.tlpTmunot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpTmunot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.tlpTmunot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.tlpTmunot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.tlpTmunot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.tlpTmunot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.tlpTmunot.Controls.Add(Me.pic5, 5, 0)
        Me.tlpTmunot.Controls.Add(Me.btnPic5, 5, 1)
        Me.tlpTmunot.Controls.Add(Me.pic2, 2, 0)
        Me.tlpTmunot.Controls.Add(Me.btnPic2, 2, 1)
        Me.tlpTmunot.Controls.Add(Me.pic1, 1, 0)
        Me.tlpTmunot.Controls.Add(Me.btnPicMain, 0, 3)
        Me.tlpTmunot.Controls.Add(Me.picMain, 0, 0)
        Me.tlpTmunot.Controls.Add(Me.btnPic1, 1, 1)
        Me.tlpTmunot.Controls.Add(Me.pic3, 3, 0)
        Me.tlpTmunot.Controls.Add(Me.btnPic3, 3, 1)
        Me.tlpTmunot.Controls.Add(Me.pic4, 4, 0)
        Me.tlpTmunot.Controls.Add(Me.btnPic4, 4, 1)
        Me.tlpTmunot.Controls.Add(Me.pic10, 5, 2)
        Me.tlpTmunot.Controls.Add(Me.btnPic10, 5, 3)
        Me.tlpTmunot.Controls.Add(Me.pic9, 4, 2)
        Me.tlpTmunot.Controls.Add(Me.btnPic9, 4, 3)
        Me.tlpTmunot.Controls.Add(Me.btnPic8, 3, 3)
        Me.tlpTmunot.Controls.Add(Me.pic8, 3, 2)
        Me.tlpTmunot.Controls.Add(Me.pic7, 2, 2)
        Me.tlpTmunot.Controls.Add(Me.btnPic7, 2, 3)
        Me.tlpTmunot.Controls.Add(Me.btnPic6, 1, 3)
        Me.tlpTmunot.Controls.Add(Me.pic6, 1, 2)
        Me.tlpTmunot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpTmunot.Location = New System.Drawing.Point(3, 118)
        Me.tlpTmunot.Name = "tlpTmunot"
        Me.tlpTmunot.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tlpTmunot.RowCount = 4
        Me.tlpTmunot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpTmunot.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpTmunot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpTmunot.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpTmunot.Size = New System.Drawing.Size(573, 195)
        Me.tlpTmunot.TabIndex = 275
        '
        'pic5
        '
        Me.pic5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic5.Location = New System.Drawing.Point(3, 3)
        Me.pic5.Name = "pic5"
        Me.pic5.Size = New System.Drawing.Size(66, 65)
        Me.pic5.TabIndex = 42
        Me.pic5.TabStop = False
        '
        'btnPic5
        '
        Me.btnPic5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic5.ForeColor = System.Drawing.Color.Black
        Me.btnPic5.Location = New System.Drawing.Point(3, 74)
        Me.btnPic5.Name = "btnPic5"
        Me.btnPic5.Size = New System.Drawing.Size(66, 19)
        Me.btnPic5.TabIndex = 55
        Me.btnPic5.Text = "+"
        Me.btnPic5.UseVisualStyleBackColor = True
        '
        'pic2
        '
        Me.pic2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic2.Location = New System.Drawing.Point(211, 3)
        Me.pic2.Name = "pic2"
        Me.pic2.Size = New System.Drawing.Size(62, 65)
        Me.pic2.TabIndex = 45
        Me.pic2.TabStop = False
        '
        'btnPic2
        '
        Me.btnPic2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic2.ForeColor = System.Drawing.Color.Black
        Me.btnPic2.Location = New System.Drawing.Point(211, 74)
        Me.btnPic2.Name = "btnPic2"
        Me.btnPic2.Size = New System.Drawing.Size(62, 19)
        Me.btnPic2.TabIndex = 52
        Me.btnPic2.Text = "+"
        Me.btnPic2.UseVisualStyleBackColor = True
        '
        'pic1
        '
        Me.pic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic1.Location = New System.Drawing.Point(279, 3)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(62, 65)
        Me.pic1.TabIndex = 40
        Me.pic1.TabStop = False
        '
        'btnPicMain
        '
        Me.btnPicMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPicMain.ForeColor = System.Drawing.Color.Black
        Me.btnPicMain.Location = New System.Drawing.Point(347, 170)
        Me.btnPicMain.Name = "btnPicMain"
        Me.btnPicMain.Size = New System.Drawing.Size(223, 22)
        Me.btnPicMain.TabIndex = 50
        Me.btnPicMain.Text = "+"
        Me.btnPicMain.UseVisualStyleBackColor = True
        '
        'picMain
        '
        Me.picMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picMain.Location = New System.Drawing.Point(347, 3)
        Me.picMain.Name = "picMain"
        Me.tlpTmunot.SetRowSpan(Me.picMain, 3)
        Me.picMain.Size = New System.Drawing.Size(223, 161)
        Me.picMain.TabIndex = 39
        Me.picMain.TabStop = False
        '
        'btnPic1
        '
        Me.btnPic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnPic1.ForeColor = System.Drawing.Color.Black
        Me.btnPic1.Location = New System.Drawing.Point(279, 74)
        Me.btnPic1.Name = "btnPic1"
        Me.btnPic1.Size = New System.Drawing.Size(62, 19)
        Me.btnPic1.TabIndex = 51
        Me.btnPic1.Text = "+"
        Me.btnPic1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPic1.UseVisualStyleBackColor = True
        '
        'pic3
        '
        Me.pic3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic3.Location = New System.Drawing.Point(143, 3)
        Me.pic3.Name = "pic3"
        Me.pic3.Size = New System.Drawing.Size(62, 65)
        Me.pic3.TabIndex = 41
        Me.pic3.TabStop = False
        '
        'btnPic3
        '
        Me.btnPic3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic3.ForeColor = System.Drawing.Color.Black
        Me.btnPic3.Location = New System.Drawing.Point(143, 74)
        Me.btnPic3.Name = "btnPic3"
        Me.btnPic3.Size = New System.Drawing.Size(62, 19)
        Me.btnPic3.TabIndex = 53
        Me.btnPic3.Text = "+"
        Me.btnPic3.UseVisualStyleBackColor = True
        '
        'pic4
        '
        Me.pic4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic4.Location = New System.Drawing.Point(75, 3)
        Me.pic4.Name = "pic4"
        Me.pic4.Size = New System.Drawing.Size(62, 65)
        Me.pic4.TabIndex = 46
        Me.pic4.TabStop = False
        '
        'btnPic4
        '
        Me.btnPic4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic4.ForeColor = System.Drawing.Color.Black
        Me.btnPic4.Location = New System.Drawing.Point(75, 74)
        Me.btnPic4.Name = "btnPic4"
        Me.btnPic4.Size = New System.Drawing.Size(62, 19)
        Me.btnPic4.TabIndex = 54
        Me.btnPic4.Text = "+"
        Me.btnPic4.UseVisualStyleBackColor = True
        '
        'pic10
        '
        Me.pic10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic10.Location = New System.Drawing.Point(3, 99)
        Me.pic10.Name = "pic10"
        Me.pic10.Size = New System.Drawing.Size(66, 65)
        Me.pic10.TabIndex = 49
        Me.pic10.TabStop = False
        '
        'btnPic10
        '
        Me.btnPic10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic10.ForeColor = System.Drawing.Color.Black
        Me.btnPic10.Location = New System.Drawing.Point(3, 170)
        Me.btnPic10.Name = "btnPic10"
        Me.btnPic10.Size = New System.Drawing.Size(66, 22)
        Me.btnPic10.TabIndex = 60
        Me.btnPic10.Text = "+"
        Me.btnPic10.UseVisualStyleBackColor = True
        '
        'pic9
        '
        Me.pic9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic9.Location = New System.Drawing.Point(75, 99)
        Me.pic9.Name = "pic9"
        Me.pic9.Size = New System.Drawing.Size(62, 65)
        Me.pic9.TabIndex = 44
        Me.pic9.TabStop = False
        '
        'btnPic9
        '
        Me.btnPic9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic9.ForeColor = System.Drawing.Color.Black
        Me.btnPic9.Location = New System.Drawing.Point(75, 170)
        Me.btnPic9.Name = "btnPic9"
        Me.btnPic9.Size = New System.Drawing.Size(62, 22)
        Me.btnPic9.TabIndex = 59
        Me.btnPic9.Text = "+"
        Me.btnPic9.UseVisualStyleBackColor = True
        '
        'btnPic8
        '
        Me.btnPic8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic8.ForeColor = System.Drawing.Color.Black
        Me.btnPic8.Location = New System.Drawing.Point(143, 170)
        Me.btnPic8.Name = "btnPic8"
        Me.btnPic8.Size = New System.Drawing.Size(62, 22)
        Me.btnPic8.TabIndex = 58
        Me.btnPic8.Text = "+"
        Me.btnPic8.UseVisualStyleBackColor = True
        '
        'pic8
        '
        Me.pic8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic8.Location = New System.Drawing.Point(143, 99)
        Me.pic8.Name = "pic8"
        Me.pic8.Size = New System.Drawing.Size(62, 65)
        Me.pic8.TabIndex = 48
        Me.pic8.TabStop = False
        '
        'pic7
        '
        Me.pic7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic7.Location = New System.Drawing.Point(211, 99)
        Me.pic7.Name = "pic7"
        Me.pic7.Size = New System.Drawing.Size(62, 65)
        Me.pic7.TabIndex = 43
        Me.pic7.TabStop = False
        '
        'btnPic7
        '
        Me.btnPic7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic7.ForeColor = System.Drawing.Color.Black
        Me.btnPic7.Location = New System.Drawing.Point(211, 170)
        Me.btnPic7.Name = "btnPic7"
        Me.btnPic7.Size = New System.Drawing.Size(62, 22)
        Me.btnPic7.TabIndex = 57
        Me.btnPic7.Text = "+"
        Me.btnPic7.UseVisualStyleBackColor = True
        '
        'btnPic6
        '
        Me.btnPic6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic6.ForeColor = System.Drawing.Color.Black
        Me.btnPic6.Location = New System.Drawing.Point(279, 170)
        Me.btnPic6.Name = "btnPic6"
        Me.btnPic6.Size = New System.Drawing.Size(62, 22)
        Me.btnPic6.TabIndex = 56
        Me.btnPic6.Text = "+"
        Me.btnPic6.UseVisualStyleBackColor = True
        '
        'pic6
        '
        Me.pic6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic6.Location = New System.Drawing.Point(279, 99)
        Me.pic6.Name = "pic6"
        Me.pic6.Size = New System.Drawing.Size(62, 65)
        Me.pic6.TabIndex = 47
        Me.pic6.TabStop = False
        '
        'tlpBatZug
        '
        Me.tlpBatZug.BackColor = System.Drawing.Color.PeachPuff
        Me.tlpBatZug.ColumnCount = 2
        Me.tlpBatZug.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.tlpBatZug.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpBatZug.Controls.Add(Me.Label9, 0, 0)
        Me.tlpBatZug.Controls.Add(Me.lblZugName, 0, 2)
        Me.tlpBatZug.Controls.Add(Me.picZug, 0, 1)
        Me.tlpBatZug.Controls.Add(Me.lblZugBdate, 0, 3)
        Me.tlpBatZug.Controls.Add(Me.btnZug, 1, 2)
        Me.tlpBatZug.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpBatZug.Location = New System.Drawing.Point(3, 319)
        Me.tlpBatZug.Name = "tlpBatZug"
        Me.tlpBatZug.RowCount = 4
        Me.tlpBatZug.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpBatZug.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpBatZug.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpBatZug.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpBatZug.Size = New System.Drawing.Size(188, 138)
        Me.tlpBatZug.TabIndex = 277
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.tlpBatZug.SetColumnSpan(Me.Label9, 2)
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(3, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(182, 20)
        Me.Label9.TabIndex = 145
        Me.Label9.Text = "בן/בת זוג"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZugName
        '
        Me.lblZugName.AutoSize = True
        Me.lblZugName.BackColor = System.Drawing.Color.Transparent
        Me.lblZugName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblZugName.ForeColor = System.Drawing.Color.Black
        Me.lblZugName.Location = New System.Drawing.Point(41, 102)
        Me.lblZugName.Name = "lblZugName"
        Me.lblZugName.Size = New System.Drawing.Size(144, 13)
        Me.lblZugName.TabIndex = 134
        Me.lblZugName.Text = "פלוני אלמוני"
        Me.lblZugName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picZug
        '
        Me.picZug.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tlpBatZug.SetColumnSpan(Me.picZug, 2)
        Me.picZug.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picZug.Location = New System.Drawing.Point(3, 23)
        Me.picZug.Name = "picZug"
        Me.picZug.Size = New System.Drawing.Size(182, 76)
        Me.picZug.TabIndex = 133
        Me.picZug.TabStop = False
        '
        'lblZugBdate
        '
        Me.lblZugBdate.AutoSize = True
        Me.lblZugBdate.BackColor = System.Drawing.Color.Transparent
        Me.lblZugBdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblZugBdate.ForeColor = System.Drawing.Color.Black
        Me.lblZugBdate.Location = New System.Drawing.Point(41, 115)
        Me.lblZugBdate.Name = "lblZugBdate"
        Me.lblZugBdate.Size = New System.Drawing.Size(144, 23)
        Me.lblZugBdate.TabIndex = 136
        Me.lblZugBdate.Text = "00/00/0000"
        Me.lblZugBdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnZug
        '
        Me.btnZug.ForeColor = System.Drawing.Color.Black
        Me.btnZug.Location = New System.Drawing.Point(6, 105)
        Me.btnZug.Name = "btnZug"
        Me.btnZug.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tlpBatZug.SetRowSpan(Me.btnZug, 2)
        Me.btnZug.Size = New System.Drawing.Size(29, 30)
        Me.btnZug.TabIndex = 135
        Me.btnZug.Text = "+"
        Me.btnZug.UseVisualStyleBackColor = True
        '
        'tlpHorim
        '
        Me.tlpHorim.BackColor = System.Drawing.Color.SeaShell
        Me.tlpHorim.ColumnCount = 4
        Me.tlpHorim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpHorim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpHorim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpHorim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpHorim.Controls.Add(Me.lblMotherBdate, 2, 3)
        Me.tlpHorim.Controls.Add(Me.Label7, 0, 0)
        Me.tlpHorim.Controls.Add(Me.lblFatherBdate, 0, 3)
        Me.tlpHorim.Controls.Add(Me.lblMotherName, 2, 2)
        Me.tlpHorim.Controls.Add(Me.btnMother, 3, 2)
        Me.tlpHorim.Controls.Add(Me.Label52, 2, 0)
        Me.tlpHorim.Controls.Add(Me.lblFatherName, 0, 2)
        Me.tlpHorim.Controls.Add(Me.picFather, 0, 1)
        Me.tlpHorim.Controls.Add(Me.picMother, 2, 1)
        Me.tlpHorim.Controls.Add(Me.btnFather, 1, 2)
        Me.tlpHorim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpHorim.Location = New System.Drawing.Point(197, 319)
        Me.tlpHorim.Name = "tlpHorim"
        Me.tlpHorim.RowCount = 4
        Me.tlpHorim.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpHorim.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpHorim.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpHorim.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpHorim.Size = New System.Drawing.Size(379, 138)
        Me.tlpHorim.TabIndex = 276
        '
        'lblMotherBdate
        '
        Me.lblMotherBdate.AutoSize = True
        Me.lblMotherBdate.BackColor = System.Drawing.Color.Transparent
        Me.lblMotherBdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMotherBdate.ForeColor = System.Drawing.Color.Black
        Me.lblMotherBdate.Location = New System.Drawing.Point(43, 114)
        Me.lblMotherBdate.Name = "lblMotherBdate"
        Me.lblMotherBdate.Size = New System.Drawing.Size(145, 24)
        Me.lblMotherBdate.TabIndex = 147
        Me.lblMotherBdate.Text = "00/00/0000"
        Me.lblMotherBdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.tlpHorim.SetColumnSpan(Me.Label7, 2)
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(194, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(182, 20)
        Me.Label7.TabIndex = 139
        Me.Label7.Text = "אב"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFatherBdate
        '
        Me.lblFatherBdate.AutoSize = True
        Me.lblFatherBdate.BackColor = System.Drawing.Color.Transparent
        Me.lblFatherBdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFatherBdate.ForeColor = System.Drawing.Color.Black
        Me.lblFatherBdate.Location = New System.Drawing.Point(231, 114)
        Me.lblFatherBdate.Name = "lblFatherBdate"
        Me.lblFatherBdate.Size = New System.Drawing.Size(145, 24)
        Me.lblFatherBdate.TabIndex = 142
        Me.lblFatherBdate.Text = "00/00/0000"
        Me.lblFatherBdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMotherName
        '
        Me.lblMotherName.AutoSize = True
        Me.lblMotherName.BackColor = System.Drawing.Color.Transparent
        Me.lblMotherName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMotherName.ForeColor = System.Drawing.Color.Black
        Me.lblMotherName.Location = New System.Drawing.Point(43, 101)
        Me.lblMotherName.Name = "lblMotherName"
        Me.lblMotherName.Size = New System.Drawing.Size(145, 13)
        Me.lblMotherName.TabIndex = 145
        Me.lblMotherName.Text = "פלוני אלמוני"
        Me.lblMotherName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMother
        '
        Me.btnMother.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMother.ForeColor = System.Drawing.Color.Black
        Me.btnMother.Location = New System.Drawing.Point(3, 104)
        Me.btnMother.Name = "btnMother"
        Me.tlpHorim.SetRowSpan(Me.btnMother, 2)
        Me.btnMother.Size = New System.Drawing.Size(34, 31)
        Me.btnMother.TabIndex = 146
        Me.btnMother.Text = "+"
        Me.btnMother.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.tlpHorim.SetColumnSpan(Me.Label52, 2)
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(3, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(185, 20)
        Me.Label52.TabIndex = 144
        Me.Label52.Text = "אם"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFatherName
        '
        Me.lblFatherName.AutoSize = True
        Me.lblFatherName.BackColor = System.Drawing.Color.Transparent
        Me.lblFatherName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFatherName.ForeColor = System.Drawing.Color.Black
        Me.lblFatherName.Location = New System.Drawing.Point(231, 101)
        Me.lblFatherName.Name = "lblFatherName"
        Me.lblFatherName.Size = New System.Drawing.Size(145, 13)
        Me.lblFatherName.TabIndex = 140
        Me.lblFatherName.Text = "פלוני אלמוני"
        Me.lblFatherName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picFather
        '
        Me.picFather.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tlpHorim.SetColumnSpan(Me.picFather, 2)
        Me.picFather.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picFather.Location = New System.Drawing.Point(194, 23)
        Me.picFather.Name = "picFather"
        Me.picFather.Size = New System.Drawing.Size(182, 75)
        Me.picFather.TabIndex = 138
        Me.picFather.TabStop = False
        '
        'picMother
        '
        Me.picMother.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tlpHorim.SetColumnSpan(Me.picMother, 2)
        Me.picMother.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picMother.Location = New System.Drawing.Point(3, 23)
        Me.picMother.Name = "picMother"
        Me.picMother.Size = New System.Drawing.Size(185, 75)
        Me.picMother.TabIndex = 143
        Me.picMother.TabStop = False
        '
        'btnFather
        '
        Me.btnFather.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFather.ForeColor = System.Drawing.Color.Black
        Me.btnFather.Location = New System.Drawing.Point(194, 104)
        Me.btnFather.Name = "btnFather"
        Me.tlpHorim.SetRowSpan(Me.btnFather, 2)
        Me.btnFather.Size = New System.Drawing.Size(31, 31)
        Me.btnFather.TabIndex = 141
        Me.btnFather.Text = "+"
        Me.btnFather.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.tlpBdates)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(970, 583)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ימי הולדת החודש"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'tlpBdates
        '
        Me.tlpBdates.ColumnCount = 1
        Me.tlpBdates.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpBdates.Controls.Add(Me.wbrCalranixBanner, 0, 2)
        Me.tlpBdates.Controls.Add(Me.Label3, 0, 0)
        Me.tlpBdates.Controls.Add(Me.dtgHoledet, 0, 1)
        Me.tlpBdates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpBdates.Location = New System.Drawing.Point(3, 3)
        Me.tlpBdates.Name = "tlpBdates"
        Me.tlpBdates.RowCount = 3
        Me.tlpBdates.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpBdates.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 87.0!))
        Me.tlpBdates.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.tlpBdates.Size = New System.Drawing.Size(964, 577)
        Me.tlpBdates.TabIndex = 277
        '
        'wbrCalranixBanner
        '
        Me.wbrCalranixBanner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbrCalranixBanner.Location = New System.Drawing.Point(3, 506)
        Me.wbrCalranixBanner.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbrCalranixBanner.Name = "wbrCalranixBanner"
        Me.wbrCalranixBanner.ScriptErrorsSuppressed = True
        Me.wbrCalranixBanner.Size = New System.Drawing.Size(958, 68)
        Me.wbrCalranixBanner.TabIndex = 285
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(958, 13)
        Me.Label3.TabIndex = 275
        Me.Label3.Text = "ימי הולדת החודש:"
        '
        'dtgHoledet
        '
        Me.dtgHoledet.AllowUserToAddRows = False
        Me.dtgHoledet.AllowUserToDeleteRows = False
        Me.dtgHoledet.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgHoledet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgHoledet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgHoledet.Location = New System.Drawing.Point(3, 16)
        Me.dtgHoledet.Name = "dtgHoledet"
        Me.dtgHoledet.Size = New System.Drawing.Size(958, 484)
        Me.dtgHoledet.TabIndex = 276
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnEmailSave)
        Me.TabPage3.Controls.Add(Me.txtEmailUser)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.txtHodaot)
        Me.TabPage3.Controls.Add(Me.btnSiyua)
        Me.TabPage3.Controls.Add(Me.btnShidrug)
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(970, 583)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "גיבוי נתונים / שדרוג / סיוע מרחוק"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnEmailSave
        '
        Me.btnEmailSave.Location = New System.Drawing.Point(9, 30)
        Me.btnEmailSave.Name = "btnEmailSave"
        Me.btnEmailSave.Size = New System.Drawing.Size(77, 36)
        Me.btnEmailSave.TabIndex = 360
        Me.btnEmailSave.Text = "שמור"
        Me.btnEmailSave.UseVisualStyleBackColor = True
        '
        'txtEmailUser
        '
        Me.txtEmailUser.ForeColor = System.Drawing.Color.Blue
        Me.txtEmailUser.Location = New System.Drawing.Point(92, 46)
        Me.txtEmailUser.Name = "txtEmailUser"
        Me.txtEmailUser.Size = New System.Drawing.Size(354, 20)
        Me.txtEmailUser.TabIndex = 359
        Me.txtEmailUser.Text = "meamil@server.com"
        Me.txtEmailUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(92, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(357, 13)
        Me.Label10.TabIndex = 358
        Me.Label10.Text = "הקלד ושמור את כתובת האי-מייל שלך כדי לקבל עדכונים על התוכנה"
        '
        'txtHodaot
        '
        Me.txtHodaot.BackColor = System.Drawing.Color.Gainsboro
        Me.txtHodaot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txtHodaot.ForeColor = System.Drawing.Color.Black
        Me.txtHodaot.Location = New System.Drawing.Point(508, 199)
        Me.txtHodaot.Multiline = True
        Me.txtHodaot.Name = "txtHodaot"
        Me.txtHodaot.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtHodaot.Size = New System.Drawing.Size(445, 135)
        Me.txtHodaot.TabIndex = 357
        '
        'btnSiyua
        '
        Me.btnSiyua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSiyua.Location = New System.Drawing.Point(513, 394)
        Me.btnSiyua.Name = "btnSiyua"
        Me.btnSiyua.Size = New System.Drawing.Size(457, 43)
        Me.btnSiyua.TabIndex = 356
        Me.btnSiyua.Text = "הפעל סיוע מרחוק"
        Me.btnSiyua.UseVisualStyleBackColor = True
        '
        'btnShidrug
        '
        Me.btnShidrug.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnShidrug.ForeColor = System.Drawing.Color.Red
        Me.btnShidrug.Location = New System.Drawing.Point(508, 340)
        Me.btnShidrug.Name = "btnShidrug"
        Me.btnShidrug.Size = New System.Drawing.Size(445, 40)
        Me.btnShidrug.TabIndex = 355
        Me.btnShidrug.Text = "16.01.01.0"
        Me.btnShidrug.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Gainsboro
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.Controls.Add(Me.btnDirectoryChoose, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDirectoryDestination, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnGibuy, 1, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(505, 30)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(459, 115)
        Me.TableLayoutPanel1.TabIndex = 354
        '
        'btnDirectoryChoose
        '
        Me.btnDirectoryChoose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDirectoryChoose.Location = New System.Drawing.Point(3, 3)
        Me.btnDirectoryChoose.Name = "btnDirectoryChoose"
        Me.btnDirectoryChoose.Size = New System.Drawing.Size(341, 28)
        Me.btnDirectoryChoose.TabIndex = 351
        Me.btnDirectoryChoose.Text = "לחץ כאן לבחירת תיקיית יעד לביצוע הגיבוי"
        Me.btnDirectoryChoose.UseVisualStyleBackColor = True
        '
        'txtDirectoryDestination
        '
        Me.txtDirectoryDestination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDirectoryDestination.Location = New System.Drawing.Point(3, 37)
        Me.txtDirectoryDestination.Name = "txtDirectoryDestination"
        Me.txtDirectoryDestination.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDirectoryDestination.Size = New System.Drawing.Size(341, 20)
        Me.txtDirectoryDestination.TabIndex = 350
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(350, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 26)
        Me.Label8.TabIndex = 353
        Me.Label8.Text = "תיקיית יעד לגיבוי:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnGibuy
        '
        Me.btnGibuy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnGibuy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGibuy.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGibuy.Location = New System.Drawing.Point(3, 63)
        Me.btnGibuy.Name = "btnGibuy"
        Me.btnGibuy.Size = New System.Drawing.Size(341, 49)
        Me.btnGibuy.TabIndex = 352
        Me.btnGibuy.Text = "לחץ כאן לביצוע הגיבוי"
        Me.btnGibuy.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.wbrSeretGuide)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(970, 583)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "סרטוני הדרכה"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'wbrSeretGuide
        '
        Me.wbrSeretGuide.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbrSeretGuide.Location = New System.Drawing.Point(3, 3)
        Me.wbrSeretGuide.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbrSeretGuide.Name = "wbrSeretGuide"
        Me.wbrSeretGuide.ScriptErrorsSuppressed = True
        Me.wbrSeretGuide.Size = New System.Drawing.Size(964, 577)
        Me.wbrSeretGuide.TabIndex = 286
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.wbrCalranix)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(970, 583)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "סטודיו גפן"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'wbrCalranix
        '
        Me.wbrCalranix.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbrCalranix.Location = New System.Drawing.Point(3, 3)
        Me.wbrCalranix.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbrCalranix.Name = "wbrCalranix"
        Me.wbrCalranix.ScriptErrorsSuppressed = True
        Me.wbrCalranix.Size = New System.Drawing.Size(964, 577)
        Me.wbrCalranix.TabIndex = 287
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.wbrPirsomet)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(970, 583)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "פרסומת"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'wbrPirsomet
        '
        Me.wbrPirsomet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbrPirsomet.Location = New System.Drawing.Point(3, 3)
        Me.wbrPirsomet.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbrPirsomet.Name = "wbrPirsomet"
        Me.wbrPirsomet.ScriptErrorsSuppressed = True
        Me.wbrPirsomet.Size = New System.Drawing.Size(964, 577)
        Me.wbrPirsomet.TabIndex = 288
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.wbrContact)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(970, 583)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "צור קשר"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'wbrContact
        '
        Me.wbrContact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbrContact.Location = New System.Drawing.Point(3, 3)
        Me.wbrContact.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbrContact.Name = "wbrContact"
        Me.wbrContact.ScriptErrorsSuppressed = True
        Me.wbrContact.Size = New System.Drawing.Size(964, 577)
        Me.wbrContact.TabIndex = 289
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain.SetColumnSpan(Me.Label2, 2)
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Narkisim", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(978, 34)
        Me.Label2.TabIndex = 186
        Me.Label2.Text = "שורשים - תוכנה חינם לבניית אילן היוחסין שלך"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmRashi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.ClientSize = New System.Drawing.Size(984, 662)
        Me.Controls.Add(Me.tlpMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRashi"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "שורשים"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        Me.tabMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.tlpAll.ResumeLayout(False)
        Me.tlpList.ResumeLayout(False)
        Me.tlpList.PerformLayout()
        CType(Me.dtgManuyList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAchim.ResumeLayout(False)
        Me.tlpAchim.PerformLayout()
        CType(Me.picAch10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAch8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpPratim.ResumeLayout(False)
        Me.tlpPratim.PerformLayout()
        Me.tlpYeladim.ResumeLayout(False)
        Me.tlpYeladim.PerformLayout()
        CType(Me.picYeled10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYeled7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpTmunot.ResumeLayout(False)
        CType(Me.pic5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpBatZug.ResumeLayout(False)
        Me.tlpBatZug.PerformLayout()
        CType(Me.picZug, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpHorim.ResumeLayout(False)
        Me.tlpHorim.PerformLayout()
        CType(Me.picFather, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMother, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.tlpBdates.ResumeLayout(False)
        Me.tlpBdates.PerformLayout()
        CType(Me.dtgHoledet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
