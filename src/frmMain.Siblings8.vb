' Fills eight numbered display slots, each from its own id field AchManId1 to AchManId8, in fixed
' order from 1 to 8. For each slot the method reads a tblMan row to set a name label and a date
' label, then reads the tblPics row of type Main and loads that file into the slot's picture box.
' All sixteen queries share the form-level connection con, dataset ds, adapter da, string sql and
' counter MaxRows, so every query repeats the same cycle of open, clear, fill, read and close. An
' exception in any query ends the method and leaves the later slots untouched.
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The eight slot blocks are identical apart from the id field and control names, so a change
    ''' to one block has to be copied into the other seven to keep the slots consistent.
    ''' </summary>
    Private Sub achPratimTmunot8()
        '------------ 1 ---------------------------------------------
        con.Open()
        ' DataSet.Clear empties the rows of every table but keeps the tables themselves, so the
        ' Fill below starts from zero rows; without it, rows from the previous slot would remain
        ' in achDetails and achPicture, and the picture read at Rows(0) would show the earlier
        ' slot's file.
        ds.Clear()
        ' The id is concatenated unquoted, so AchManId1 must render as a numeric literal for the
        ' WHERE clause to parse.
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId1
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        ' With one matching row Count is 1 and MaxRows becomes 0, the index of the last row; with
        ' no match MaxRows is -1 and the Rows lookup below throws.
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows -= 1
        ' Columns are read by position from SELECT *, so items 1 and 2 joined by one space, and
        ' item 4 below, depend on the column order of tblMan.
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch1.Visible = True
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        ' Closing returns the shared connection to the closed state that the next Open needs.
        con.Close()
        'person main pic
        con.Open()
        ds.Clear()
        ' Only rows whose PicType is exactly Main are returned; the id is concatenated the same
        ' way as for tblMan.
        sql = "SELECT * FROM tblPics " & _
                                   "WHERE (ManId = " & AchManId1 & ") " & _
                                   "AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows -= 1
        ' The first returned row is used, and its item 4 is taken as a file name under the pics
        ' folder beside App_Path(); for a stored name a.jpg the path becomes App_Path() &
        ' "\pics\a.jpg". With no Main row, Rows(0) throws before the picture box is touched.
        picAch1.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        ' Zoom scales the image to fit the box while keeping its aspect ratio.
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        picAch1.Visible = True
        ' The slot is complete only here; both of its queries have run and the connection is
        ' closed for the next slot.
        con.Close()

        '------------ 2 ------------------------------------------
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId2
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows -= 1
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch2.Visible = True
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        'person main pic
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics " & _
                                   "WHERE (ManId = " & AchManId2 & ") " & _
                                   "AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows -= 1
        picAch2.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        con.Close()

        '------------ 3 ------------------------------------------
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId3
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows -= 1
        lblAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch3.Visible = True
        lblBdateAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        'person main pic
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics " & _
                                   "WHERE (ManId = " & AchManId3 & ") " & _
                                   "AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows -= 1
        picAch3.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch3.SizeMode = PictureBoxSizeMode.Zoom
        picAch3.Visible = True
        con.Close()

        '------------ 4 ------------------------------------------
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId4
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows -= 1
        lblAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch4.Visible = True
        lblBdateAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        'person main pic
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics " & _
                                   "WHERE (ManId = " & AchManId4 & ") " & _
                                   "AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows -= 1
        picAch4.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch4.SizeMode = PictureBoxSizeMode.Zoom
        picAch4.Visible = True
        con.Close()

        '------------ 5 ------------------------------------------
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId5
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows -= 1
        lblAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch5.Visible = True
        lblBdateAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        'person main pic
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics " & _
                                   "WHERE (ManId = " & AchManId5 & ") " & _
                                   "AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows -= 1
        picAch5.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch5.SizeMode = PictureBoxSizeMode.Zoom
        picAch5.Visible = True
        con.Close()

        '------------ 6 ------------------------------------------
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId6
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows -= 1
        lblAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch6.Visible = True
        lblBdateAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        'person main pic
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics " & _
                                   "WHERE (ManId = " & AchManId6 & ") " & _
                                   "AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows -= 1
        picAch6.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch6.SizeMode = PictureBoxSizeMode.Zoom
        picAch6.Visible = True
        con.Close()

        '------------ 7 ------------------------------------------
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId7
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows -= 1
        lblAch7.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch7.Visible = True
        lblBdateAch7.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        'person main pic
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics " & _
                                   "WHERE (ManId = " & AchManId7 & ") " & _
                                   "AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows -= 1
        picAch7.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch7.SizeMode = PictureBoxSizeMode.Zoom
        picAch7.Visible = True
        con.Close()

        '------------ 8 ------------------------------------------
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId8
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows -= 1
        lblAch8.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch8.Visible = True
        lblBdateAch8.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        'person main pic
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics " & _
                                   "WHERE (ManId = " & AchManId8 & ") " & _
                                   "AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows -= 1
        ' The box is made visible only after Load returns, so a load that throws leaves picAch8
        ' with its previous visibility.
        picAch8.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch8.SizeMode = PictureBoxSizeMode.Zoom
        picAch8.Visible = True
        ' On a normal return con is left closed, in the same state each block expects before its
        ' Open.
        con.Close()
    End Sub
End Class
