Imports System.Data.OleDb
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills slots 1 to 6 in order. Each slot runs two queries: first the person's tblMan row, then
    ''' their tblPics row with PicType 'Main'. Both queries share one DataSet, and the Clear before
    ''' the picture query also drops the achDetails rows just read, so the labels must be set before
    ''' that second block begins. If a step raises an exception, the slots before it stay filled,
    ''' the later ones are not touched, and con is left open for the selection handler to close.
    ''' </summary>
    Private Sub achPratimTmunot6()
        'connect to db
        con.Open()
        'delete everything that was in achDetails
        ds.Clear()
        'this statment selects data from tblman Table and makes sure we've sent in the first man Id to get his name (having been random from the 21 people with achievements)
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId1
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achDetails")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achDetails").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'add the data to the labels
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        ' Items are read by position from SELECT *, so the column order of tblMan is part of this
        ' code. Columns 1 and 2 form the name and column 4 is the birth date. Inserting or
        ' reordering columns in the table changes what these labels show.
        lblBdateAch1.Visible = True
        ' The raw column value is assigned to Text, so its string form comes from the implicit
        ' conversion of that value.
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        'close connection
        con.Close()


        'connect to db make pics sent in the first Id number table data
        con.Open()
        'delete everything that was in achPicture
        ds.Clear()
        'this statment selects the main picture for that ID number (being it's an get a main ach each time
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId1 & ") AND (PicType = 'Main')"
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achPicture")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achPicture").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'taking the first out of the Index directory in tblPics as EX: Achievements.jpg and search the user ID to 
        'get the location of the main picture for that person (even though it's the only one)
        picAch1.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        ' The picture just loaded is the file named in column 4 of the first matching tblPics row,
        ' looked up under the pics folder of App_Path(). If a person has more than one 'Main' row,
        ' only the first one returned is shown. With no such row, Rows(0) raises an exception.
        ' Zoom scales the image to fit the box while keeping its aspect ratio.
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        ' This line is reached only after Load returns, so a file that fails to load never makes
        ' its box visible here.
        picAch1.Visible = True
        'close connection    
        con.Close()


        '*****re-use of the code above from (1 to 2) to display every achievement for every person from 1 to 6*****************

        'connect to db
        con.Open()
        'delete everything that was in achDetails
        ds.Clear()
        'this statment selects data from tblman Table and makes sure we've sent in the first man Id to get his name (having been random from the 21 people with achievements)
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId2
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achDetails")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achDetails").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'add the data to the labels
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        ' Slot 2 uses AchManId2 with the same column positions as slot 1: 1 and 2 for the name, 4
        ' for the birth date.
        lblBdateAch2.Visible = True
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        'close connection
        con.Close()


        'connect to db make pics sent in the first Id number table data
        con.Open()
        'delete everything that was in achPicture
        ds.Clear()
        'this statment selects the main picture for that ID number (being it's an get a main ach each time
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId2 & ") AND (PicType = 'Main')"
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achPicture")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achPicture").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'taking the first out of the Index directory in tblPics as EX: Achievements.jpg and search the user ID to 
        'get the location of the main picture for that person (even though it's the only one)
        picAch2.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        ' Zoom keeps the aspect ratio of the file just loaded, and the box is shown only after
        ' Load succeeds.
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        'close connection    
        con.Close()

        'connect to db
        con.Open()
        'delete everything that was in achDetails
        ds.Clear()
        'this statment selects data from tblman Table and makes sure we've sent in the first man Id to get his name (having been random from the 21 people with achievements)
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId3
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achDetails")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achDetails").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'add the data to the labels
        lblAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        ' Slot 3 uses AchManId3 with the same column positions as slot 1.
        lblBdateAch3.Visible = True
        lblBdateAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        'close connection
        con.Close()


        'connect to db make pics sent in the first Id number table data
        con.Open()
        'delete everything that was in achPicture
        ds.Clear()
        'this statment selects the main picture for that ID number (being it's an get a main ach each time
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId3 & ") AND (PicType = 'Main')"
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achPicture")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achPicture").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'taking the first out of the Index directory in tblPics as EX: Achievements.jpg and search the user ID to 
        'get the location of the main picture for that person (even though it's the only one)
        picAch3.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        ' The file name comes from Rows(0), which the Clear above makes the current person's row.
        picAch3.SizeMode = PictureBoxSizeMode.Zoom
        picAch3.Visible = True
        'close connection    
        con.Close()

        'connect to db
        con.Open()
        'delete everything that was in achDetails
        ds.Clear()
        'this statment selects data from tblman Table and makes sure we've sent in the first man Id to get his name (having been random from the 21 people with achievements)
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId4
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achDetails")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achDetails").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'add the data to the labels
        lblAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        ' Slot 4 uses AchManId4 with the same column positions as slot 1.
        lblBdateAch4.Visible = True
        lblBdateAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        'close connection
        con.Close()


        'connect to db make pics sent in the first Id number table data
        con.Open()
        'delete everything that was in achPicture
        ds.Clear()
        'this statment selects the main picture for that ID number (being it's an get a main ach each time
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId4 & ") AND (PicType = 'Main')"
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achPicture")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achPicture").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'taking the first out of the Index directory in tblPics as EX: Achievements.jpg and search the user ID to 
        'get the location of the main picture for that person (even though it's the only one)
        picAch4.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch4.SizeMode = PictureBoxSizeMode.Zoom
        picAch4.Visible = True
        'close connection    
        con.Close()

        'connect to db
        con.Open()
        'delete everything that was in achDetails
        ds.Clear()
        'this statment selects data from tblman Table and makes sure we've sent in the first man Id to get his name (having been random from the 21 people with achievements)
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId5
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achDetails")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achDetails").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'add the data to the labels
        lblAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        ' Slot 5 uses AchManId5 with the same column positions as slot 1.
        lblBdateAch5.Visible = True
        lblBdateAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        'close connection
        con.Close()


        'connect to db make pics sent in the first Id number table data
        con.Open()
        'delete everything that was in achPicture
        ds.Clear()
        'this statment selects the main picture for that ID number (being it's an get a main ach each time
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId5 & ") AND (PicType = 'Main')"
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achPicture")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achPicture").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'taking the first out of the Index directory in tblPics as EX: Achievements.jpg and search the user ID to 
        'get the location of the main picture for that person (even though it's the only one)
        picAch5.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch5.SizeMode = PictureBoxSizeMode.Zoom
        picAch5.Visible = True
        'close connection    
        con.Close()

        'connect to db
        con.Open()
        'delete everything that was in achDetails
        ds.Clear()
        'this statment selects data from tblman Table and makes sure we've sent in the first man Id to get his name (having been random from the 21 people with achievements)
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId6
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achDetails")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achDetails").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'add the data to the labels
        lblAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        ' Slot 6 uses AchManId6 with the same column positions as slot 1. It is the last slot this
        ' method fills, so slot 7 keeps whatever it showed before.
        lblBdateAch6.Visible = True
        lblBdateAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        'close connection
        con.Close()


        'connect to db make pics sent in the first Id number table data
        con.Open()
        'delete everything that was in achPicture
        ds.Clear()
        'this statment selects the main picture for that ID number (being it's an get a main ach each time
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId6 & ") AND (PicType = 'Main')"
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achPicture")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achPicture").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'taking the first out of the Index directory in tblPics as EX: Achievements.jpg and search the user ID to 
        'get the location of the main picture for that person (even though it's the only one)
        picAch6.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        ' After this block the connection is closed and the DataSet holds only slot 6's picture
        ' row.
        picAch6.SizeMode = PictureBoxSizeMode.Zoom
        picAch6.Visible = True
        'close connection    
        con.Close()


    End Sub

    ''' <summary>
    ''' Fills slots 1 to 7 with the same two queries per slot, in the same order as
    ''' achPratimTmunot6, plus slot 7 for AchManId7. The two methods repeat the same code, so a
    ''' change to the queries, column positions or picture folder has to be made in both.
    ''' </summary>
    Private Sub achPratimTmunot7()
        'connect to db
        con.Open()
        'delete everything that was in achDetails
        ds.Clear()
        'this statment selects data from tblman Table and makes sure we've sent in the first man Id to get his name (having been random from the 21 people with achievements)
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId1
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achDetails")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achDetails").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'add the data to the labels
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        ' The column positions are the same as in achPratimTmunot6: 1 and 2 for the name, 4 for
        ' the birth date.
        lblBdateAch1.Visible = True
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        'close connection
        con.Close()


        'connect to db make pics sent in the first Id number table data
        con.Open()
        'delete everything that was in achPicture
        ds.Clear()
        'this statment selects the main picture for that ID number (being it's an get a main ach each time
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId1 & ") AND (PicType = 'Main')"
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achPicture")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achPicture").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'taking the first out of the Index directory in tblPics as EX: Achievements.jpg and search the user ID to 
        'get the location of the main picture for that person (even though it's the only one)
        picAch1.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        ' The first matching 'Main' row names the file, and a missing file raises in Load before
        ' the box is shown.
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        picAch1.Visible = True
        'close connection    
        con.Close()


        '*****re-use of the code above from (1 to 2) to display every achievement for every person from 1 to 7*****************

        'connect to db
        con.Open()
        'delete everything that was in achDetails
        ds.Clear()
        'this statment selects data from tblman Table and makes sure we've sent in the first man Id to get his name (having been random from the 21 people with achievements)
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId2
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achDetails")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achDetails").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'add the data to the labels
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch2.Visible = True
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        'close connection
        con.Close()


        'connect to db make pics sent in the first Id number table data
        con.Open()
        'delete everything that was in achPicture
        ds.Clear()
        'this statment selects the main picture for that ID number (being it's an get a main ach each time
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId2 & ") AND (PicType = 'Main')"
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achPicture")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achPicture").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'taking the first out of the Index directory in tblPics as EX: Achievements.jpg and search the user ID to 
        'get the location of the main picture for that person (even though it's the only one)
        picAch2.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        'close connection    
        con.Close()

        'connect to db
        con.Open()
        'delete everything that was in achDetails
        ds.Clear()
        'this statment selects data from tblman Table and makes sure we've sent in the first man Id to get his name (having been random from the 21 people with achievements)
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId3
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achDetails")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achDetails").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'add the data to the labels
        lblAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch3.Visible = True
        lblBdateAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        'close connection
        con.Close()


        'connect to db make pics sent in the first Id number table data
        con.Open()
        'delete everything that was in achPicture
        ds.Clear()
        'this statment selects the main picture for that ID number (being it's an get a main ach each time
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId3 & ") AND (PicType = 'Main')"
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achPicture")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achPicture").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'taking the first out of the Index directory in tblPics as EX: Achievements.jpg and search the user ID to 
        'get the location of the main picture for that person (even though it's the only one)
        picAch3.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch3.SizeMode = PictureBoxSizeMode.Zoom
        picAch3.Visible = True
        'close connection    
        con.Close()

        'connect to db
        con.Open()
        'delete everything that was in achDetails
        ds.Clear()
        'this statment selects data from tblman Table and makes sure we've sent in the first man Id to get his name (having been random from the 21 people with achievements)
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId4
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achDetails")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achDetails").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'add the data to the labels
        lblAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch4.Visible = True
        lblBdateAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        'close connection
        con.Close()


        'connect to db make pics sent in the first Id number table data
        con.Open()
        'delete everything that was in achPicture
        ds.Clear()
        'this statment selects the main picture for that ID number (being it's an get a main ach each time
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId4 & ") AND (PicType = 'Main')"
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achPicture")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achPicture").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'taking the first out of the Index directory in tblPics as EX: Achievements.jpg and search the user ID to 
        'get the location of the main picture for that person (even though it's the only one)
        picAch4.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch4.SizeMode = PictureBoxSizeMode.Zoom
        picAch4.Visible = True
        'close connection    
        con.Close()

        'connect to db
        con.Open()
        'delete everything that was in achDetails
        ds.Clear()
        'this statment selects data from tblman Table and makes sure we've sent in the first man Id to get his name (having been random from the 21 people with achievements)
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId5
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achDetails")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achDetails").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'add the data to the labels
        lblAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch5.Visible = True
        lblBdateAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        'close connection
        con.Close()


        'connect to db make pics sent in the first Id number table data
        con.Open()
        'delete everything that was in achPicture
        ds.Clear()
        'this statment selects the main picture for that ID number (being it's an get a main ach each time
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId5 & ") AND (PicType = 'Main')"
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achPicture")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achPicture").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'taking the first out of the Index directory in tblPics as EX: Achievements.jpg and search the user ID to 
        'get the location of the main picture for that person (even though it's the only one)
        picAch5.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch5.SizeMode = PictureBoxSizeMode.Zoom
        picAch5.Visible = True
        'close connection    
        con.Close()

        'connect to db
        con.Open()
        'delete everything that was in achDetails
        ds.Clear()
        'this statment selects data from tblman Table and makes sure we've sent in the first man Id to get his name (having been random from the 21 people with achievements)
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId6
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achDetails")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achDetails").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'add the data to the labels
        lblAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch6.Visible = True
        lblBdateAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        'close connection
        con.Close()


        'connect to db make pics sent in the first Id number table data
        con.Open()
        'delete everything that was in achPicture
        ds.Clear()
        'this statment selects the main picture for that ID number (being it's an get a main ach each time
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId6 & ") AND (PicType = 'Main')"
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achPicture")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achPicture").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'taking the first out of the Index directory in tblPics as EX: Achievements.jpg and search the user ID to 
        'get the location of the main picture for that person (even though it's the only one)
        picAch6.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch6.SizeMode = PictureBoxSizeMode.Zoom
        picAch6.Visible = True
        'close connection    
        con.Close()

        'connect to db
        con.Open()
        'delete everything that was in achDetails
        ds.Clear()
        'this statment selects data from tblman Table and makes sure we've sent in the first man Id to get his name (having been random from the 21 people with achievements)
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId7
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achDetails")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achDetails").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'add the data to the labels
        lblAch7.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        ' Slot 7 is filled only here, from AchManId7, with the same column positions as the other
        ' slots.
        lblBdateAch7.Visible = True
        lblBdateAch7.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        'close connection
        con.Close()


        'connect to db make pics sent in the first Id number table data
        con.Open()
        'delete everything that was in achPicture
        ds.Clear()
        'this statment selects the main picture for that ID number (being it's an get a main ach each time
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId7 & ") AND (PicType = 'Main')"
        'open the adapter
        da = New OleDbDataAdapter(sql, con)
        'get the data
        da.Fill(ds, "achPicture")
        'get the total number of rows in ds
        MaxRows = ds.Tables("achPicture").Rows.Count
        'take one away to be able to use the row count and not have an error
        MaxRows = MaxRows - 1
        'taking the first out of the Index directory in tblPics as EX: Achievements.jpg and search the user ID to 
        'get the location of the main picture for that person (even though it's the only one)
        picAch7.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        ' The picture for slot 7 follows the same rules as the others: first 'Main' row, column 4,
        ' under the pics folder.
        picAch7.SizeMode = PictureBoxSizeMode.Zoom
        picAch7.Visible = True
        'close connection    
        con.Close()


    End Sub
End Class
