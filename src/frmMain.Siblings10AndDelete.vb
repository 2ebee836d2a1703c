' Fills ten person slots with a name, a column-4 value and a main picture read from an OLE DB
' database. A click on one of those pictures sets lstMan.Text from the slot's labels. The delete
' button removes the person in ManId together with their pictures and connections, and the family
' pictures show a hand cursor while the mouse is over them. Every query shares the form-level con,
' ds, da and sql fields, so each block opens the connection, clears ds, fills, reads and closes
' before the next block starts. achPratimTmunot10 must run before the picture clicks, because
' those handlers only read label text it writes.
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs twenty queries in fixed pairs: for slot n it reads the tblMan row for AchManIdn into
    ''' lblAchn and lblBdateAchn, then the 'Main' tblPics row into picAchn. The ten pairs differ
    ''' only in the id field and the controls they write, so a change to one block must be repeated
    ''' in all ten. Nothing checks the ids first, so each of them must match a tblMan row and a Main
    ''' picture for the method to reach the end.
    ''' </summary>
    Private Sub achPratimTmunot10()
        ' Open raises an exception if con is already open, so this block depends on the caller,
        ' and each later block on the one before it, having closed the connection.
        con.Open()
        ' Clear empties every table in the shared ds but keeps the tables, so Rows.Count below
        ' counts only this query's rows. Without it, the achPicture read at Rows(0) would keep
        ' returning slot 1's picture for every later slot.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId1
        da = New OleDbDataAdapter(sql, con)
        ' Fill runs the SELECT and appends the result rows to the 'achDetails' table in ds,
        ' creating that table on first use.
        da.Fill(ds, "achDetails")
        ' MaxRows ends up as the index of the last row: one match gives Count 1 and index 0. With
        ' no match, Count is 0, the index becomes -1, and Rows(-1) raises an exception before
        ' con.Close, leaving the connection open.
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' The label shows columns 1 and 2 of the row joined by one space, so values 'A' and 'B'
        ' give 'A B'; column 0 is not shown. The click handlers later rebuild a list entry from
        ' this text.
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch1.Visible = True
        ' Column 4 of the tblMan row goes into the lblBdateAch label, which is made visible first;
        ' this text becomes the left part of the string the click handlers build.
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId1 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        ' Unlike the details read, the picture is taken from Rows(0), the first matching row, so
        ' MaxRows plays no part here. If one id has several Main pictures, only the first row
        ' returned is loaded.
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Column 4 of the tblPics row holds a file name relative to the pics folder under
        ' App_Path(). Load reads the file at once and raises an exception if the file is missing
        ' or no row was found, again before con.Close.
        picAch1.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        ' Zoom scales the image to fit the box while keeping its proportions.
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        picAch1.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId2
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch2.Visible = True
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId2 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch2.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId3
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch3.Visible = True
        lblBdateAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId3 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch3.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch3.SizeMode = PictureBoxSizeMode.Zoom
        picAch3.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId4
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch4.Visible = True
        lblBdateAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId4 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch4.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch4.SizeMode = PictureBoxSizeMode.Zoom
        picAch4.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId5
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch5.Visible = True
        lblBdateAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId5 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch5.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch5.SizeMode = PictureBoxSizeMode.Zoom
        picAch5.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId6
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch6.Visible = True
        lblBdateAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId6 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch6.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch6.SizeMode = PictureBoxSizeMode.Zoom
        picAch6.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId7
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch7.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch7.Visible = True
        lblBdateAch7.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId7 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch7.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch7.SizeMode = PictureBoxSizeMode.Zoom
        picAch7.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId8
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch8.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch8.Visible = True
        lblBdateAch8.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId8 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch8.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch8.SizeMode = PictureBoxSizeMode.Zoom
        picAch8.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId9
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch9.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch9.Visible = True
        lblBdateAch9.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId9 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch9.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch9.SizeMode = PictureBoxSizeMode.Zoom
        picAch9.Visible = True
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & AchManId10
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch10.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch10.Visible = True
        lblBdateAch10.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & AchManId10 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch10.Load(App_Path() & "\pics\" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch10.SizeMode = PictureBoxSizeMode.Zoom
        picAch10.Visible = True
        ' After this Close all ten slots are filled and visible, and the connection is left closed
        ' for whatever opens it next.
        con.Close()
    End Sub

    ''' <summary>
    ''' Each picAch click builds '&lt;lblBdateAch text&gt; - &lt;lblAch text&gt;', so labels holding
    ''' 'X' and 'A B' give 'X - A B', and assigns it to lstMan.Text. The result matches a list entry
    ''' only if the list holds entries with that same order and separator. If achPratimTmunot10 has
    ''' not filled the labels yet, the string is made from whatever text they held before.
    ''' </summary>
    Private Sub picAch1_Click(sender As Object, e As EventArgs) Handles picAch1.Click
        lstMan.Text = lblBdateAch1.Text & " - " & lblAch1.Text
    End Sub

    ''' <summary>
    ''' The handlers for slots 2 to 10 repeat the slot 1 pattern with their own label pair, so a
    ''' format change must be made in all ten.
    ''' </summary>
    Private Sub picAch2_Click(sender As Object, e As EventArgs) Handles picAch2.Click
        lstMan.Text = lblBdateAch2.Text & " - " & lblAch2.Text
    End Sub

    Private Sub picAch3_Click(sender As Object, e As EventArgs) Handles picAch3.Click
        lstMan.Text = lblBdateAch3.Text & " - " & lblAch3.Text
    End Sub

    Private Sub picAch4_Click(sender As Object, e As EventArgs) Handles picAch4.Click
        lstMan.Text = lblBdateAch4.Text & " - " & lblAch4.Text
    End Sub

    Private Sub picAch5_Click(sender As Object, e As EventArgs) Handles picAch5.Click
        lstMan.Text = lblBdateAch5.Text & " - " & lblAch5.Text
    End Sub

    Private Sub picAch6_Click(sender As Object, e As EventArgs) Handles picAch6.Click
        lstMan.Text = lblBdateAch6.Text & " - " & lblAch6.Text
    End Sub

    Private Sub picAch7_Click(sender As Object, e As EventArgs) Handles picAch7.Click
        lstMan.Text = lblBdateAch7.Text & " - " & lblAch7.Text
    End Sub

    Private Sub picAch8_Click(sender As Object, e As EventArgs) Handles picAch8.Click
        lstMan.Text = lblBdateAch8.Text & " - " & lblAch8.Text
    End Sub

    Private Sub picAch9_Click(sender As Object, e As EventArgs) Handles picAch9.Click
        lstMan.Text = lblBdateAch9.Text & " - " & lblAch9.Text
    End Sub

    Private Sub picAch10_Click(sender As Object, e As EventArgs) Handles picAch10.Click
        lstMan.Text = lblBdateAch10.Text & " - " & lblAch10.Text
    End Sub

    ''' <summary>
    ''' Deletes the person in ManId after two guards: a list of exactly one entry is refused, and
    ''' otherwise the user must answer Yes. The three DELETE statements run in the order pictures,
    ''' connections, then the tblMan row, so no tblPics or tblConnections row is left pointing at a
    ''' removed ManId. Each statement is sent through an adapter's Fill, which executes it and
    ''' returns no rows, so the named tables stay empty.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' Only a count of exactly one blocks deletion; with two or more entries, or with none, the
        ' confirmation is shown. The message tells the user to add a new contact before removing
        ' the existing relationship.
        If lstMan.Items.Count = 1 Then
            ' MsgBoxRight aligns the text to the right.
            MsgBox("Unable to delete it" & vbNewLine & "Have to add new contact, and then delete the existing relationship",
                   MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Critical, "Error")
        Else
            ' The dialog quotes lstMan.Text while the statements below use the ManId field;
            ' nothing here ties the two together, so they must already refer to the same person.
            ' MsgBoxRtlReading shows the text in right-to-left reading order, and the returned
            ' MsgBoxResult is widened to Long for the comparison with vbYes.
            Dim X As Long = MsgBox("Warning" & vbNewLine & vbNewLine & "This action will delete:" & vbNewLine & lstMan.Text &
                                   vbNewLine & vbNewLine & "from database" & vbNewLine & vbNewLine & "Are you sure?",
                                   MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading +
                                       MsgBoxStyle.Critical, "Delete")
            ' Only a Yes answer goes on to delete.
            If X = vbYes Then

                '//Delete Pics//
                con.Open()
                ds.Clear()
                ' The person's pictures go first. Only tblPics rows are removed; no image file
                ' under the pics folder is touched.
                sql = "DELETE FROM tblPics WHERE ManId = " & ManId
                da = New OleDbDataAdapter(sql, con)
                da.Fill(ds, "MechakPics")
                con.Close()

                '//Delete Connections//
                con.Open()
                ds.Clear()
                ' Both columns are matched, so a connection row is removed whether this person
                ' appears in its ManId or in its ManId2.
                sql = "DELETE FROM tblConnections WHERE (ManId = " & ManId & ") OR (ManId2 = " & ManId & ")"
                da = New OleDbDataAdapter(sql, con)
                da.Fill(ds, "MechakConnections")
                con.Close()

                '//Delete ManId//
                con.Open()
                ' Dispose releases the previous adapter before a new one replaces it. ds is not
                ' cleared at this step, but the earlier DELETE fills added no rows to it.
                da.Dispose()
                ' The person row is removed last, once no picture or connection row in those two
                ' tables still refers to its id.
                sql = "DELETE FROM tblMan WHERE ManId = " & ManId
                da = New OleDbDataAdapter(sql, con)
                da.Fill(ds, "MechakManId")
                con.Close()

                'Go to the first person in list
                con.Close()
                ' Both calls run after con has been closed, so any of them that opens it again
                ' starts from a closed connection. Calling Close on an already closed connection,
                ' as the line above does, has no effect.
                HaaleShemotLalist()
                HaaleBdateNames()
            End If
        End If
    End Sub

    ''' <summary>
    ''' MouseMove and MouseLeave handlers for picFather, picZug, picMother, the ten picYeled boxes
    ''' and the ten picAch boxes all toggle the form's own Cursor. Because the cursor belongs to the
    ''' form, the Leave handler in each pair is what puts the default back.
    ''' </summary>
    Private Sub picFather_MouseLeave(sender As Object, e As EventArgs) Handles picFather.MouseLeave
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' MouseMove fires repeatedly while the pointer moves over the box, and each call reassigns the
    ''' same Hand cursor.
    ''' </summary>
    Private Sub picFather_MouseMove(sender As Object, e As MouseEventArgs) Handles picFather.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picZug_MouseLeave(sender As Object, e As EventArgs) Handles picZug.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picZug_MouseMove(sender As Object, e As MouseEventArgs) Handles picZug.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picMother_MouseLeave(sender As Object, e As EventArgs) Handles picMother.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picMother_MouseMove(sender As Object, e As MouseEventArgs) Handles picMother.MouseMove
        Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' The picYeled boxes get the same hand cursor. Their MouseLeave handlers follow after all ten
    ''' MouseMove handlers instead of being paired with them.
    ''' </summary>
    Private Sub picYeled1_MouseMove(sender As Object, e As MouseEventArgs) Handles picYeled1.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picYeled2_MouseMove(sender As Object, e As MouseEventArgs) Handles picYeled2.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picYeled3_MouseMove(sender As Object, e As MouseEventArgs) Handles picYeled3.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picYeled4_MouseMove(sender As Object, e As MouseEventArgs) Handles picYeled4.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picYeled5_MouseMove(sender As Object, e As MouseEventArgs) Handles picYeled5.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picYeled6_MouseMove(sender As Object, e As MouseEventArgs) Handles picYeled6.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picYeled7_MouseMove(sender As Object, e As MouseEventArgs) Handles picYeled7.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picYeled8_MouseMove(sender As Object, e As MouseEventArgs) Handles picYeled8.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picYeled9_MouseMove(sender As Object, e As MouseEventArgs) Handles picYeled9.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picYeled10_MouseMove(sender As Object, e As MouseEventArgs) Handles picYeled10.MouseMove
        Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Without this reset, the hand set by the picYeled1 MouseMove handler would stay on the whole
    ''' form after the pointer left the box.
    ''' </summary>
    Private Sub picYeled1_MouseLeave(sender As Object, e As EventArgs) Handles picYeled1.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled2_MouseLeave(sender As Object, e As EventArgs) Handles picYeled2.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled3_MouseLeave(sender As Object, e As EventArgs) Handles picYeled3.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled4_MouseLeave(sender As Object, e As EventArgs) Handles picYeled4.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled5_MouseLeave(sender As Object, e As EventArgs) Handles picYeled5.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled6_MouseLeave(sender As Object, e As EventArgs) Handles picYeled6.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled7_MouseLeave(sender As Object, e As EventArgs) Handles picYeled7.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled8_MouseLeave(sender As Object, e As EventArgs) Handles picYeled8.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled9_MouseLeave(sender As Object, e As EventArgs) Handles picYeled9.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled10_MouseLeave(sender As Object, e As EventArgs) Handles picYeled10.MouseLeave
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' These picAch handlers give the hint for the pictures whose Click handlers fill lstMan.Text.
    ''' The method names start with lower-case picach, but their Handles clauses bind them to the
    ''' picAch controls.
    ''' </summary>
    Private Sub picach1_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch1.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picach2_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch2.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picach3_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch3.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picach4_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch4.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picach5_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch5.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picach6_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch6.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picach7_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch7.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picach8_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch8.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picach9_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch9.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picach10_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch10.MouseMove
        Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Restores the default cursor when the pointer leaves picAch1, pairing with the MouseMove
    ''' handler above that set Hand.
    ''' </summary>
    Private Sub picach1_MouseLeave(sender As Object, e As EventArgs) Handles picAch1.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picach2_MouseLeave(sender As Object, e As EventArgs) Handles picAch2.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picach3_MouseLeave(sender As Object, e As EventArgs) Handles picAch3.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picach4_MouseLeave(sender As Object, e As EventArgs) Handles picAch4.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picach5_MouseLeave(sender As Object, e As EventArgs) Handles picAch5.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picach6_MouseLeave(sender As Object, e As EventArgs) Handles picAch6.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picach7_MouseLeave(sender As Object, e As EventArgs) Handles picAch7.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picach8_MouseLeave(sender As Object, e As EventArgs) Handles picAch8.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picach9_MouseLeave(sender As Object, e As EventArgs) Handles picAch9.MouseLeave
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' This is the last of the twenty picAch cursor handlers. A new slot would need its own
    ''' MouseMove and MouseLeave pair, a Click handler and a query block in achPratimTmunot10.
    ''' </summary>
    Private Sub picach10_MouseLeave(sender As Object, e As EventArgs) Handles picAch10.MouseLeave
        Cursor = Cursors.Default
    End Sub
End Class
