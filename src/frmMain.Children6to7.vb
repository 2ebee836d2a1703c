Imports System.Data.OleDb
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '-- declare global variables

    '==================================================================================================
    '================================ Yeladim Man Details Picture Sub =================================
    '============================================== 6 Children ========================================
    '==================================================================================================
    Private Sub YeledPratimTmunot6()

        ' Fills slots 1 to 6 from YeledManId1 to YeledManId6, with one tblMan query and one
        ' tblPics query per child. Each query opens con and closes it before the next Open,
        ' because OleDbConnection.Open on a connection that is already open throws
        ' InvalidOperationException.
        con.Open()
        ' Clear empties the rows of every table in ds but keeps the tables, so the Fill below adds
        ' only this child's rows.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId1
        da = New OleDbDataAdapter(sql, con)
        ' The first Fill creates a table named "YeledDetails" and later Fills reuse it, which is
        ' why the table is read by that name below.
        da.Fill(ds, "YeledDetails")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        ' If several rows share a ManId, the last one is used. If there is no row, MaxRows is -1
        ' and Rows(-1) throws, so each ManId must exist in tblMan.
        MaxRows = MaxRows - 1

        ' Columns are read by position from SELECT *, so the column order of tblMan is part of the
        ' contract: columns 1 and 2 form the shown name, joined by one space, and column 4 is the
        ' birth date.
        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled1.Visible = True
        ' The value is converted to String implicitly, so a date shows in the current culture's
        ' format.
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '-- End of populating the textboxes controls with the result from the ds dataset.

        con.Close()

        '-- start of picture of Man 1
        con.Open()
        ' Without this Clear, rows left from an earlier child would stay first in "YeledPicture"
        ' and Rows(0) below would pick that child's photo.
        ds.Clear()
        ' Only rows whose PicType is exactly 'Main' count as the child's photo.
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId1 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        ' Rows(0) is the first matching 'Main' row in the order the database returns it. Column 4
        ' of tblPics holds a file name relative to the pics folder under App_Path(). At least one
        ' row is needed, or Rows(0) throws. Load reads the file synchronously and throws if the
        ' file cannot be found or read.
        picYeled1.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))

        ' Zoom fits the image inside the box and keeps its aspect ratio, so photos of any size fit
        ' the slot.
        picYeled1.SizeMode = PictureBoxSizeMode.Zoom
        ' This comes after Load, so a load that throws leaves the box's visibility as it was.
        picYeled1.Visible = True
        con.Close()
        '-- End of picture of Man 1
        '==================================================================================================


        '==================================================================================================
        '-- start of picture of Man 2
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId2
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1

        lblYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '-- End of populating the textboxes controls with the result from the ds dataset.

        con.Close()

        '-- start of picture of Man 2
        con.Open()
        ' Clearing here also empties "YeledDetails", which does no harm because child 2's name and
        ' date are already on the labels.
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId2 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled2.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))

        picYeled2.SizeMode = PictureBoxSizeMode.Zoom
        picYeled2.Visible = True
        con.Close()
        '-- End of picture of Man 2
        '==================================================================================================

        '==================================================================================================
        '-- start of picture of Man 3
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId3
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1

        lblYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled3.Visible = True
        lblBdateYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '-- End of populating the textboxes controls with the result from the ds dataset.

        con.Close()

        '-- start of picture of Man 3
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId3 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled3.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))

        picYeled3.SizeMode = PictureBoxSizeMode.Zoom
        picYeled3.Visible = True
        con.Close()
        '-- End of picture of Man 3
        '==================================================================================================
        '==================================================================================================
        '-- start of picture of Man 4
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId4
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1

        lblYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled4.Visible = True
        lblBdateYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '-- End of populating the textboxes controls with the result from the ds dataset.

        con.Close()

        '-- start of picture of Man 4
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId4 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled4.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))

        picYeled4.SizeMode = PictureBoxSizeMode.Zoom
        picYeled4.Visible = True
        con.Close()
        '-- End of picture of Man 4
        '==================================================================================================

        '==================================================================================================
        '-- start of picture of Man 5
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId5
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1

        lblYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled5.Visible = True
        lblBdateYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '-- End of populating the textboxes controls with the result from the ds dataset.

        con.Close()

        '-- start of picture of Man 5
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId5 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled5.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))

        picYeled5.SizeMode = PictureBoxSizeMode.Zoom
        picYeled5.Visible = True
        con.Close()
        '-- End of picture of Man 5
        '==================================================================================================

        '==================================================================================================
        '-- start of picture of Man 6
        con.Open()
        ' This is the last slot this sub fills. lblYeled7, lblBdateYeled7 and picYeled7 keep
        ' whatever they showed before.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId6
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1

        lblYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled6.Visible = True
        lblBdateYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '-- End of populating the textboxes controls with the result from the ds dataset.

        con.Close()

        '-- start of picture of Man 6
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId6 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled6.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))

        picYeled6.SizeMode = PictureBoxSizeMode.Zoom
        picYeled6.Visible = True
        ' Every block ends with con closed, so a later query can open it again.
        con.Close()
        '-- End of picture of Man 6
        '==================================================================================================

    End Sub
    '==================================================================================================
    '================================= End of Yeladim Man Details =====================================
    '============================================== 6 Children ========================================
    '==================================================================================================



    '==================================================================================================
    '================================ Yeladim Man Details Picture Sub =================================
    '============================================== 7 Children ========================================
    '==================================================================================================
    Private Sub YeledPratimTmunot7()

        '-- start of picture of Man 1
        con.Open()
        ' Same steps as YeledPratimTmunot6, but for slots 1 to 7 from YeledManId1 to YeledManId7.
        ' All seven ids must be set, and each needs a tblMan row and a 'Main' row in tblPics.
        ' Children are filled in order, so a throw for one child leaves the earlier slots already
        ' shown.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId1
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1

        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled1.Visible = True
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '-- End of populating the textboxes controls with the result from the ds dataset.

        con.Close()

        '-- start of picture of Man 1
        con.Open()
        ' The Clear is needed for the same reason as in YeledPratimTmunot6: Rows(0) must come from
        ' this child's picture query.
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId1 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled1.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))

        picYeled1.SizeMode = PictureBoxSizeMode.Zoom
        picYeled1.Visible = True
        con.Close()
        '-- End of picture of Man 1
        '==================================================================================================


        '==================================================================================================
        '-- start of picture of Man 2
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId2
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1

        lblYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '-- End of populating the textboxes controls with the result from the ds dataset.

        con.Close()

        '-- start of picture of Man 2
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId2 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled2.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))

        picYeled2.SizeMode = PictureBoxSizeMode.Zoom
        picYeled2.Visible = True
        con.Close()
        '-- End of picture of Man 2
        '==================================================================================================

        '==================================================================================================
        '-- start of picture of Man 3
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId3
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1

        lblYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled3.Visible = True
        lblBdateYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '-- End of populating the textboxes controls with the result from the ds dataset.

        con.Close()

        '-- start of picture of Man 3
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId3 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled3.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))

        picYeled3.SizeMode = PictureBoxSizeMode.Zoom
        picYeled3.Visible = True
        con.Close()
        '-- End of picture of Man 3
        '==================================================================================================
        '==================================================================================================
        '-- start of picture of Man 4
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId4
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1

        lblYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled4.Visible = True
        lblBdateYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '-- End of populating the textboxes controls with the result from the ds dataset.

        con.Close()

        '-- start of picture of Man 4
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId4 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled4.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))

        picYeled4.SizeMode = PictureBoxSizeMode.Zoom
        picYeled4.Visible = True
        con.Close()
        '-- End of picture of Man 4
        '==================================================================================================

        '==================================================================================================
        '-- start of picture of Man 5
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId5
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1

        lblYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled5.Visible = True
        lblBdateYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '-- End of populating the textboxes controls with the result from the ds dataset.

        con.Close()

        '-- start of picture of Man 5
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId5 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled5.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))

        picYeled5.SizeMode = PictureBoxSizeMode.Zoom
        picYeled5.Visible = True
        con.Close()
        '-- End of picture of Man 5
        '==================================================================================================

        '==================================================================================================
        '-- start of picture of Man 6
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId6
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1

        lblYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled6.Visible = True
        lblBdateYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '-- End of populating the textboxes controls with the result from the ds dataset.

        con.Close()

        '-- start of picture of Man 6
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId6 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        picYeled6.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))

        picYeled6.SizeMode = PictureBoxSizeMode.Zoom
        picYeled6.Visible = True
        con.Close()
        '-- End of picture of Man 6
        '==================================================================================================

        '==================================================================================================
        '-- start of picture of Man 7
        con.Open()
        ' Slot 7 is filled only by this sub.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId7
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1

        lblYeled7.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled7.Visible = True
        lblBdateYeled7.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        '-- End of populating the textboxes controls with the result from the ds dataset.

        con.Close()

        '-- start of picture of Man 7
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId7 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")

        '-- populating the textboxes controls with the result from the ds dataset.
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1

        ' Same rules as the other slots: one 'Main' row is needed, and its file must exist under
        ' the pics folder.
        picYeled7.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))

        picYeled7.SizeMode = PictureBoxSizeMode.Zoom
        picYeled7.Visible = True
        con.Close()
        '-- End of picture of Man 7
        '==================================================================================================
    End Sub
    '==================================================================================================
    '================================= End of Yeladim Man Details =====================================
    '============================================== 7 Children ========================================
    '==================================================================================================


End Class
