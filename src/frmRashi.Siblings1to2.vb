' Shows the people linked to the current ManId by tblConnections rows of type 'Ach' or 'Achot' in
' ten fixed slots, each made of a picture box, a name label and a lblBdateAch label. AchimCheck
' counts the linked rows and makes the first N slots visible. It copies each linked ManId into
' AchManId1 to AchManId10 and calls the fill method numbered N, which reads tblMan and tblPics for
' each slot. All methods share one connection con, one DataSet ds, one adapter da, the sql string
' and the MaxRows counter, so each query step opens con, clears ds, fills and closes before the
' next step begins.
Imports System.Data.OleDb
Partial Public Class frmRashi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ShowDialog blocks until frmAchotConnection closes, so AdkenList runs only after the dialog
    ''' is done, never while it is still open.
    ''' </summary>
    Private Sub btnAchot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAchot.Click
        frmAchotConnection.ShowDialog()
        AdkenList()
    End Sub
    ''' <summary>
    ''' Rebuilds all ten slots from the current tblConnections rows, choosing one Case per row
    ''' count, so calling it again after a change redraws every slot from scratch.
    ''' </summary>
    Private Sub AchimCheck()
        con.Open()
        ' Clear empties the rows of every table in the shared ds. Fill adds rows to an existing
        ' table, so without this step rows left in "yeladimCheck" by an earlier call would be
        ' added to the count.
        ds.Clear()
        ' ManId is joined in as literal text. For example, ManId 17 gives "WHERE (ManId = 17) AND
        ' ((ConType = 'Ach') OR (ConType = 'Achot'))". Both types fill the same ten slots, in the
        ' order the rows come back.
        sql = "SELECT * FROM tblConnections WHERE (ManId = " & ManId & ") AND ((ConType = 'Ach') OR (ConType = 'Achot'))"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "yeladimCheck")
        ' Select Case reads MaxRows once, so the fill methods that reassign MaxRows later do not
        ' change which branch runs. A count above 10 matches no Case: the slots stay as they were
        ' and only the Close after End Select runs.
        MaxRows = ds.Tables("yeladimCheck").Rows.Count
        Select Case MaxRows
            ' With no rows, both buttons stay visible, every slot is hidden, and lblAch5 alone
            ' shows a fixed message. con is still open in this branch and is closed by the line
            ' after End Select.
            Case 0
                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = False
                lblAch1.Visible = False
                lblBdateAch1.Visible = False
                picAch2.Visible = False
                lblAch2.Visible = False
                lblBdateAch2.Visible = False
                picAch3.Visible = False
                lblAch3.Visible = False
                lblBdateAch3.Visible = False
                picAch4.Visible = False
                lblAch4.Visible = False
                lblBdateAch4.Visible = False
                picAch5.Visible = False
                lblAch5.Visible = True
                lblAch5.Text = "לא הוגדרו אחים/אחיות"
                lblBdateAch5.Visible = False
                picAch6.Visible = False
                lblAch6.Visible = False
                lblBdateAch6.Visible = False
                picAch7.Visible = False
                lblAch7.Visible = False
                lblBdateAch7.Visible = False
                picAch8.Visible = False
                lblAch8.Visible = False
                lblBdateAch8.Visible = False
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False
            ' Cases 1 to 9 follow one pattern: show both buttons and the first N picture boxes and
            ' name labels, copy column 3 of row K-1 into AchManIdK, close con, call the fill
            ' method numbered N, then hide slots N+1 to 10. The lblBdateAch labels of the shown
            ' slots are made visible by the fill method, not here.
            Case 1
                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                ' Column 3 of the tblConnections row is the value the fill method looks up as
                ' ManId in tblMan and tblPics. It must be copied out before that call, because the
                ' fill method clears ds and the "yeladimCheck" rows are gone afterwards.
                AchManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                ' The fill methods call con.Open themselves, and OleDbConnection.Open throws when
                ' the connection is already open, so con has to be closed before each call.
                con.Close()
                AchPratimTmunot1()
                picAch2.Visible = False
                lblAch2.Visible = False
                lblBdateAch2.Visible = False
                picAch3.Visible = False
                lblAch3.Visible = False
                lblBdateAch3.Visible = False
                picAch4.Visible = False
                lblAch4.Visible = False
                lblBdateAch4.Visible = False
                picAch5.Visible = False
                lblAch5.Visible = False
                lblAch5.Text = False
                lblBdateAch5.Visible = False
                picAch6.Visible = False
                lblAch6.Visible = False
                lblBdateAch6.Visible = False
                picAch7.Visible = False
                lblAch7.Visible = False
                lblBdateAch7.Visible = False
                picAch8.Visible = False
                lblAch8.Visible = False
                lblBdateAch8.Visible = False
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False
            ' Two rows: AchPratimTmunot2 fills slots 1 and 2 in one call, reading AchManId1 and
            ' AchManId2, which must both be set first.
            Case 2
                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                con.Close()
                AchPratimTmunot2()
                picAch3.Visible = False
                lblAch3.Visible = False
                lblBdateAch3.Visible = False
                picAch4.Visible = False
                lblAch4.Visible = False
                lblBdateAch4.Visible = False
                picAch5.Visible = False
                lblAch5.Visible = False
                lblAch5.Text = False
                lblBdateAch5.Visible = False
                picAch6.Visible = False
                lblAch6.Visible = False
                lblBdateAch6.Visible = False
                picAch7.Visible = False
                lblAch7.Visible = False
                lblBdateAch7.Visible = False
                picAch8.Visible = False
                lblAch8.Visible = False
                lblBdateAch8.Visible = False
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False
            ' Three rows: same steps with AchManId1 to AchManId3, and slots 4 to 10 are hidden
            ' afterwards.
            Case 3
                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                picAch3.Visible = True
                lblAch3.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                AchManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                con.Close()
                AchPratimTmunot3()
                picAch4.Visible = False
                lblAch4.Visible = False
                lblBdateAch4.Visible = False
                picAch5.Visible = False
                lblAch5.Visible = False
                lblAch5.Text = False
                lblBdateAch5.Visible = False
                picAch6.Visible = False
                lblAch6.Visible = False
                lblBdateAch6.Visible = False
                picAch7.Visible = False
                lblAch7.Visible = False
                lblBdateAch7.Visible = False
                picAch8.Visible = False
                lblAch8.Visible = False
                lblBdateAch8.Visible = False
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False
            Case 4
                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                picAch3.Visible = True
                lblAch3.Visible = True
                picAch4.Visible = True
                lblAch4.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                AchManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                AchManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                con.Close()
                achPratimTmunot4()
                picAch5.Visible = False
                lblAch5.Visible = False
                lblAch5.Text = False
                lblBdateAch5.Visible = False
                picAch6.Visible = False
                lblAch6.Visible = False
                lblBdateAch6.Visible = False
                picAch7.Visible = False
                lblAch7.Visible = False
                lblBdateAch7.Visible = False
                picAch8.Visible = False
                lblAch8.Visible = False
                lblBdateAch8.Visible = False
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False
            Case 5
                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                picAch3.Visible = True
                lblAch3.Visible = True
                picAch4.Visible = True
                lblAch4.Visible = True
                picAch5.Visible = True
                lblAch5.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                AchManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                AchManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                AchManId5 = ds.Tables("yeladimCheck").Rows(4).Item(3)
                con.Close()

                achPratimTmunot5()
                picAch6.Visible = False
                lblAch6.Visible = False
                lblBdateAch6.Visible = False
                picAch7.Visible = False
                lblAch7.Visible = False
                lblBdateAch7.Visible = False
                picAch8.Visible = False
                lblAch8.Visible = False
                lblBdateAch8.Visible = False
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False
            Case 6
                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                picAch3.Visible = True
                lblAch3.Visible = True
                picAch4.Visible = True
                lblAch4.Visible = True
                picAch5.Visible = True
                lblAch5.Visible = True
                picAch6.Visible = True
                lblAch6.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                AchManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                AchManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                AchManId5 = ds.Tables("yeladimCheck").Rows(4).Item(3)
                AchManId6 = ds.Tables("yeladimCheck").Rows(5).Item(3)
                con.Close()
                achPratimTmunot6()
                picAch7.Visible = False
                lblAch7.Visible = False
                lblBdateAch7.Visible = False
                picAch8.Visible = False
                lblAch8.Visible = False
                lblBdateAch8.Visible = False
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False
            Case 7
                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                picAch3.Visible = True
                lblAch3.Visible = True
                picAch4.Visible = True
                lblAch4.Visible = True
                picAch5.Visible = True
                lblAch5.Visible = True
                picAch6.Visible = True
                lblAch6.Visible = True
                picAch7.Visible = True
                lblAch7.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                AchManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                AchManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                AchManId5 = ds.Tables("yeladimCheck").Rows(4).Item(3)
                AchManId6 = ds.Tables("yeladimCheck").Rows(5).Item(3)
                AchManId7 = ds.Tables("yeladimCheck").Rows(6).Item(3)
                con.Close()
                achPratimTmunot7()
                picAch8.Visible = False
                lblAch8.Visible = False
                lblBdateAch8.Visible = False
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False
            Case 8
                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                picAch3.Visible = True
                lblAch3.Visible = True
                picAch4.Visible = True
                lblAch4.Visible = True
                picAch5.Visible = True
                lblAch5.Visible = True
                picAch6.Visible = True
                lblAch6.Visible = True
                picAch7.Visible = True
                lblAch7.Visible = True
                picAch8.Visible = True
                lblAch8.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                AchManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                AchManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                AchManId5 = ds.Tables("yeladimCheck").Rows(4).Item(3)
                AchManId6 = ds.Tables("yeladimCheck").Rows(5).Item(3)
                AchManId7 = ds.Tables("yeladimCheck").Rows(6).Item(3)
                AchManId8 = ds.Tables("yeladimCheck").Rows(7).Item(3)
                con.Close()
                achPratimTmunot8()
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False
            Case 9
                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                picAch3.Visible = True
                lblAch3.Visible = True
                picAch4.Visible = True
                lblAch4.Visible = True
                picAch5.Visible = True
                lblAch5.Visible = True
                picAch6.Visible = True
                lblAch6.Visible = True
                picAch7.Visible = True
                lblAch7.Visible = True
                picAch8.Visible = True
                lblAch8.Visible = True
                picAch9.Visible = True
                lblAch9.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                AchManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                AchManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                AchManId5 = ds.Tables("yeladimCheck").Rows(4).Item(3)
                AchManId6 = ds.Tables("yeladimCheck").Rows(5).Item(3)
                AchManId7 = ds.Tables("yeladimCheck").Rows(6).Item(3)
                AchManId8 = ds.Tables("yeladimCheck").Rows(7).Item(3)
                AchManId9 = ds.Tables("yeladimCheck").Rows(8).Item(3)
                con.Close()
                achPratimTmunot9()
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False
            ' With ten rows every slot is taken, and this is the only case that hides btnAch and
            ' btnAchot. There is no eleventh slot for another entry.
            Case 10
                btnAch.Visible = False
                btnAchot.Visible = False
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                picAch3.Visible = True
                lblAch3.Visible = True
                picAch4.Visible = True
                lblAch4.Visible = True
                picAch5.Visible = True
                lblAch5.Visible = True
                picAch6.Visible = True
                lblAch6.Visible = True
                picAch7.Visible = True
                lblAch7.Visible = True
                picAch8.Visible = True
                lblAch8.Visible = True
                picAch9.Visible = True
                lblAch9.Visible = True
                picAch10.Visible = True
                lblAch10.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                AchManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                AchManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                AchManId5 = ds.Tables("yeladimCheck").Rows(4).Item(3)
                AchManId6 = ds.Tables("yeladimCheck").Rows(5).Item(3)
                AchManId7 = ds.Tables("yeladimCheck").Rows(6).Item(3)
                AchManId8 = ds.Tables("yeladimCheck").Rows(7).Item(3)
                AchManId9 = ds.Tables("yeladimCheck").Rows(8).Item(3)
                AchManId10 = ds.Tables("yeladimCheck").Rows(9).Item(3)
                con.Close()
                achPratimTmunot10()
        End Select
        ' In case 0 and for counts above 10, con is closed here. In cases 1 to 10 the fill method
        ' has already closed it, and Close on a closed OleDbConnection does nothing.
        con.Close()
    End Sub 'Achimcheck
    ''' <summary>
    ''' Fills slot 1 from AchManId1 in two passes on the shared con and ds. The first pass puts the
    ''' name and lblBdateAch1 text from tblMan, the second loads the picture from tblPics.
    ''' AchimCheck must set AchManId1 and close con before calling it.
    ''' </summary>
    Private Sub AchPratimTmunot1()
        con.Open()
        ds.Clear()

        'DETAILS SECTION
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId1
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        ' MaxRows becomes the index of the last returned row. One matching row gives 1 - 1 = 0.
        ' With no matching tblMan row the index is -1, and Rows(-1) throws on the next line.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Columns 1 and 2 are joined with one space. For column 1 "A" and column 2 "B", the label
        ' reads "A B". Column 4 goes into lblBdateAch1 as text.
        lblAch1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateAch1.Visible = True
        lblBdateAch1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        'PICTURE SECTION
        con.Open()
        ' This clears "YeledDetails" as well, so after this point the person's name and column 4
        ' survive only in the label texts.
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId1 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Column 4 is a file name relative to the pics folder. For example, "x.jpg" loads
        ' App_Path() & "/Pics/x.jpg". Rows(0) takes the first 'Main' row, and with no such row
        ' this line throws.
        picAch1.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        ' Zoom scales the loaded image to fit the box while keeping its proportions, so pictures
        ' of any size fit the fixed slot.
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        ' picAch1 is set visible here too, so the slot shows even when this method runs without
        ' AchimCheck having shown it first.
        picAch1.Visible = True
        con.Close()
    End Sub
    ''' <summary>
    ''' Fills slots 1 and 2 with the same two passes as AchPratimTmunot1. The first run uses
    ''' AchManId1 with picAch1, lblAch1 and lblBdateAch1, the second uses AchManId2 with the slot-2
    ''' controls. Both runs reuse the table names "achDetails" and "achPicture", so each fill
    ''' depends on the ds.Clear just before it.
    ''' </summary>
    Private Sub AchPratimTmunot2()
        con.Open()
        ds.Clear()

        'DETAILS SECTION
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId1
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Same steps as for slot 1: columns 1 and 2 joined by a space become the name, and column
        ' 4 becomes the lblBdateAch1 text. A missing tblMan row makes the index -1 and throws.
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch1.Visible = True
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        'PICTURE SECTION
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId1 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Rows(0) is the first 'Main' picture row for AchManId1. With no such row this throws, and
        ' slot 2 is never filled.
        picAch1.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        picAch1.Visible = True
        con.Close()


        ' The second run starts here and repeats the slot-1 steps with AchManId2, writing to
        ' lblAch2, lblBdateAch2 and picAch2.
        con.Open()
        ds.Clear()

        'DETAILS SECTION
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId2
        da = New OleDbDataAdapter(sql, con)
        ' The new rows go into the "achDetails" table that the slot-1 run emptied with ds.Clear
        ' above. If that clear were left out, MaxRows would count two rows and give index 1, which
        ' still lands on the new last row.
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch2.Visible = True
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        'PICTURE SECTION
        con.Open()
        ' Clearing here matters most. Without it, "achPicture" would still hold AchManId1's row
        ' first, and Rows(0) below would load slot 1's picture into picAch2.
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId2 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Loads the file named in column 4 of the first 'Main' row for AchManId2, from the same
        ' pics folder under App_Path() as slot 1.
        picAch2.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        ' con is left closed on return, so AchimCheck's final Close and any later method can run
        ' Open again.
        con.Close()
    End Sub

End Class
