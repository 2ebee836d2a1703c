' Fills the achievement area of the form with up to five people. For each slot it looks up the
' person by the matching AchManId value, shows two name fields and a birth-date field in that
' slot's labels, and loads the person's 'Main' picture into that slot's PictureBox. The numbered
' methods differ only in how many slots they fill: method N fills slots 1 through N in order and
' leaves later slots untouched. Every lookup reuses the form-level con, ds, da, sql and MaxRows,
' opening con just before the query and closing it right after. A slot's values must therefore be
' read from ds before the next ds.Clear() discards them. Each AchManId field used must already
' hold an id with at least one tblMan row and one 'Main' tblPics row, since no step checks for
' empty results.
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Achievments"
    ''' <summary>
    ''' Fills only slot 1 from AchManId1. Unlike the other methods it stores its rows under the
    ''' table names YeledDetails and YeledPicture, which stay in ds next to achDetails and
    ''' achPicture once created.
    ''' </summary>
    Private Sub AchPratimTmunot1()

        '*****************************' TMUNA 1 **********************************

        con.Open()
        ' ds.Clear() removes the rows of every table already in ds but keeps the tables
        ' themselves, so the Fill below starts from an empty table instead of appending to rows
        ' left by an earlier lookup.
        ds.Clear()
        ' The ? is a positional OleDb placeholder; the name given to AddWithValue is ignored, and
        ' only the order in which parameters are added binds their values.
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId1)
        ' Because con is already open, Fill runs the query on it and leaves it open. It creates
        ' the YeledDetails table the first time and refills the existing table afterwards.
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        ' MaxRows becomes the index of the last returned row, e.g. one match gives Count 1 and
        ' index 0. With no match it is -1, and the Rows(-1) access below throws.
        MaxRows = MaxRows - 1
        ' Columns are read by position, so the label shows ordinals 1 and 2 of tblMan joined by a
        ' space; reordering the tblMan columns changes what appears here.
        lblAch1.Text = ds.Tables("YeledDetails").Rows(MaxRows)(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows)(2)
        lblBdateAch1.Visible = True
        ' Ordinal 4 of the same row becomes the birth-date text, converted implicitly from the
        ' column's value to a string.
        lblBdateAch1.Text = ds.Tables("YeledDetails").Rows(MaxRows)(4)
        ' The label texts are already copied out, so closing here loses nothing; the next block
        ' reopens con for its own query.
        con.Close()

        con.Open()
        ds.Clear()
        ' Only rows with PicType 'Main' are returned, so other picture types stored for the same
        ' person never reach the slot.
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId1)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Unlike the person lookup, the picture uses the first row rather than the last, and
        ' ordinal 4 is taken as a file name under the pics folder beside App_Path(). If no 'Main'
        ' row exists, Rows(0) throws. Load reads the file synchronously and throws if the image
        ' cannot be loaded.
        picAch1.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0)(4))
        ' Zoom scales the image to fit the box while keeping its proportions, so pictures of any
        ' size fit the slot.
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        ' The box is made visible only after a successful Load, so a failure above leaves the
        ' picture's visibility as it was.
        picAch1.Visible = True
        ' If any step between con.Open() and here throws, this line is skipped and con stays open.
        ' A later con.Open() on the still-open connection then raises an exception.
        con.Close()

    End Sub

    ''' <summary>
    ''' Fills slots 1 and 2. It repeats the slot-1 steps of AchPratimTmunot1 under the achDetails
    ''' and achPicture table names, then runs the same two lookups for AchManId2.
    ''' </summary>
    Private Sub AchPratimTmunot2()

        '*****************************' TMUNA 2 **********************************

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId1)
        ' Every slot's person lookup fills this same achDetails table, relying on the preceding
        ' ds.Clear() to empty it first.
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows)(1) & " " & ds.Tables("achDetails").Rows(MaxRows)(2)
        lblBdateAch1.Visible = True
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId1)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch1.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0)(4))
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        picAch1.Visible = True
        con.Close()

        '***********************' ACH #2 *****************************

        con.Open()
        ' Slot 2 repeats the pattern with AchManId2 and the lblAch2, lblBdateAch2 and picAch2
        ' controls. Changing one slot's steps means changing the same block in every method that
        ' fills that slot.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId2)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Rows(MaxRows) is the last row of this lookup only, since achDetails held nothing after
        ' ds.Clear().
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows)(1) & " " & ds.Tables("achDetails").Rows(MaxRows)(2)
        lblBdateAch2.Visible = True
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId2)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' If AchManId2 equals AchManId1, the same file is loaded again and both slots show the
        ' same picture.
        picAch2.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0)(4))
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        con.Close()

    End Sub

    ''' <summary>
    ''' Fills slots 1 to 3. Its first two blocks match AchPratimTmunot2 step for step, so slots 1
    ''' and 2 end up the same whichever of the two ran.
    ''' </summary>
    Private Sub AchPratimTmunot3()

        '*****************************' TMUNA 1 **********************************

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId1)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows)(1) & " " & ds.Tables("achDetails").Rows(MaxRows)(2)
        lblBdateAch1.Visible = True
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId1)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch1.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0)(4))
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        picAch1.Visible = True
        con.Close()

        '***********************' ACH #2 *****************************

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId2)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows)(1) & " " & ds.Tables("achDetails").Rows(MaxRows)(2)
        lblBdateAch2.Visible = True
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId2)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch2.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0)(4))
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        con.Close()

        '***********************' ACH #3 *****************************

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        ' The third slot reads AchManId3, which must be set before the call just like the first
        ' two ids.
        da.SelectCommand.Parameters.AddWithValue("?", AchManId3)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' An id with no tblMan row stops the method here, after slots 1 and 2 are already filled.
        ' A failure therefore leaves earlier slots filled and later ones unchanged.
        lblAch3.Text = ds.Tables("achDetails").Rows(MaxRows)(1) & " " & ds.Tables("achDetails").Rows(MaxRows)(2)
        lblBdateAch3.Visible = True
        lblBdateAch3.Text = ds.Tables("achDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId3)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' The path is rebuilt from App_Path() on every load, so moving the pics folder affects
        ' every slot alike.
        picAch3.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0)(4))
        picAch3.SizeMode = PictureBoxSizeMode.Zoom
        picAch3.Visible = True
        con.Close()


    End Sub

    ''' <summary>
    ''' Fills slots 1 to 4 with the same per-slot steps. Its name starts with a lower-case a, which
    ''' Visual Basic ignores, so calls spelled AchPratimTmunot4 also reach it.
    ''' </summary>
    Private Sub achPratimTmunot4()

        '*****************************' TMUNA 1 **********************************

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId1)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows)(1) & " " & ds.Tables("achDetails").Rows(MaxRows)(2)
        lblBdateAch1.Visible = True
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId1)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch1.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0)(4))
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        picAch1.Visible = True
        con.Close()

        '***********************' ACH #2 *****************************

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId2)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows)(1) & " " & ds.Tables("achDetails").Rows(MaxRows)(2)
        lblBdateAch2.Visible = True
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId2)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch2.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0)(4))
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        con.Close()

        '***********************' ACH #3 *****************************

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId3)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch3.Text = ds.Tables("achDetails").Rows(MaxRows)(1) & " " & ds.Tables("achDetails").Rows(MaxRows)(2)
        lblBdateAch3.Visible = True
        lblBdateAch3.Text = ds.Tables("achDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId3)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch3.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0)(4))
        picAch3.SizeMode = PictureBoxSizeMode.Zoom
        picAch3.Visible = True
        con.Close()

        '***********************' ACH #4 *****************************

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        ' AchManId4 drives slot 4. Since every block reassigns sql and da, nothing from the slot-3
        ' queries carries into this one except the open or closed state of con.
        da.SelectCommand.Parameters.AddWithValue("?", AchManId4)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch4.Text = ds.Tables("achDetails").Rows(MaxRows)(1) & " " & ds.Tables("achDetails").Rows(MaxRows)(2)
        lblBdateAch4.Visible = True
        lblBdateAch4.Text = ds.Tables("achDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId4)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Each slot's picture lookup makes its own round trip after the person lookup, so filling
        ' four slots runs eight queries, each with its own open and close of con.
        picAch4.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0)(4))
        picAch4.SizeMode = PictureBoxSizeMode.Zoom
        picAch4.Visible = True
        con.Close()

    End Sub

    ''' <summary>
    ''' Fills all five slots by running ten queries one after another, two per slot, in slot order 1
    ''' to 5.
    ''' </summary>
    Private Sub achPratimTmunot5()

        '*****************************' TMUNA 1 **********************************

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId1)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows)(1) & " " & ds.Tables("achDetails").Rows(MaxRows)(2)
        lblBdateAch1.Visible = True
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId1)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch1.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0)(4))
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        picAch1.Visible = True
        con.Close()

        '***********************' ACH #2 *****************************

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId2)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows)(1) & " " & ds.Tables("achDetails").Rows(MaxRows)(2)
        lblBdateAch2.Visible = True
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId2)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch2.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0)(4))
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        con.Close()

        '***********************' ACH #3 *****************************

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId3)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch3.Text = ds.Tables("achDetails").Rows(MaxRows)(1) & " " & ds.Tables("achDetails").Rows(MaxRows)(2)
        lblBdateAch3.Visible = True
        lblBdateAch3.Text = ds.Tables("achDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId3)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch3.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0)(4))
        picAch3.SizeMode = PictureBoxSizeMode.Zoom
        picAch3.Visible = True
        con.Close()

        '***********************' ACH #4 *****************************

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId4)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch4.Text = ds.Tables("achDetails").Rows(MaxRows)(1) & " " & ds.Tables("achDetails").Rows(MaxRows)(2)
        lblBdateAch4.Visible = True
        lblBdateAch4.Text = ds.Tables("achDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId4)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch4.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0)(4))
        picAch4.SizeMode = PictureBoxSizeMode.Zoom
        picAch4.Visible = True
        con.Close()

        '***********************' ACH #5 *****************************

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        ' Of these methods only achPratimTmunot5 reads AchManId5, so that id needs a valid value
        ' only when all five slots are filled.
        da.SelectCommand.Parameters.AddWithValue("?", AchManId5)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' As in every slot, the label uses the last tblMan row for the id. For an id matching
        ' several rows, that is the last one in the order the provider returned them.
        lblAch5.Text = ds.Tables("achDetails").Rows(MaxRows)(1) & " " & ds.Tables("achDetails").Rows(MaxRows)(2)
        lblBdateAch5.Visible = True
        lblBdateAch5.Text = ds.Tables("achDetails").Rows(MaxRows)(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", AchManId5)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' The fifth picture also uses Rows(0). With several 'Main' rows for AchManId5 the first
        ' one returned is shown; with none, Rows(0) throws before picAch5 is made visible.
        picAch5.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0)(4))
        picAch5.SizeMode = PictureBoxSizeMode.Zoom
        picAch5.Visible = True
        ' Closing here leaves con closed for whatever runs after the method. Every method in this
        ' region ends with con closed when no step throws.
        con.Close()

    End Sub
#End Region
End Class
