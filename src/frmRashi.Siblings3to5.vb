Imports System.Data.OleDb 'Import OLE DB functions
Partial Public Class frmRashi
    Inherits System.Windows.Forms.Form

    'local variables used to point to people 

    ''' <summary>
    ''' Fills slots 1 to 3 from AchManId1 to AchManId3. Those ids must be set, and con and ds
    ''' created, before the call. Slots 4 and 5 are not touched, so their controls keep whatever
    ''' state they had. A failed lookup stops the routine, leaving earlier slots filled and later
    ''' ones unchanged.
    ''' </summary>
    Private Sub AchPratimTmunot3() ' Procedure to display 3 famous members
        ' con must be closed on entry, because Open on an already open connection throws. Each
        ' query is bracketed by its own Open and Close, so an exception before a Close leaves con
        ' open until the caller's Catch closes it.
        con.Open()  'open data base connection

        ' Clear empties every table in ds but keeps the tables, so this Fill adds only this
        ' member's rows. Without it, achDetails would still hold the previous member's rows, and
        ' the count below would include them.
        ds.Clear()  'clear data set
        'retrieve the record of the first member from tblMan
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        ' OLE DB binds parameters by position, not by name. This value fills the single ? in the
        ' query, and the "@ManId" label plays no part in matching. A second placeholder would need
        ' its parameter added in the same order.
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId1)
        ' SELECT * makes the columns positional. Item(1) and Item(2) are joined as the name and
        ' Item(4) is the date, so reordering or inserting columns in tblMan changes what the
        ' labels show.
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count  'get the total number of records
        ' Example: one matching row gives Count 1 and index 0. If ManId matches no row, the index
        ' is -1 and the Rows(MaxRows) reads below throw. If ManId matches several rows, the last
        ' one filled is shown.
        MaxRows = MaxRows - 1  'set maxrows = to last record in the dataset to display the newest record to user
        'write family member records to labels
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        ' Visible is set before Text, so if the next line throws, the label is left showing with
        ' its earlier text.
        lblBdateAch1.Visible = True
        ' A null in column 4 cannot convert to String, so this assignment throws. The name line
        ' above tolerates nulls, because the & join turns a null into an empty string.
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        ' Fill leaves an already open connection open, so this Close is what releases it before
        ' the next Open.
        con.Close()  'close sql connection
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        ' The query has no ORDER BY, so when a member has several Main pictures, the provider
        ' decides which one comes first.
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        'retrieve records from the picture table based on the picture type
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId1)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count  'get total number of pictures for the user
        ' The picture always comes from Rows(0), the first Main row, whatever MaxRows holds.
        ' Item(4) of tblPics is the file name, joined to the pics folder under the application
        ' path. With no Main row, Rows(0) throws. With a missing file, Load throws.
        MaxRows = MaxRows - 1  'set maxrows = to last record
        'load the picture of the selected person from the picture table - uses first record for each member
        picAch1.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        ' Reached only if Load succeeded. Zoom scales the image to fit the box and keeps its
        ' aspect ratio.
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        picAch1.Visible = True
        con.Close()  'close sql connection
        'Get information for the second person
        con.Open()  'open data base connection
        ' Same steps as the first member, using AchManId2. The twelve member blocks across the
        ' three routines are copies, so a change to one must be made in all of them.
        ds.Clear()  'clear data set
        'retrieve the record of the second member from the man table
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId2)
        da.Fill(ds, "achDetails")
        ' Same rule as for the first member: no row for AchManId2 gives index -1 and an exception
        ' on the next read.
        MaxRows = ds.Tables("achDetails").Rows.Count  'get the total number of records
        MaxRows = MaxRows - 1  'set maxrows = to last record to display the newest record to user
        'write family member records to labels
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch2.Visible = True
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()  'close sql connection
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve primary pictures of the family member
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId2)
        da.Fill(ds, "achPicture")
        ' Here too, only Rows(0) is loaded. No Main picture for AchManId2 throws there.
        MaxRows = ds.Tables("achPicture").Rows.Count  'get total number of pictures for the user
        MaxRows = MaxRows - 1  'set maxrows = to last record
        'load the picture of the selected person from the picture table - uses first record for each member
        picAch2.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        con.Close()  'close sql connection
        'get information for third family member
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'select the record of the third member from the man table
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId3)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count  'get the total number of records
        MaxRows = MaxRows - 1  'set maxrows = to last record to display the newest record to user
        'write family member records to labels
        lblAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch3.Visible = True
        lblBdateAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()  'close sql connection
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve primary pictures of the family member
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId3)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count  'get total number of Main pictures for the user
        MaxRows = MaxRows - 1  'set maxrows = to last record
        'load the picture of the selected person from the picture table - uses first record for each member
        picAch3.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch3.SizeMode = PictureBoxSizeMode.Zoom
        picAch3.Visible = True
        con.Close()  'close sql connection
    End Sub

    ''' <summary>
    ''' Fills slots 1 to 4 from AchManId1 to AchManId4, in the same way as the three-member routine.
    ''' Slot 5 is not touched. A failed lookup leaves the later slots unchanged.
    ''' </summary>
    Private Sub achPratimTmunot4() ' Procedure to display 4 famous members
        'get the name and picture information for the first member
        con.Open()  'open data base connection
        ' Slots 1 to 3 repeat the three-member routine exactly. A change there must be mirrored
        ' here and in the five-member routine.
        ds.Clear()  'clear data set
        'retrieve the record of the first member from the man table
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId1)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count  'get the total number of records
        MaxRows = MaxRows - 1  'set maxrows = to last record to display the newest record to user
        'write family member records to labels
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch1.Visible = True
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()  'close sql connection
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve primary pictures of the famous member
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId1)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count  'get total number of Main pictures for the user
        MaxRows = MaxRows - 1  'set maxrows = to last record
        'load the picture of the selected person from the picture table - uses first record for each member
        picAch1.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        picAch1.Visible = True
        con.Close()  'close sql connection
        ' get the information and pictures for the second member
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve the record of the second member from the man table
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId2)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count  'get the total number of records
        MaxRows = MaxRows - 1  'set maxrows = to last record to display the newest record to user
        'write family member records to labels
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch2.Visible = True
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()  'close sql connection
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve primary pictures of the family member
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId2)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count  'get total number of Main pictures for the user
        MaxRows = MaxRows - 1  'set maxrows = to last record
        'load the picture of the selected person from the picture table - uses first record for each member
        picAch2.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        con.Close()  'close sql connection
        'get the information and pictures for the third member
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve the record of the third member from the man table
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId3)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count  'get the total number of records
        MaxRows = MaxRows - 1  'set maxrows = to last record to display the newest record to user
        'write family member records to labels
        lblAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch3.Visible = True
        lblBdateAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()  'close sql connection
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve primary pictures of the family member
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId3)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count  'get total number of Main pictures for the user
        MaxRows = MaxRows - 1  'set maxrows = to last record
        'load the picture of the selected person from the picture table - uses first record for each member
        picAch3.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch3.SizeMode = PictureBoxSizeMode.Zoom
        picAch3.Visible = True
        con.Close()  'close sql connection
        'get the picture and information for the fourth member
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve the record of the fourth member from the person table
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId4)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count  'get the total number of records
        MaxRows = MaxRows - 1  'set maxrows = to last record to display the newest record to user
        'write family member records to labels
        lblAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch4.Visible = True
        lblBdateAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()  'close sql connection
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve primary pictures of the family member
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId4)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count  'get total number of Main pictures for the user
        MaxRows = MaxRows - 1  'set maxrows = to last record
        'load the picture of the selected person from the picture table - uses first record for each member
        picAch4.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch4.SizeMode = PictureBoxSizeMode.Zoom
        picAch4.Visible = True
        con.Close()  'close sql connection
    End Sub

    ''' <summary>
    ''' Fills all five slots, so all five ids must be set first. Each member runs the same two
    ''' queries in order: details first, then the main picture.
    ''' </summary>
    Private Sub achPratimTmunot5() ' Procedure to display 5 famous members
        'get the name and picture information for the first member
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve the record of the first member from the man table
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId1)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count  'get the total number of records
        MaxRows = MaxRows - 1  'set maxrows = to last record to display the newest record to user
        'write family member records to labels
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch1.Visible = True
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()  'close sql connection
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve primary pictures of the famous member
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId1)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count  'get total number of Main pictures for the user
        MaxRows = MaxRows - 1  'set maxrows = to last record
        'load the picture of the selected person from the picture table - uses first record for each member
        picAch1.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        picAch1.Visible = True
        con.Close()  'close sql connection
        ' get the information and pictures for the second member
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve the record of the second member from the man table
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId2)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count  'get the total number of records
        MaxRows = MaxRows - 1  'set maxrows = to last record to display the newest record to user
        'write family member records to labels
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch2.Visible = True
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()  'close sql connection
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve primary pictures of the family member
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId2)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count  'get total number of Main pictures for the user
        MaxRows = MaxRows - 1  'set maxrows = to last record
        'load the picture of the selected person from the picture table - uses first record for each member
        picAch2.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        con.Close()  'close sql connection
        'get the information and pictures for the third member
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve the record of the third member from the man table
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId3)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count  'get the total number of records
        MaxRows = MaxRows - 1  'set maxrows = to last record to display the newest record to user
        'write family member records to labels
        lblAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch3.Visible = True
        lblBdateAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()  'close sql connection
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve primary pictures of the family member
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId3)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count  'get total number of Main pictures for the user
        MaxRows = MaxRows - 1  'set maxrows = to last record
        'load the picture of the selected person from the picture table - uses first record for each member
        picAch3.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch3.SizeMode = PictureBoxSizeMode.Zoom
        picAch3.Visible = True
        con.Close()  'close sql connection
        'get the picture and information for the fourth member
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve the record of the fourth member from the person table
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId4)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count  'get the total number of records
        MaxRows = MaxRows - 1  'set maxrows = to last record to display the newest record to user
        'write family member records to labels
        lblAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch4.Visible = True
        lblBdateAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()  'close sql connection
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve primary pictures of the family member
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId4)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count  'get total number of Main pictures for the user
        MaxRows = MaxRows - 1  'set maxrows = to last record
        'load the picture of the selected person from the picture table - uses first record for each member
        picAch4.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch4.SizeMode = PictureBoxSizeMode.Zoom
        picAch4.Visible = True
        con.Close()  'close sql connection
        'get the picture and information for the fifth member
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve the record of the fifth member from the person table
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId5)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count  'get the total number of records
        MaxRows = MaxRows - 1  'set maxrows = to last record to display the newest record to user
        'write family member records to labels
        lblAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch5.Visible = True
        lblBdateAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()  'close sql connection
        con.Open()  'open data base connection
        ds.Clear()  'clear data set
        'retrieve primary pictures of the family member
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId5)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count  'get total number of Main pictures for the user
        MaxRows = MaxRows - 1  'set maxrows = to last record
        'load the picture of the selected person from the picture table - uses first record for each member
        picAch5.Load(App_Path() & "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch5.SizeMode = PictureBoxSizeMode.Zoom
        picAch5.Visible = True
        con.Close()  'close sql connection
    End Sub
End Class
