' Fills the per-child slots of the form from an OLE DB database. For each of the first four, five
' or six children, it reads the person row from tblMan into a name label and a birth-date label.
' It then reads that child's Main picture row from tblPics and loads the image file into a picture
' box. All three methods share the class-level fields con, ds, da, sql and MaxRows, and they
' expect con to be closed on entry. The child keys come from YeledManId1 to YeledManId6, which
' must be set before the call.
Imports System.Data.OleDb

Partial Public Class frmRashi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles four children by running the same two-query block for slots 1 to 4 in order. This
    ''' method never touches slots 5 and 6, so anything already shown there stays as it was.
    ''' </summary>
    Private Sub YeledPratimTmunot4()
        ' Open must find con closed, because OleDbConnection.Open throws on a connection that is
        ' already open. Since con is open during Fill, the adapter leaves it open, and only the
        ' explicit Close after each block returns it to closed.
        con.Open()
        ' DataSet.Clear removes the rows of every table in ds, including tables filled by other
        ' code. It keeps the tables and their columns, so the Fill below starts from zero rows.
        ds.Clear()
        ' The key is pasted into the SQL without quotes, so YeledManId1 must render as a bare
        ' number. An empty value leaves the WHERE clause incomplete, and Fill throws.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId1
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        ' MaxRows becomes the index of the last row. One matching person gives Count 1 and index
        ' 0. With no match it is -1, and the Rows(-1) lookup below throws.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows -= 1
        ' The name is columns 1 and 2 of the SELECT * result joined by one space. Because it reads
        ' by position, changing the column order of tblMan changes what the label shows.
        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled1.Visible = True
        ' Column 4 reaches the label through VB's implicit conversion to String, so its text
        ' follows the default conversion for the column's type.
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        ' The Close and Open pair gives each query its own open period. Dropping the Close would
        ' make this Open throw.
        con.Open()

        ds.Clear()
        ' PicType is matched against the literal Main. A child whose pictures all have other types
        ' yields no row, Rows(0) below throws, and the later children are not filled.
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId1 & ") AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
        ' Takes the first Main row, not the last, when a child has several. Column 4 of tblPics is
        ' appended after "/Pics/" under the application folder, so it must be a name relative to
        ' that folder. Load reads the file synchronously and throws if it is missing or is not an
        ' image.
        picYeled1.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        ' Zoom scales the image to fit the box while keeping its aspect ratio. The mode only
        ' governs drawing, so setting it after Load is enough.
        picYeled1.SizeMode = PictureBoxSizeMode.Zoom
        ' The box is made visible only after Load returns, so a failed load leaves its visibility
        ' unchanged.
        picYeled1.Visible = True

        con.Close()
        con.Open()


        ds.Clear()
        ' Repeats the child 1 steps with the second key and slot. Child 1's values are already on
        ' its controls, so clearing ds here loses nothing on screen.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId2
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows -= 1
        lblYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()

        ' This Clear matters for the picture lookup. Without it, YeledPicture would still hold
        ' child 1's row, and Rows(0) would load child 1's image into slot 2. The person lookup
        ' would still work, because it reads the last row.
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId2 & ") AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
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
        MaxRows -= 1
        lblYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled3.Visible = True
        lblBdateYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()

        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId3 & ") AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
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
        MaxRows -= 1
        lblYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled4.Visible = True
        lblBdateYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()

        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId4 & ") AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
        ' If any step in the method throws, it stops with con still open and the earlier slots
        ' already filled. The next Open on con then throws until the connection is closed.
        picYeled4.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled4.SizeMode = PictureBoxSizeMode.Zoom
        picYeled4.Visible = True
        con.Close()
    End Sub

    ''' <summary>
    ''' Five-child variant that matches the four-child method for slots 1 to 4, then adds a block
    ''' for YeledManId5. Each block opens con and closes it again before the next block opens it.
    ''' </summary>
    Private Sub YeledPratimTmunot5()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId1
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows -= 1
        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled1.Visible = True
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId1 & ") AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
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
        MaxRows -= 1
        lblYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId2 & ") AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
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
        MaxRows -= 1
        lblYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled3.Visible = True
        lblBdateYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId3 & ") AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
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
        MaxRows -= 1
        lblYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled4.Visible = True
        lblBdateYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId4 & ") AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
        picYeled4.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled4.SizeMode = PictureBoxSizeMode.Zoom
        picYeled4.Visible = True
        con.Close()

        ' The fifth slot keeps the same order as the others: person row first, then picture. If
        ' the picture lookup fails, the fifth name and birth date are already shown.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId5
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows -= 1
        lblYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled5.Visible = True
        lblBdateYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId5 & ") AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
        picYeled5.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled5.SizeMode = PictureBoxSizeMode.Zoom
        picYeled5.Visible = True
        con.Close()
    End Sub

    ''' <summary>
    ''' Six-child variant covering slots 1 to 6. It needs all six keys set, and each key must have a
    ''' tblMan row and a Main row in tblPics; otherwise it stops at the first child that lacks one.
    ''' </summary>
    Private Sub YeledPratimTmunot6()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId1
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows -= 1
        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled1.Visible = True
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId1 & ") AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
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
        MaxRows -= 1
        lblYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId2 & ") AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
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
        MaxRows -= 1
        lblYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled3.Visible = True
        lblBdateYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId3 & ") AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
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
        MaxRows -= 1
        lblYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled4.Visible = True
        lblBdateYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId4 & ") AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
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
        MaxRows -= 1
        lblYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled5.Visible = True
        lblBdateYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId5 & ") AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
        picYeled5.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled5.SizeMode = PictureBoxSizeMode.Zoom
        picYeled5.Visible = True
        con.Close()

        ' Among the three methods, only this one reads YeledManId6, so that key needs a value only
        ' when six children are shown.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId6
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows -= 1
        lblYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled6.Visible = True
        lblBdateYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId6 & ") AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows -= 1
        ' The path uses forward slashes, which Windows path handling accepts alongside
        ' backslashes.
        picYeled6.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled6.SizeMode = PictureBoxSizeMode.Zoom
        picYeled6.Visible = True
        ' This final Close leaves con closed on exit, which is the state the next caller's Open
        ' requires.
        con.Close()
    End Sub

End Class
