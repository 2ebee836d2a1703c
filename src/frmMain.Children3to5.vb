' Fills three, four or five child slots on the main form with a name, a birth date and a main
' picture, read from an OLE DB database. The three routines follow one pattern and differ only in
' how many slots they fill, starting from YeledManId1. For each id they query tblMan into the
' "YeledDetails" table of the form-level dataset and write the labels. They then query tblPics
' into "YeledPicture" and load the image file. Every step reuses the same connection, dataset,
' adapter, sql and MaxRows fields, so the blocks must run one after another, each opening and
' closing the connection and clearing the dataset before its Fill.
Option Explicit On
Option Infer Off

Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Declaration "
    'Database connection
    'Dataset for fetching data from database
    'Adapter for filling dataset
    'Sql command
    'Count total row of recordset
    'Variable for current Yeled Man Id
#End Region

#Region " Routines "


    ''' <summary>
    ''' Fills slots 1 to 3 in order and leaves the slot 4 and 5 controls as they were. The first
    ''' exception stops the routine, so the later slots are not filled.
    ''' </summary>
    Private Sub YeledPratimTmunot3()

        'Yeled 1
        con.Open()
        ' DataSet.Clear empties the rows of every table but keeps the tables, so the Fill below
        ' adds only this query's rows to "YeledDetails" instead of adding them after rows from an
        ' earlier child.
        ds.Clear()
        ' The id is joined into the SQL text without quotes, so it is compared with ManId as a
        ' numeric literal.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId1
        ' A new adapter is built for each query because its select text is set when it is
        ' constructed. Fill uses the connection that is already open and leaves it open.
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        'Get current row
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        ' Picks the last fetched row. With one matching record Count is 1 and the index is 0; with
        ' no match the index is -1 and the row lookup below throws. Item(1) and Item(2) are read
        ' by column position, so the name text depends on the column order of tblMan.
        MaxRows = MaxRows - 1
        'Load details
        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled1.Visible = True
        ' Column 4 of the tblMan row becomes the birth date text.
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)

        'Load pictures
        con.Close()
        ' Open throws on a connection that is already open, so each Open here depends on the Close
        ' just before it. If any step throws, the later Close is never reached and the connection
        ' stays open until the selection handler closes it.
        con.Open()
        ' Each Clear empties both named tables, so at every Fill the target table holds only the
        ' rows the current query returns. Rows(0) below therefore belongs to this child and not to
        ' an earlier one.
        ds.Clear()
        ' Only picture rows tagged 'Main' are fetched. The tag is a quoted string literal, while
        ' the id stays unquoted.
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId1 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        'Get count of recordset
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        ' The first returned picture row is used whatever the count. With several 'Main' rows the
        ' one the database returns first wins, and with none Rows(0) throws. Column 4 holds a file
        ' name joined under the pics folder of App_Path(). PictureBox.Load reads the file at once
        ' and throws if it is missing or not an image.
        picYeled1.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        ' Zoom scales the image to fit the box and keeps its aspect ratio.
        picYeled1.SizeMode = PictureBoxSizeMode.Zoom
        ' The box is made visible only after Load returns, so an exception in Load leaves its
        ' visibility as it was.
        picYeled1.Visible = True
        con.Close()

        'Yeled 2
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId2
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        'Get current row
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        'Load details
        lblYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)

        'Load pictures
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId2 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        'Get count of recordset
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled2.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled2.SizeMode = PictureBoxSizeMode.Zoom
        picYeled2.Visible = True
        con.Close()

        'Yeled 3
        con.Open()
        ds.Clear()
        ' Slot 3 reads YeledManId3, so each label and picture box shows the record of its own id
        ' field. Swapping the id fields would swap what the slots show.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId3
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        'Get current row
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        'Load details
        lblYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled3.Visible = True
        lblBdateYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)

        'Load pictures
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId3 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        'Get count of recordset
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled3.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled3.SizeMode = PictureBoxSizeMode.Zoom
        picYeled3.Visible = True
        ' The routine ends with the connection closed, the state that the first Open of any of
        ' these routines needs.
        con.Close()
   
    End Sub

    ''' <summary>
    ''' Runs the same per-slot sequence as the three-slot routine, with a fourth block that fills
    ''' lblYeled4, lblBdateYeled4 and picYeled4 from YeledManId4. Slot 5 is left untouched.
    ''' </summary>
    Private Sub YeledPratimTmunot4()

        'Yeled 1
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId1
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        'Get current row
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        'Load details
        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled1.Visible = True
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)

        'Load pictures
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId1 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        'Get count of recordset
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled1.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled1.SizeMode = PictureBoxSizeMode.Zoom
        picYeled1.Visible = True
        con.Close()

        'Yeled 2
        con.Open()
        ds.Clear()
        ' Slot 2 repeats the details step for YeledManId2. The shared MaxRows is overwritten here,
        ' so it never carries a value from one slot to the next.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId2
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        'Get current row
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        'Load details
        lblYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)

        'Load pictures
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId2 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        'Get count of recordset
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        ' As in every slot, the image comes from Rows(0) of the freshly filled table. MaxRows from
        ' the line above does not take part in choosing it.
        picYeled2.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled2.SizeMode = PictureBoxSizeMode.Zoom
        picYeled2.Visible = True
        con.Close()

        'Yeled 3
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId3
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        'Get current row
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        'Load details
        lblYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled3.Visible = True
        lblBdateYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)

        'Load pictures
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId3 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        'Get count of recordset
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled3.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled3.SizeMode = PictureBoxSizeMode.Zoom
        picYeled3.Visible = True
        con.Close()

        'Yeled 4
        con.Open()
        ds.Clear()
        ' All four id fields are read by this routine. An id with no tblMan row fails at the row
        ' lookup, and slot 4 is then left unfilled.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId4
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        'Get current row
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        'Load details
        lblYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled4.Visible = True
        lblBdateYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)

        'Load pictures
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId4 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        'Get count of recordset
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        ' The file path is App_Path() plus the pics folder plus the stored name, so moving the
        ' pics folder breaks every picture load in these routines.
        picYeled4.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled4.SizeMode = PictureBoxSizeMode.Zoom
        picYeled4.Visible = True
        con.Close()

    End Sub

    ''' <summary>
    ''' Fills all five slots in id order. When every query and file load succeeds, all five name
    ''' labels, birth date labels and picture boxes end up filled and visible.
    ''' </summary>
    Private Sub YeledPratimTmunot5()

        'Yeled 1
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId1
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        'Get current row
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        'Load details
        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled1.Visible = True
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)

        'Load pictures
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId1 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        'Get count of recordset
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled1.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled1.SizeMode = PictureBoxSizeMode.Zoom
        picYeled1.Visible = True
        con.Close()

        'Yeled 2
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId2
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        'Get current row
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        'Load details
        lblYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)

        'Load pictures
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId2 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        'Get count of recordset
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled2.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled2.SizeMode = PictureBoxSizeMode.Zoom
        picYeled2.Visible = True
        con.Close()

        'Yeled 3
        con.Open()
        ds.Clear()
        ' Each slot runs two queries, one for details and one for the picture. Five slots
        ' therefore mean ten open and close cycles on the shared connection.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId3
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        'Get current row
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        'Load details
        lblYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled3.Visible = True
        lblBdateYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)

        'Load pictures
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId3 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        'Get count of recordset
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled3.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled3.SizeMode = PictureBoxSizeMode.Zoom
        picYeled3.Visible = True
        con.Close()

        'Yeled 4
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId4
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        'Get current row
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        'Load details
        lblYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled4.Visible = True
        lblBdateYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)

        'Load pictures
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId4 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        'Get count of recordset
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled4.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled4.SizeMode = PictureBoxSizeMode.Zoom
        picYeled4.Visible = True
        con.Close()

        'Yeled 5
        con.Open()
        ds.Clear()
        ' The fifth block follows the same order for YeledManId5: details first, then the picture,
        ' each on its own open and close of the shared connection.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId5
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        'Get current row
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        'Load details
        lblYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled5.Visible = True
        lblBdateYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)

        'Load pictures
        con.Close()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId5 & ") AND (PicType = 'Main')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        'Get count of recordset
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        ' With no 'Main' row for YeledManId5, Rows(0) throws and the connection opened for this
        ' query stays open, because the Close below is not reached.
        picYeled5.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled5.SizeMode = PictureBoxSizeMode.Zoom
        picYeled5.Visible = True
        ' After this last Close the connection is closed again, the state the opening Open of each
        ' routine expects.
        con.Close()

    End Sub

#End Region


End Class
