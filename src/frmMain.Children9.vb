' Fills nine numbered sets of form controls from an OLE DB database. For each of YeledManId1 to
' YeledManId9, it reads the matching tblMan row into a label pair and the matching tblPics row
' with PicType 'Main' into a picture box. All eighteen queries run in sequence through the form's
' shared con, ds, da, sql and MaxRows members, so each query overwrites what the previous one
' left. The connection is opened and closed around every query, so con must be closed when the
' method is entered. Slots are filled in order 1 to 9, and an exception in any slot stops the
' remaining slots from being filled.
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Before this is called, each YeledManId1 to YeledManId9 must match at least one row in tblMan
    ''' and at least one tblPics row with PicType 'Main'. A slot with no matching row raises an
    ''' exception when its row is indexed.
    ''' </summary>
    Private Sub YeledPratimTmunot9()
        con.Open()
        ' Clear empties the rows of every table in ds but keeps the tables themselves, so the Fill
        ' below holds only this query's rows rather than adding them to rows left by an earlier
        ' query.
        ds.Clear()
        ' The id is joined into the SQL text without quotes, so the query reads it as a numeric
        ' literal.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId1
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        ' MaxRows becomes the index of the last row returned. One matching row gives Count 1 and
        ' MaxRows 0. If the id matched three rows, MaxRows would be 2 and the third row would be
        ' displayed.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows -= 1
        ' Columns 1 and 2 of the row are joined with a single space for the label text, so values
        ' A and B give "A B". Column 4 goes to the second label, which is made visible only at
        ' this point.
        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled1.Visible = True
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        ' Closing before the next Open is required, because OleDbConnection.Open throws if the
        ' connection is already open.
        con.Close()
        con.Open()
        ds.Clear()
        ' Only pictures whose PicType is exactly 'Main' are considered. The image shown comes from
        ' the first returned row, Rows(0), not the last row as in the tblMan read.
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId1 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
        ' Column 4 holds a file name under a pics folder, so a value of abc.jpg becomes App_Path()
        ' & "\pics\abc.jpg". Load reads the file synchronously and raises an exception if the file
        ' cannot be found or opened.
        picYeled1.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0)(4))
        ' Zoom scales the image to fit the box while keeping its aspect ratio.
        picYeled1.SizeMode = PictureBoxSizeMode.Zoom
        picYeled1.Visible = True
        con.Close()
        ' Slot 2 repeats the same two queries with YeledManId2 and the controls numbered 2, and
        ' every later slot follows the same pattern. A change to one slot's columns, table names
        ' or paths keeps the slots consistent only if it is made in all nine.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId2
        da = New OleDbDataAdapter(sql, con)
        ' This Fill reuses the "YeledDetails" table created in slot 1, whose columns already match
        ' tblMan, and adds only this slot's rows because of the Clear above.
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows -= 1
        lblYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId2 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        ' The "YeledPicture" table is reused in the same way. The Clear above removed slot 1's
        ' picture row, so Rows(0) below is this slot's own picture.
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
        picYeled2.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0)(4))
        picYeled2.SizeMode = PictureBoxSizeMode.Zoom
        picYeled2.Visible = True
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId3
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows -= 1
        lblYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled3.Visible = True
        lblBdateYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId3 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
        picYeled3.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0)(4))
        picYeled3.SizeMode = PictureBoxSizeMode.Zoom
        picYeled3.Visible = True
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId4
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows -= 1
        lblYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled4.Visible = True
        lblBdateYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId4 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
        picYeled4.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0)(4))
        picYeled4.SizeMode = PictureBoxSizeMode.Zoom
        picYeled4.Visible = True
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId5
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows -= 1
        lblYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled5.Visible = True
        lblBdateYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId5 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
        picYeled5.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0)(4))
        picYeled5.SizeMode = PictureBoxSizeMode.Zoom
        picYeled5.Visible = True
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId6
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows -= 1
        lblYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled6.Visible = True
        lblBdateYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId6 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
        picYeled6.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0)(4))
        picYeled6.SizeMode = PictureBoxSizeMode.Zoom
        picYeled6.Visible = True
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId7
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows -= 1
        lblYeled7.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled7.Visible = True
        lblBdateYeled7.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId7 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
        picYeled7.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0)(4))
        picYeled7.SizeMode = PictureBoxSizeMode.Zoom
        picYeled7.Visible = True
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId8
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows -= 1
        lblYeled8.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled8.Visible = True
        lblBdateYeled8.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId8 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
        picYeled8.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0)(4))
        picYeled8.SizeMode = PictureBoxSizeMode.Zoom
        picYeled8.Visible = True
        con.Close()
        ' Slot 9 is the last one, and its failure cannot affect the slots before it, which are
        ' already displayed.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId9
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows -= 1
        lblYeled9.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateYeled9.Visible = True
        lblBdateYeled9.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId9 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
        picYeled9.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0)(4))
        picYeled9.SizeMode = PictureBoxSizeMode.Zoom
        picYeled9.Visible = True
        ' This leaves con closed, the same state the method needs on entry, so it can be run again
        ' to refresh all nine slots.
        con.Close()
    End Sub

End Class
