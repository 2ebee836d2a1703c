Partial Class frmRashi
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblFatherName As System.Windows.Forms.Label
    Friend WithEvents picFather As System.Windows.Forms.PictureBox
    Friend WithEvents picMother As System.Windows.Forms.PictureBox
    Friend WithEvents btnFather As System.Windows.Forms.Button
    Friend WithEvents tlpBatZug As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblZugName As System.Windows.Forms.Label
    Friend WithEvents picZug As System.Windows.Forms.PictureBox
    Friend WithEvents lblZugBdate As System.Windows.Forms.Label
    Friend WithEvents btnZug As System.Windows.Forms.Button
    Friend WithEvents tlpYeladim As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblBdateYeled1 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled3 As System.Windows.Forms.Label
    Friend WithEvents lblYeled1 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled7 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled9 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled2 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled4 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled8 As System.Windows.Forms.Label
    Friend WithEvents lblYeled3 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled10 As System.Windows.Forms.Label
    Friend WithEvents picYeled10 As System.Windows.Forms.PictureBox
    Friend WithEvents picYeled4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblYeled8 As System.Windows.Forms.Label
    Friend WithEvents picYeled8 As System.Windows.Forms.PictureBox
    Friend WithEvents picYeled3 As System.Windows.Forms.PictureBox
    Friend WithEvents picYeled1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnBen As System.Windows.Forms.Button
    Friend WithEvents btnBat As System.Windows.Forms.Button
    Friend WithEvents lblYeled10 As System.Windows.Forms.Label
    Friend WithEvents picYeled2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblYeled2 As System.Windows.Forms.Label
    Friend WithEvents picYeled9 As System.Windows.Forms.PictureBox
    Friend WithEvents lblYeled9 As System.Windows.Forms.Label
    Friend WithEvents picYeled5 As System.Windows.Forms.PictureBox
    Friend WithEvents lblYeled5 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled5 As System.Windows.Forms.Label
    Friend WithEvents picYeled6 As System.Windows.Forms.PictureBox
    Friend WithEvents lblYeled6 As System.Windows.Forms.Label
    Friend WithEvents lblBdateYeled6 As System.Windows.Forms.Label
    Friend WithEvents picYeled7 As System.Windows.Forms.PictureBox
    Friend WithEvents lblYeled7 As System.Windows.Forms.Label
    Friend WithEvents lblYeled4 As System.Windows.Forms.Label
    Friend WithEvents tlpAchim As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblBdateAch10 As System.Windows.Forms.Label
    Friend WithEvents lblAch10 As System.Windows.Forms.Label
    Friend WithEvents lblBdateAch9 As System.Windows.Forms.Label
    Friend WithEvents picAch10 As System.Windows.Forms.PictureBox
    Friend WithEvents btnAchot As System.Windows.Forms.Button
    Friend WithEvents lblAch9 As System.Windows.Forms.Label
    Friend WithEvents lblBdateAch8 As System.Windows.Forms.Label
    Friend WithEvents picAch9 As System.Windows.Forms.PictureBox

End Class
