' Fills a set of child slots on the form: for each slot it reads one person's row from tblMan into
' a name label and a birth-date label, then loads that person's 'Main' picture from tblPics into a
' picture box. YeledPratimTmunot7 fills slots 1 to 7 and YeledPratimTmunot8 fills slots 1 to 8, in
' slot order. Both share the form's con, ds, da, sql and MaxRows fields, and each query repeats
' one cycle: open con, clear ds, fill, read, close con. The YeledManIdN fields must hold the ids
' before either method is called.
Imports System.Data.OleDb
Imports System.Data.OleDb.OleDbConnection
Partial Public Class frmRashi
    Inherits System.Windows.Forms.Form

#Region "YELED Functions"
    ''' <summary>
    ''' Fills slots 1 to 7 one after another, with two queries per slot. An exception in any slot
    ''' stops the method, so only the earlier slots are updated.
    ''' </summary>
    Private Sub YeledPratimTmunot7()
        ' con must be closed here, because OleDbConnection.Open throws InvalidOperationException
        ' on an already open connection. A failure partway through an earlier call leaves con
        ' open, and the next call then fails at this line.
        con.Open()
        ' Clear removes the rows from every table in ds but keeps the tables. Each Fill into
        ' "YeledDetails" therefore starts empty and does not add to rows left by an earlier slot.
        ds.Clear()
        ' The id is joined into the text as it stands. For example, YeledManId1 = 12 gives "SELECT
        ' * FROM tblMan WHERE ManId = 12".
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId1
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        ' MaxRows points at the last row returned. With one matching row, Count 1 gives index 0.
        ' With no match it becomes -1 and the Rows(MaxRows) read below throws.
        MaxRows = MaxRows - 1
        ' Columns 1 and 2 are joined with one space, so values "A" and "B" show as "A B".
        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled1.Visible = True
        ' Column 4 is shown as its converted text. The label is made visible just before it is
        ' filled.
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        ' Every query gets its own open/close pair, so con is closed between queries and after the
        ' last one.
        con.Close()
        con.Open()
        ' This clears the "YeledDetails" rows of this slot, so ds now holds two empty-able tables
        ' and the picture fill lands in "YeledPicture".
        ds.Clear()
        ' With id 12 the text is "SELECT * FROM tblPics WHERE (ManId = 12) AND (PicType =
        ' 'Main')". Only rows typed exactly 'Main' qualify.
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId1 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Takes the first Main row for this id. With no such row Rows(0) throws, the later slots
        ' stay unfilled and con stays open. Column 4 is a file name under the pics folder: a value
        ' "a.jpg" loads App_Path() & "/Pics/a.jpg". Load reads the file before returning and
        ' throws if it cannot be opened.
        picYeled1.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        ' Zoom scales the image to fit the box while keeping its proportions.
        picYeled1.SizeMode = PictureBoxSizeMode.Zoom
        ' This line is reached only after Load has returned, so the box becomes visible only once
        ' it holds the new picture.
        picYeled1.Visible = True
        con.Close()
        con.Open()
        ' Clears both tables before slot 2 reuses the same table names.
        ds.Clear()

        ' Slot 2 repeats the slot 1 steps with YeledManId2 and writes to lblYeled2, lblBdateYeled2
        ' and picYeled2.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId2
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId2 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Uses Rows(0), the first Main row, rather than the last row that MaxRows points to.
        picYeled2.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled2.SizeMode = PictureBoxSizeMode.Zoom
        picYeled2.Visible = True
        con.Close()
        con.Open()
        ds.Clear()

        ' Slot 3 repeats the pattern for YeledManId3.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId3
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled3.Visible = True
        lblBdateYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId3 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled3.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled3.SizeMode = PictureBoxSizeMode.Zoom
        picYeled3.Visible = True
        con.Close()
        con.Open()
        ds.Clear()

        ' Slot 4 repeats the pattern for YeledManId4.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId4
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled4.Visible = True
        lblBdateYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId4 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled4.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled4.SizeMode = PictureBoxSizeMode.Zoom
        picYeled4.Visible = True
        con.Close()
        con.Open()
        ds.Clear()

        ' Slot 5 repeats the pattern for YeledManId5.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId5
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled5.Visible = True
        lblBdateYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId5 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled5.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled5.SizeMode = PictureBoxSizeMode.Zoom
        picYeled5.Visible = True
        con.Close()
        con.Open()
        ds.Clear()

        ' Slot 6 repeats the pattern for YeledManId6.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId6
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled6.Visible = True
        lblBdateYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId6 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled6.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled6.SizeMode = PictureBoxSizeMode.Zoom
        picYeled6.Visible = True
        con.Close()
        con.Open()
        ds.Clear()

        ' Slot 7 is the last slot this method touches. lblYeled8, lblBdateYeled8 and picYeled8
        ' keep whatever they held before.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId7
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled7.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled7.Visible = True
        lblBdateYeled7.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId7 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled7.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled7.SizeMode = PictureBoxSizeMode.Zoom
        picYeled7.Visible = True
        ' This is the final close, so after a run with no errors con is left closed for the next
        ' caller.
        con.Close()
    End Sub
    ''' <summary>
    ''' Does the same as YeledPratimTmunot7 for slots 1 to 7, then adds slot 8 from YeledManId8. The
    ''' same preconditions apply: con closed on entry, and every id field set, including
    ''' YeledManId8.
    ''' </summary>
    Private Sub YeledPratimTmunot8()
        ' Same precondition as the seven-slot method: con must be closed, or Open throws before
        ' any slot is filled.
        con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId1
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Slot 1 name: the last tblMan row for YeledManId1, columns 1 and 2 joined with a space.
        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled1.Visible = True
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId1 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Slot 1 picture: the first Main row, loaded from the Pics folder under App_Path().
        picYeled1.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled1.SizeMode = PictureBoxSizeMode.Zoom
        picYeled1.Visible = True
        con.Close()
        con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId2
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Slot 2 name, read the same way from YeledManId2.
        lblYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId2 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled2.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled2.SizeMode = PictureBoxSizeMode.Zoom
        picYeled2.Visible = True
        con.Close()
        con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId3
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Slot 3 name, from YeledManId3.
        lblYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled3.Visible = True
        lblBdateYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId3 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled3.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled3.SizeMode = PictureBoxSizeMode.Zoom
        picYeled3.Visible = True
        con.Close()
        con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId4
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Slot 4 name, from YeledManId4.
        lblYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled4.Visible = True
        lblBdateYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId4 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled4.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled4.SizeMode = PictureBoxSizeMode.Zoom
        picYeled4.Visible = True
        con.Close()
        con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId5
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Slot 5 name, from YeledManId5.
        lblYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled5.Visible = True
        lblBdateYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId5 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled5.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled5.SizeMode = PictureBoxSizeMode.Zoom
        picYeled5.Visible = True
        con.Close()
        con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId6
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Slot 6 name, from YeledManId6.
        lblYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled6.Visible = True
        lblBdateYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId6 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled6.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled6.SizeMode = PictureBoxSizeMode.Zoom
        picYeled6.Visible = True
        con.Close()
        con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId7
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Slot 7 name, from YeledManId7. Up to here the method matches the seven-slot version step
        ' for step.
        lblYeled7.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled7.Visible = True
        lblBdateYeled7.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId7 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled7.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled7.SizeMode = PictureBoxSizeMode.Zoom
        picYeled7.Visible = True
        con.Close()

        ' Reopened only because the slot 7 picture cycle closed con above. Skipping this Open
        ' still works, since Fill opens and closes a closed connection itself, but then con.Close
        ' below would have nothing to close.
        con.Open()
        ds.Clear()

        ' Slot 8 is filled only by this method, from YeledManId8. For example, id 30 gives "SELECT
        ' * FROM tblMan WHERE ManId = 30".
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId8
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Writes to the eighth name label. If tblMan has no row for YeledManId8, MaxRows is -1
        ' here and this read throws, after slots 1 to 7 have already been updated.
        lblYeled8.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled8.Visible = True
        lblBdateYeled8.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()
        ds.Clear()
        ' Same Main-picture query as the other slots, applied to the eighth id.
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId8 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' The eighth picture box is loaded from the first Main row. It is made visible and zoomed
        ' only after the file has loaded.
        picYeled8.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled8.SizeMode = PictureBoxSizeMode.Zoom
        picYeled8.Visible = True
        ' Leaves con closed once all eight slots are filled.
        con.Close()

    End Sub
#End Region


End Class
