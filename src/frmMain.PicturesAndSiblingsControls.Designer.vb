Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnPic8 As System.Windows.Forms.Button
    Friend WithEvents btnPic7 As System.Windows.Forms.Button
    Friend WithEvents btnPic6 As System.Windows.Forms.Button
    Friend WithEvents btnPic5 As System.Windows.Forms.Button
    Friend WithEvents btnPic4 As System.Windows.Forms.Button
    Friend WithEvents btnPic3 As System.Windows.Forms.Button
    Friend WithEvents btnPic2 As System.Windows.Forms.Button
    Friend WithEvents btnPic1 As System.Windows.Forms.Button
    Friend WithEvents btnPicMain As System.Windows.Forms.Button
    Friend WithEvents pic10 As System.Windows.Forms.PictureBox
    Friend WithEvents pic8 As System.Windows.Forms.PictureBox
    Friend WithEvents pic6 As System.Windows.Forms.PictureBox
    Friend WithEvents pic4 As System.Windows.Forms.PictureBox
    Friend WithEvents pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents pic9 As System.Windows.Forms.PictureBox
    Friend WithEvents pic7 As System.Windows.Forms.PictureBox
    Friend WithEvents pic5 As System.Windows.Forms.PictureBox
    Friend WithEvents pic3 As System.Windows.Forms.PictureBox
    Friend WithEvents pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents picMain As System.Windows.Forms.PictureBox
    Friend WithEvents btnBat As System.Windows.Forms.Button
    Friend WithEvents btnBen As System.Windows.Forms.Button
    Friend WithEvents lblYeled1 As System.Windows.Forms.Label
    Friend WithEvents picYeled1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblYeled2 As System.Windows.Forms.Label
    Friend WithEvents picYeled2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents grpBrothersSisters As System.Windows.Forms.GroupBox
    Friend WithEvents btnAchot As System.Windows.Forms.Button
    Friend WithEvents btnAch As System.Windows.Forms.Button
    Friend WithEvents lblBdateYeled1 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled10 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled8 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled6 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled4 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled2 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled9 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled7 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled5 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled3 As System.Windows.Forms.Label
    Friend WithEvents lblBdateAch10 As System.Windows.Forms.Label
    Friend WithEvents lblBdateAch9 As System.Windows.Forms.Label
    Friend WithEvents lblBdateAch8 As System.Windows.Forms.Label
    Friend WithEvents lblBdateAch7 As System.Windows.Forms.Label
    Friend WithEvents lblBdateAch6 As System.Windows.Forms.Label
    Friend WithEvents lblAch6 As System.Windows.Forms.Label
    Friend WithEvents picAch6 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAch7 As System.Windows.Forms.Label
    Friend WithEvents picAch7 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAch8 As System.Windows.Forms.Label
    Friend WithEvents picAch8 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAch9 As System.Windows.Forms.Label

End Class
