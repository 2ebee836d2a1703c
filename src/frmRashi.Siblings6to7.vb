' Fills numbered display slots on the form: for each id in AchManId1 upward, it puts two joined
' columns of the matching tblMan row into lblAchN and a further column into lblBdateAchN, then
' loads that person's 'Main' picture from tblPics into picAchN. One method covers slots 1 to 6 and
' the other covers slots 1 to 7, with the same two-query block repeated per slot. Every block
' shares the form-level con, ds, da, sql and MaxRows, so the blocks must run one after another:
' open, clear, fill, read, close.
Imports System.Data.OleDb
Partial Public Class frmRashi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs twelve blocks in order, a tblMan block then a tblPics block for each of slots 1 to 6.
    ''' con must be closed on entry, because OleDbConnection.Open throws if the connection is
    ''' already open. Each block closes con before the next block reopens it.
    ''' </summary>
    Private Sub achPratimTmunot6()
        '_____________________________
        Me.con.Open()
        ' Clear empties every table in the shared DataSet. After it, "achDetails" holds only the
        ' rows this query returns.
        ds.Clear()

        ' The id is concatenated without quotes, so its text form must be a valid numeric literal
        ' for the ManId comparison.
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId1

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        ' Index of the last returned row. For example, one matching row gives a Count of 1, so
        ' MaxRows is 1 - 1 = 0 and Rows(0) is read. If nothing matches, MaxRows is -1 and the Rows
        ' lookup throws before con.Close is reached.
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Columns are read by position from SELECT *, so reordering tblMan columns changes what is
        ' shown. Columns 1 and 2 are joined with a single space, and column 4 goes to the
        ' lblBdateAch1 label.
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch1.Visible = True
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ' Clearing matters most before the picture query. It reads Rows(0), which would otherwise
        ' still be a row left from an earlier slot's Fill into "achPicture".
        ds.Clear()

        ' Only rows whose PicType is exactly 'Main' are returned. Other picture types for the same
        ' ManId are not shown here.
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId1 & ") AND (PicType = 'Main')"

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        ' MaxRows is recomputed here, but the picture below is taken from the first row, Rows(0),
        ' not from MaxRows.
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Column 4 of tblPics is appended as a file name under the Pics folder of
        ' Variables.App_Path. With no 'Main' row, Rows(0) throws. If several rows match, the first
        ' one returned is used.
        picAch1.Load(Variables.App_Path & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        ' Zoom scales the loaded image to fit the box while keeping its proportions.
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        picAch1.Visible = True
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        ' Slot 2 repeats the slot 1 steps with AchManId2 and the lblAch2, lblBdateAch2 and picAch2
        ' controls. The same pattern holds for every later slot.
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId2

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch2.Visible = True
        ' Column 4 is again read from the last row, index MaxRows, matching the name lookup above
        ' it.
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId2 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Same first-row picture rule as slot 1, now writing into picAch2.
        picAch2.Load(Variables.App_Path & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        ' Slot 3 is driven by AchManId3.
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId3

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch3.Visible = True
        lblBdateAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId3 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' If this load fails because the file is missing, the exception leaves picAch3 hidden
        ' unless an earlier call had already shown it.
        picAch3.Load(Variables.App_Path & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch3.SizeMode = PictureBoxSizeMode.Zoom
        picAch3.Visible = True
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        ' Slot 4 is driven by AchManId4.
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId4

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch4.Visible = True
        lblBdateAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId4 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch4.Load(Variables.App_Path & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch4.SizeMode = PictureBoxSizeMode.Zoom
        picAch4.Visible = True
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        ' Slot 5 is driven by AchManId5.
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId5

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch5.Visible = True
        lblBdateAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId5 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch5.Load(Variables.App_Path & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch5.SizeMode = PictureBoxSizeMode.Zoom
        picAch5.Visible = True
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        ' Slot 6 is driven by AchManId6. It is the last details block in this method.
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId6

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch6.Visible = True
        lblBdateAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        ' The final picture block of the six-slot method. Its Close leaves con closed for the next
        ' caller.
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId6 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch6.Load(Variables.App_Path & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch6.SizeMode = PictureBoxSizeMode.Zoom
        picAch6.Visible = True
        Me.con.Close()

    End Sub
    ''' <summary>
    ''' Same sequence as achPratimTmunot6 for slots 1 to 6, with one more details block and one more
    ''' picture block for slot 7. Any change to a slot's block has to be made in both methods to
    ''' keep the two layouts consistent.
    ''' </summary>
    Private Sub achPratimTmunot7()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        ' Like the six-slot method, this starts from a closed con and a DataSet that is cleared
        ' before each Fill.
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId1

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch1.Visible = True
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId1 & ") AND (PicType = 'Main')"

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Reads row 0 of "achPicture", so the preceding ds.Clear is what keeps this from showing a
        ' picture left over from an earlier Fill.
        picAch1.Load(Variables.App_Path & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        picAch1.Visible = True
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId2

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Column positions 1, 2 and 4 must match the tblMan layout used by the six-slot method.
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch2.Visible = True
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId2 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Picture path is built the same way as before: Variables.App_Path, then "/Pics/", then
        ' the file name in column 4.
        picAch2.Load(Variables.App_Path & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId3

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch3.Visible = True
        lblBdateAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId3 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch3.Load(Variables.App_Path & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch3.SizeMode = PictureBoxSizeMode.Zoom
        picAch3.Visible = True
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        ' Slot 4, fed by AchManId4. The blocks for slots 4 to 6 are identical to those in the
        ' six-slot method.
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId4

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch4.Visible = True
        lblBdateAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId4 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch4.Load(Variables.App_Path & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch4.SizeMode = PictureBoxSizeMode.Zoom
        picAch4.Visible = True
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId5

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch5.Visible = True
        lblBdateAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId5 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch5.Load(Variables.App_Path & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch5.SizeMode = PictureBoxSizeMode.Zoom
        picAch5.Visible = True
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        ' Slot 6, fed by AchManId6. In this method slot 7 still follows.
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId6

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch6.Visible = True
        lblBdateAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId6 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch6.Load(Variables.App_Path & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch6.SizeMode = PictureBoxSizeMode.Zoom
        picAch6.Visible = True
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        ' AchManId7 is read only in this method, so it needs a valid id only when the seven-slot
        ' layout is used.
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId7

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' For example, if two tblMan rows shared this id, Count would be 2, MaxRows would be 1,
        ' and the second returned row's columns would fill lblAch7.
        lblAch7.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch7.Visible = True
        lblBdateAch7.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        Me.con.Close()
        '_____________________________
        Me.con.Open()
        ds.Clear()

        ' The last picture query, for slot 7. It is filtered by both the id and PicType 'Main'
        ' like the others.
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId7 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Loads from the first matching row into picAch7. An empty result throws here, before the
        ' Close below runs.
        picAch7.Load(Variables.App_Path & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch7.SizeMode = PictureBoxSizeMode.Zoom
        picAch7.Visible = True
        ' Closing here leaves con closed when the method returns, so any later method that opens
        ' con can do so without error.
        Me.con.Close()
    End Sub


End Class
