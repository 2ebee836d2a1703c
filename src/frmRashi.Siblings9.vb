' Fills nine fixed display slots on the form, one for each id held in AchManId1 through AchManId9,
' in that order. For each id it runs two queries through the shared con, ds, da and sql members. A
' tblMan lookup sets the slot's name label and date label, then a tblPics lookup for the 'Main'
' picture loads the slot's picture box from the Pics folder under App_Path(). The connection is
' opened and closed around every query, so it must be closed when the method is entered, because
' opening an already open OleDb connection throws. Every slot is filled with no condition, so no
' id is skipped.
Imports MySql.Data.MySqlClient
Partial Public Class frmRashi
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each id must match at least one tblMan row and at least one 'Main' tblPics row. With zero
    ''' rows the row indexing below throws, and the slots after it stay unfilled.
    ''' </summary>
    Private Sub achPratimTmunot9()
        con.Open()
        ' Clear empties every table in the DataSet, both achDetails and achPicture. Fill appends
        ' to a table that already exists, so without this the picture lookup at Rows(0) would
        ' still return the previous slot's row.
        ds.Clear()
        ' The id is concatenated straight into the SQL text with no quotes, so it is read as a
        ' numeric literal.
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId1
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        ' MaxRows becomes the index of the last row: one match gives Count 1 and index 0. If
        ' several rows share the id, the last one filled wins.
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Columns 1 and 2 are joined with a single space, so values "A" and "B" give "A B".
        ' Columns are picked by position, so the column order of tblMan must stay fixed.
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch1.Visible = True
        ' Column 4, by position, goes to the date label, which is made visible just before its
        ' text is set.
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        ' Only the id varies between slots, and the PicType filter is the fixed literal 'Main'.
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId1 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Unlike the details lookup, this uses the first matching picture row. Column 4 is
        ' appended to App_Path() plus "/Pics/", so a value "x.jpg" loads the file at that root +
        ' "/Pics/x.jpg". Load reads the file at once and throws if it is absent.
        picAch1.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        ' Zoom fits the image inside the box while keeping its aspect ratio.
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        picAch1.Visible = True
        con.Close()


        ' Slot 2 repeats the same two-query pattern with AchManId2 and the controls numbered 2.
        ' Every later slot does the same, so a change to one slot's columns or path must be made
        ' in all nine.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId2
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch2.Visible = True
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        ' The picture query reuses ds, which was just cleared, so only this slot's picture rows
        ' are present.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId2 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch2.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        con.Close()


        ' Slot 3 uses AchManId3. Its details still reach ds only after the Clear, so no row from
        ' slot 2 leaks in.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId3
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch3.Visible = True
        lblBdateAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId3 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch3.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch3.SizeMode = PictureBoxSizeMode.Zoom
        picAch3.Visible = True
        con.Close()

        ' Slot 4 uses AchManId4, with the same row preconditions as every slot.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId4
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch4.Visible = True
        lblBdateAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId4 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch4.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch4.SizeMode = PictureBoxSizeMode.Zoom
        picAch4.Visible = True
        con.Close()

        ' Slot 5 uses AchManId5. A failure here leaves slots 1 to 4 filled and 5 to 9 unchanged.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId5
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch5.Visible = True
        lblBdateAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId5 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch5.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch5.SizeMode = PictureBoxSizeMode.Zoom
        picAch5.Visible = True
        con.Close()


        ' Slot 6 uses AchManId6, and its labels are again taken from the last details row.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId6
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch6.Visible = True
        lblBdateAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId6 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch6.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch6.SizeMode = PictureBoxSizeMode.Zoom
        picAch6.Visible = True
        con.Close()


        ' Slot 7 uses AchManId7.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId7
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch7.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch7.Visible = True
        lblBdateAch7.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId7 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch7.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch7.SizeMode = PictureBoxSizeMode.Zoom
        picAch7.Visible = True
        con.Close()

        ' Slot 8 uses AchManId8. Its picture again comes from the first 'Main' row.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId8
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch8.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch8.Visible = True
        lblBdateAch8.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId8 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch8.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch8.SizeMode = PictureBoxSizeMode.Zoom
        picAch8.Visible = True
        con.Close()

        ' The last slot uses AchManId9.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId9
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch9.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch9.Visible = True
        lblBdateAch9.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId9 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch9.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch9.SizeMode = PictureBoxSizeMode.Zoom
        picAch9.Visible = True
        ' Closing here returns con to the closed state the method needs on entry, so it can be
        ' called again.
        con.Close()

    End Sub
End Class
