' Fills eight slots on the form, each a pair of labels and a picture box, from the ids held in
' YeledManId1 through YeledManId8. Each slot runs the same two lookups in turn: one row from
' tblMan gives the label text, then a row from tblPics with PicType 'Main' gives an image file
' name under the application's pics folder. All lookups share the form-level con, ds, da, sql and
' MaxRows, so each one opens con, clears ds, refills a named table and closes con before the next
' starts. Slots are filled in order from one to eight, and an exception in any lookup stops the
' slots after it.
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Precondition for all sixteen queries: con must be closed on entry, because
    ''' OleDbConnection.Open throws when the connection is already open. Each YeledManId value must
    ''' also match a row in both tables.
    ''' </summary>
    Private Sub YeledPratimTmunot8()
        'show Yeled1
        con.Open()
        ' ds.Clear removes the rows of every table in ds but keeps the tables themselves, so the
        ' Fill below starts from an empty YeledDetails instead of adding to rows left by an
        ' earlier lookup.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        ' OleDb binds parameters by position to the ? marks, not by name, so "@ManId" is only a
        ' label and the one value added here fills the single ? in the query.
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId1)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        ' MaxRows becomes the index of the last row returned, so one matching row gives Count 1
        ' and index 0. If several rows share the id, the last one filled is shown. With no rows
        ' the index is -1 and the Rows lookup below throws.
        MaxRows = MaxRows - 1
        ' Columns 1 and 2 of the row are joined with one space to form the label text. The indexes
        ' follow the column order of tblMan as SELECT * returns it, so reordering that table's
        ' columns changes what is shown.
        lblYeled1.Text = (ds.Tables("YeledDetails").Rows(MaxRows).Item(1)) & " " & (ds.Tables("YeledDetails").Rows(MaxRows).Item(2))
        lblBdateYeled1.Visible = True
        ' Column 4 goes into the second label, which is made visible first so it shows even if it
        ' was hidden before this call.
        lblBdateYeled1.Text = (ds.Tables("YeledDetails").Rows(MaxRows).Item(4))
        con.Close()
        'picture
        con.Open()
        ' Clearing here also empties YeledDetails, which is harmless because its values were
        ' already copied into the labels above.
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId1)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' The picture always comes from the first matching row, Rows(0), not from MaxRows. Column
        ' 4 holds a file name appended to App_Path() plus "\pics\", so a value of "a.jpg" loads
        ' pics\a.jpg under that path. PictureBox.Load reads the file at once and throws if it is
        ' missing.
        picYeled1.Load((App_Path() & "\pics\") & (ds.Tables("YeledPicture").Rows(0).Item(4)))
        ' Zoom scales the image to fit the box while keeping its aspect ratio.
        picYeled1.SizeMode = PictureBoxSizeMode.Zoom
        picYeled1.Visible = True
        con.Close()

        'show Yeled2
        con.Open()
        ' Slot two repeats slot one exactly, using YeledManId2 and the controls numbered 2. Any
        ' change to the queries, column indexes or picture path must be made in all eight blocks.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId2)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled2.Text = (ds.Tables("YeledDetails").Rows(MaxRows).Item(1)) & " " & (ds.Tables("YeledDetails").Rows(MaxRows).Item(2))
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = (ds.Tables("YeledDetails").Rows(MaxRows).Item(4))
        con.Close()
        'picture
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId2)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled2.Load((App_Path() & "\pics\") & (ds.Tables("YeledPicture").Rows(0).Item(4)))
        picYeled2.SizeMode = PictureBoxSizeMode.Zoom
        picYeled2.Visible = True
        con.Close()

        'show Yeled3
        con.Open()
        ' Slot three, same steps with YeledManId3; the clear again discards the slot-two picture
        ' rows.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId3)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled3.Text = (ds.Tables("YeledDetails").Rows(MaxRows).Item(1)) & " " & (ds.Tables("YeledDetails").Rows(MaxRows).Item(2))
        lblBdateYeled3.Visible = True
        lblBdateYeled3.Text = (ds.Tables("YeledDetails").Rows(MaxRows).Item(4))
        con.Close()
        'picture
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId3)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled3.Load((App_Path() & "\pics\") & (ds.Tables("YeledPicture").Rows(0).Item(4)))
        picYeled3.SizeMode = PictureBoxSizeMode.Zoom
        picYeled3.Visible = True
        con.Close()

        'show Yeled4
        con.Open()
        ' Slot four, same steps with YeledManId4 and the controls numbered 4.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId4)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled4.Text = (ds.Tables("YeledDetails").Rows(MaxRows).Item(1)) & " " & (ds.Tables("YeledDetails").Rows(MaxRows).Item(2))
        lblBdateYeled4.Visible = True
        lblBdateYeled4.Text = (ds.Tables("YeledDetails").Rows(MaxRows).Item(4))
        con.Close()
        'picture
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId4)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled4.Load((App_Path() & "\pics\") & (ds.Tables("YeledPicture").Rows(0).Item(4)))
        picYeled4.SizeMode = PictureBoxSizeMode.Zoom
        picYeled4.Visible = True
        con.Close()

        'show Yeled5
        con.Open()
        ' Slot five, same steps with YeledManId5 and the controls numbered 5.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId5)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled5.Text = (ds.Tables("YeledDetails").Rows(MaxRows).Item(1)) & " " & (ds.Tables("YeledDetails").Rows(MaxRows).Item(2))
        lblBdateYeled5.Visible = True
        lblBdateYeled5.Text = (ds.Tables("YeledDetails").Rows(MaxRows).Item(4))
        con.Close()
        'picture
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId5)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled5.Load((App_Path() & "\pics\") & (ds.Tables("YeledPicture").Rows(0).Item(4)))
        picYeled5.SizeMode = PictureBoxSizeMode.Zoom
        picYeled5.Visible = True
        con.Close()


        'show Yeled6
        con.Open()
        ' Slot six, same steps with YeledManId6 and the controls numbered 6.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId6)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled6.Text = (ds.Tables("YeledDetails").Rows(MaxRows).Item(1)) & " " & (ds.Tables("YeledDetails").Rows(MaxRows).Item(2))
        lblBdateYeled6.Visible = True
        lblBdateYeled6.Text = (ds.Tables("YeledDetails").Rows(MaxRows).Item(4))
        con.Close()
        'picture
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId6)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled6.Load((App_Path() & "\pics\") & (ds.Tables("YeledPicture").Rows(0).Item(4)))
        picYeled6.SizeMode = PictureBoxSizeMode.Zoom
        picYeled6.Visible = True
        con.Close()


        'show Yeled7
        con.Open()
        ' Slot seven, same steps with YeledManId7 and the controls numbered 7.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId7)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled7.Text = (ds.Tables("YeledDetails").Rows(MaxRows).Item(1)) & " " & (ds.Tables("YeledDetails").Rows(MaxRows).Item(2))
        lblBdateYeled7.Visible = True
        lblBdateYeled7.Text = (ds.Tables("YeledDetails").Rows(MaxRows).Item(4))
        con.Close()
        'picture
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId7)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled7.Load((App_Path() & "\pics\") & (ds.Tables("YeledPicture").Rows(0).Item(4)))
        picYeled7.SizeMode = PictureBoxSizeMode.Zoom
        picYeled7.Visible = True
        con.Close()


        'show Yeled8
        con.Open()
        ' Slot eight, the last one, same steps with YeledManId8 and the controls numbered 8.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId8)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled8.Text = (ds.Tables("YeledDetails").Rows(MaxRows).Item(1)) & " " & (ds.Tables("YeledDetails").Rows(MaxRows).Item(2))
        lblBdateYeled8.Visible = True
        lblBdateYeled8.Text = (ds.Tables("YeledDetails").Rows(MaxRows).Item(4))
        con.Close()
        'picture
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId8)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' As in every slot, the row used is Rows(0) of YeledPicture, and the picture box is shown
        ' only after Load succeeds.
        picYeled8.Load((App_Path() & "\pics\") & (ds.Tables("YeledPicture").Rows(0).Item(4)))
        picYeled8.SizeMode = PictureBoxSizeMode.Zoom
        picYeled8.Visible = True
        ' Closing here leaves the connection closed on a normal return, which the first con.Open
        ' of the next call to this method requires.
        con.Close()

    End Sub

End Class
