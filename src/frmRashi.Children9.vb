' Fills nine child slots on the form, each made of a name label, a birth-date label and a picture
' box, from database rows for the ids held in YeledManId1 through YeledManId9. For each slot it
' runs two queries in turn: one on tblMan for the person's details, then one on tblPics for that
' person's picture whose PicType is 'Main'. All queries share the form's connection con, DataSet
' ds and the fields sql, da and MaxRows. Each query opens con, clears ds, fills a named table and
' closes con, so con must be closed on entry and the nine ids must be set before the call.
Imports MySql.Data.MySqlClient
Imports MySql.Data

Partial Public Class frmRashi
    Inherits System.Windows.Forms.Form

''' <summary>
''' Runs the slots strictly in order 1 to 9. An exception in any block stops the method before the
''' later slots are filled, and because con.Close sits at the end of each block, con stays open
''' after that exception.
''' </summary>
Sub YeledPratimTmunot9()

        ' Because con is opened here rather than by Fill, it stays open until the matching Close.
        ' Open raises an exception if con is already open, which is why every block closes it
        ' before the next one opens it.
        con.Open()
        ' Clear removes the rows of every table in ds but keeps the tables themselves, so the Fill
        ' below leaves only this query's rows, indexed from 0.
        ds.Clear()
        ' The id is concatenated straight into the SQL text, so YeledManId1 must render as a value
        ' the database accepts for ManId.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId1
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        ' MaxRows becomes the index of the last matching row. One match gives Count 1 and index 0,
        ' and two matches give index 1, the second row. With no match it is -1 and the row lookup
        ' below raises an exception, so each id must exist in tblMan.
        MaxRows = MaxRows - 1
        ' Columns are read by position: 1 and 2 are joined by a space for the name, and 4 is used
        ' for the birth date, so the column order of tblMan must match. Only the birth-date label
        ' is made visible here; the name label keeps whatever visibility it already had.
        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled1.Visible = True
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId1 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        ' The file name is read from column 4 of the first matching row. With several Main
        ' pictures only the first one returned is shown, and with none the Rows(0) lookup raises
        ' an exception.
        MaxRows = MaxRows - 1
        ' The path is App_Path() followed by "/Pics/" and the stored name, so a stored name a.jpg
        ' gives App_Path() & "/Pics/a.jpg". That file must exist as an image for Load to succeed.
        picYeled1.Load(Variables.App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0)(4))
        ' Zoom scales the image to fit the box while keeping its aspect ratio.
        picYeled1.SizeMode = PictureBoxSizeMode.Zoom
        picYeled1.Visible = True
        con.Close()

        con.Open()
        ' Fill appends to an existing table, so this Clear is what empties YeledPicture between
        ' slots. Without it, slot 1's picture row would stay at index 0, and Rows(0) below would
        ' load slot 1's picture into picYeled2.
        ds.Clear()
        ' Slot 2 repeats the slot 1 steps with YeledManId2 and the controls numbered 2. Each later
        ' block does the same for its own number.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId2
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId2 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled2.Load(Variables.App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0)(4))
        picYeled2.SizeMode = PictureBoxSizeMode.Zoom
        picYeled2.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        ' As with the earlier slots, a missing tblMan row for YeledManId3 stops the method here,
        ' and slots 3 to 9 stay as they were.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId3
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled3.Visible = True
        lblBdateYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId3 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled3.Load(Variables.App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0)(4))
        picYeled3.SizeMode = PictureBoxSizeMode.Zoom
        picYeled3.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId4
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled4.Visible = True
        lblBdateYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId4 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Column 4 of tblPics is taken by position, just as in the other picture blocks, so all
        ' nine picture loads depend on the same column layout.
        picYeled4.Load(Variables.App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0)(4))
        picYeled4.SizeMode = PictureBoxSizeMode.Zoom
        picYeled4.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId5
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled5.Visible = True
        lblBdateYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId5 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled5.Load(Variables.App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0)(4))
        picYeled5.SizeMode = PictureBoxSizeMode.Zoom
        picYeled5.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId6
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled6.Visible = True
        lblBdateYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId6 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled6.Load(Variables.App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0)(4))
        picYeled6.SizeMode = PictureBoxSizeMode.Zoom
        picYeled6.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId7
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled7.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled7.Visible = True
        lblBdateYeled7.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId7 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled7.Load(Variables.App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0)(4))
        picYeled7.SizeMode = PictureBoxSizeMode.Zoom
        picYeled7.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId8
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled8.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled8.Visible = True
        lblBdateYeled8.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId8 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled8.Load(Variables.App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0)(4))
        picYeled8.SizeMode = PictureBoxSizeMode.Zoom
        picYeled8.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        ' Slot 9 is the last slot; no later block clears ds after its picture fill.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId9
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled9.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled9.Visible = True
        lblBdateYeled9.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId9 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled9.Load(Variables.App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0)(4))
        picYeled9.SizeMode = PictureBoxSizeMode.Zoom
        picYeled9.Visible = True
        ' After this close, ds still holds slot 9's YeledPicture rows next to an empty
        ' YeledDetails table, and MaxRows holds slot 9's picture count minus one. Other code that
        ' reads these shared fields afterwards sees these values.
        con.Close()

    End Sub

End Class
