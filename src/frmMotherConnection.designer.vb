<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMotherConnection
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMotherConnection))
        Me.lblAge = New System.Windows.Forms.Label
        Me.lblMin = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblBdate = New System.Windows.Forms.Label
        Me.lblNameToConnect = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnBitul = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lstMan = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'lblAge
        '
        Me.lblAge.AutoSize = True
        Me.lblAge.ForeColor = System.Drawing.Color.Gold
        Me.lblAge.Location = New System.Drawing.Point(389, 165)
        Me.lblAge.Name = "lblAge"
        Me.lblAge.Size = New System.Drawing.Size(13, 13)
        Me.lblAge.TabIndex = 54
        Me.lblAge.Text = "0"
        Me.lblAge.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMin
        '
        Me.lblMin.AutoSize = True
        Me.lblMin.ForeColor = System.Drawing.Color.Gold
        Me.lblMin.Location = New System.Drawing.Point(389, 119)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(25, 13)
        Me.lblMin.TabIndex = 53
        Me.lblMin.Text = "זכר"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(332, 165)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "גיל:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(333, 119)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "מין:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(288, 141)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 13)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "תאריך לידה:"
        '
        'lblBdate
        '
        Me.lblBdate.AutoSize = True
        Me.lblBdate.ForeColor = System.Drawing.Color.Gold
        Me.lblBdate.Location = New System.Drawing.Point(389, 141)
        Me.lblBdate.Name = "lblBdate"
        Me.lblBdate.Size = New System.Drawing.Size(65, 13)
        Me.lblBdate.TabIndex = 49
        Me.lblBdate.Text = "00/00/0000"
        Me.lblBdate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblNameToConnect
        '
        Me.lblNameToConnect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNameToConnect.AutoSize = True
        Me.lblNameToConnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblNameToConnect.ForeColor = System.Drawing.Color.PeachPuff
        Me.lblNameToConnect.Location = New System.Drawing.Point(300, 49)
        Me.lblNameToConnect.Name = "lblNameToConnect"
        Me.lblNameToConnect.Size = New System.Drawing.Size(103, 20)
        Me.lblNameToConnect.TabIndex = 48
        Me.lblNameToConnect.Text = "פלוני אלמוני"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(263, 272)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(130, 41)
        Me.btnSave.TabIndex = 47
        Me.btnSave.Text = "שמור"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnBitul
        '
        Me.btnBitul.Location = New System.Drawing.Point(420, 286)
        Me.btnBitul.Name = "btnBitul"
        Me.btnBitul.Size = New System.Drawing.Size(66, 27)
        Me.btnBitul.TabIndex = 46
        Me.btnBitul.Text = "ביטול"
        Me.btnBitul.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(33, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 13)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "בחר שם אם מהרשימה:"
        '
        'lstMan
        '
        Me.lstMan.BackColor = System.Drawing.Color.Tomato
        Me.lstMan.FormattingEnabled = True
        Me.lstMan.Location = New System.Drawing.Point(36, 49)
        Me.lstMan.Name = "lstMan"
        Me.lstMan.Size = New System.Drawing.Size(198, 264)
        Me.lstMan.TabIndex = 44
        '
        'frmMotherConnection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Sienna
        Me.ClientSize = New System.Drawing.Size(505, 364)
        Me.Controls.Add(Me.lblAge)
        Me.Controls.Add(Me.lblMin)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblBdate)
        Me.Controls.Add(Me.lblNameToConnect)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnBitul)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstMan)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMotherConnection"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "יצירת קשר אם"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAge As System.Windows.Forms.Label
    Friend WithEvents lblMin As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblBdate As System.Windows.Forms.Label
    Friend WithEvents lblNameToConnect As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnBitul As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstMan As System.Windows.Forms.ListBox
End Class
