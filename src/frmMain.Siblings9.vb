Imports System.Data.OleDb
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Gibore ha Dor"
    ''' <summary>
    ''' Fills the nine featured slots in order, 1 to 9, from AchManId1 to AchManId9: name, birth
    ''' date and main picture for each. con and ds must already exist and con must be closed on
    ''' entry. An exception in any slot ends the method there, so later slots keep their old content
    ''' and that block's con.Close() is skipped.
    ''' </summary>
    Private Sub achPratimTmunot9()
        ' Open throws if con is already open, so every block has to close con before the next one
        ' opens it.
        con.Open()
        ' Fill adds rows to an existing "achDetails" table instead of replacing them, so this
        ' Clear keeps the previous slot's rows out. It empties every table in ds, "achPicture"
        ' included.
        ds.Clear()
        ' Under OleDb the ? marker is bound by position. The name passed to AddWithValue below
        ' plays no part; only the order in which parameters are added counts.
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId1)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count ' From here on - checking how many records are in the Table
        ' Example: one matching row gives Count 1, so MaxRows is 0 and Rows(0) is read. If no row
        ' matches, MaxRows is -1 and Rows(-1) throws. If several rows share the ManId, the last
        ' one filled is the one shown.
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        ' Item(1) and Item(2) are column positions from SELECT *, so reordering tblMan's columns
        ' changes what this label shows. The two values are joined with a single space.
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch1.Visible = True
        ' Item(4) is the fifth column of tblMan, also picked by position, not by name.
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        ' 'Main' is written into the SQL text. Only ManId is passed as a parameter.
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId1)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        ' Rows(0) takes the first Main picture when a person has several, and throws when there is
        ' none. Item(4) of tblPics is a file name relative to the pics folder under App_Path. Load
        ' reads the file right away and throws if it is missing or not an image.
        picAch1.Load(Variables.App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        ' Zoom scales the image to fit the box and keeps its proportions.
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        picAch1.Visible = True
        con.Close()

        ' Slot 2 repeats the same two steps as slot 1 with AchManId2, lblAch2, lblBdateAch2 and
        ' picAch2. Slots 3 to 9 follow the same pattern with their own numbered fields.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId2)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch2.Visible = True
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId2)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        picAch2.Load(Variables.App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId3)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        lblAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch3.Visible = True
        lblBdateAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId3)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        picAch3.Load(Variables.App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch3.SizeMode = PictureBoxSizeMode.Zoom
        picAch3.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId4)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        lblAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch4.Visible = True
        lblBdateAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId4)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        picAch4.Load(Variables.App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch4.SizeMode = PictureBoxSizeMode.Zoom
        picAch4.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId5)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        lblAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch5.Visible = True
        lblBdateAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId5)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        picAch5.Load(Variables.App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch5.SizeMode = PictureBoxSizeMode.Zoom
        picAch5.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId6)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        lblAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch6.Visible = True
        lblBdateAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId6)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        picAch6.Load(Variables.App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch6.SizeMode = PictureBoxSizeMode.Zoom
        picAch6.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId7)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        lblAch7.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch7.Visible = True
        lblBdateAch7.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId7)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        picAch7.Load(Variables.App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch7.SizeMode = PictureBoxSizeMode.Zoom
        picAch7.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId8)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        lblAch8.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch8.Visible = True
        lblBdateAch8.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId8)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        picAch8.Load(Variables.App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch8.SizeMode = PictureBoxSizeMode.Zoom
        picAch8.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId9)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        lblAch9.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch9.Visible = True
        lblBdateAch9.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", AchManId9)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count ' From here on - checking how many records are in the Table
        MaxRows = MaxRows - 1 ' Reduce 1 cause the first record will be number "0"
        picAch9.Load(Variables.App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch9.SizeMode = PictureBoxSizeMode.Zoom
        picAch9.Visible = True
        con.Close()
    End Sub
#End Region

End Class
