' Fills and drives a panel of up to ten child slots on the form, where slot N is picYeledN with
' the labels lblYeledN and lblBdateYeledN. YeledPratimTmunot10 loads every slot from tblMan and
' tblPics using ids YeledManId1 to YeledManId10, which must be set before it runs.
' YeladimVeTmunotHakolFalse hides all slots instead. Each picture's Click handler moves the grid
' dtgManuyList to that child's row. All database work shares the form fields con, ds, da, sql and
' MaxRows, so each query overwrites what the one before it left there.
Imports System.Data.OleDb
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Public Class frmRashi
    Inherits System.Windows.Forms.Form


#Region " Yeladim ve tmunot "


    ''' <summary>
    ''' Fills slots 1 to 10 in order with two queries per slot: tblMan gives the name and birth
    ''' date, and tblPics gives the Main picture. Nothing checks how many children exist, so all
    ''' twenty queries always run. An exception in any slot ends the sub there: earlier slots stay
    ''' filled and later slots keep whatever they showed before.
    ''' </summary>
    Private Sub YeledPratimTmunot10()

        ' Each query opens con and closes it again, so the connection is never left open from one
        ' query to the next on the normal path.
        con.Open()
        ' Clear empties every table in the shared DataSet, so YeledDetails holds only this query's
        ' rows and the row count below describes one person.
        ds.Clear()
        ' OleDb binds ? placeholders by position, not by name, so the single AddWithValue below
        ' fills the single ? whatever label it is given.
        sql = "SELECT * FROM tblMan WHERE ManId = ?"

        ' A new adapter replaces the one in da on each query; none is reused between slots.
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId1)
        ' Fill creates the YeledDetails table on first use and adds the fetched rows to it.
        da.Fill(ds, "YeledDetails")

        ' MaxRows becomes the index of the last row. With one matching row, Count is 1 and MaxRows
        ' is 0, so Rows(0) is read. With no match MaxRows is -1, and Rows(-1) throws, which ends
        ' the sub.
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Columns are read by position, so a change in tblMan's column order changes what appears.
        ' Item(1) and Item(2) are joined by one space: values A and B give the text "A B".
        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled1.Visible = True
        ' Item(4) goes straight into Text by implicit conversion, so the shown form of the value
        ' depends on its column type and the current culture.
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()


        con.Open()
        ds.Clear()
        ' Only rows whose PicType is exactly 'Main' are returned. Other pictures of the same
        ' person are ignored here.
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId1)
        ' YeledPicture is a separate table in the same DataSet. The Clear above has already
        ' emptied YeledDetails, so both tables never hold rows from different queries at once.
        da.Fill(ds, "YeledPicture")

        MaxRows = ds.Tables("YeledPicture").Rows.Count ' Read mumber of pictures in tblPic
        MaxRows = MaxRows - 1  ' Rows number -1

        ' Only the first row returned is shown when a child has more than one Main picture. With
        ' no ORDER BY, the database decides which row comes first. With no Main picture at all,
        ' Rows(0) throws. Column 4 holds a file name relative to the pics folder. For example,
        ' with App_Path() giving C:\Tree and a stored name a.jpg, this loads a.jpg in C:\Tree\Pics. A
        ' stored name starting with a backslash would double it.
        picYeled1.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        ' Zoom scales the loaded image to fit the box while keeping its aspect ratio.
        picYeled1.SizeMode = PictureBoxSizeMode.Zoom
        ' YeladimVeTmunotHakolFalse hides this box, so it must be shown again after each load.
        picYeled1.Visible = True

        con.Close()
        'TMUNOT YELED 2
        '##############################################################################################################
        con.Open()
        ' Slot 2 runs the same pair of queries keyed on YeledManId2. This Clear drops slot 1's
        ' picture rows before the new Fill.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId2)
        ' Because of the Clear, the last row here is slot 2's row, not a leftover from slot 1.
        da.Fill(ds, "YeledDetails")

        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Same positional columns as slot 1: Item(1) and Item(2) form the name, Item(4) the birth
        ' date.
        lblYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()


        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId2)
        da.Fill(ds, "YeledPicture")

        MaxRows = ds.Tables("YeledPicture").Rows.Count ' Read mumber of pictures in tblPic
        MaxRows = MaxRows - 1  ' Rows number -1

        ' The Rows(0) read and the path built from App_Path() follow the same rules as slot 1.
        picYeled2.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled2.SizeMode = PictureBoxSizeMode.Zoom
        picYeled2.Visible = True

        con.Close()
        'TMUNOT YELED 3
        '##############################################################################################################
        con.Open()
        ' Slot 3 follows the same pattern with YeledManId3 and the ...3 controls.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId3)
        da.Fill(ds, "YeledDetails")

        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' If YeledManId3 matches no tblMan row, this line throws, and slots 3 to 10 are left as
        ' they were.
        lblYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled3.Visible = True
        lblBdateYeled3.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()


        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId3)
        da.Fill(ds, "YeledPicture")

        MaxRows = ds.Tables("YeledPicture").Rows.Count ' Read mumber of pictures in tblPic
        MaxRows = MaxRows - 1  ' Rows number -1

        ' A missing file at the built path makes Load throw, and the sub stops before slots 4 to
        ' 10.
        picYeled3.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled3.SizeMode = PictureBoxSizeMode.Zoom
        picYeled3.Visible = True

        con.Close()
        'TMUNOT YELED 4
        '##############################################################################################################
        con.Open()
        ' Slot 4 repeats the pattern with YeledManId4.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId4)
        da.Fill(ds, "YeledDetails")

        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled4.Visible = True
        lblBdateYeled4.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()


        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId4)
        da.Fill(ds, "YeledPicture")

        MaxRows = ds.Tables("YeledPicture").Rows.Count ' Read mumber of pictures in tblPic
        MaxRows = MaxRows - 1  ' Rows number -1

        picYeled4.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled4.SizeMode = PictureBoxSizeMode.Zoom
        picYeled4.Visible = True

        con.Close()
        'TMUNOT YELED 5
        '##############################################################################################################
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId5)
        da.Fill(ds, "YeledDetails")

        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled5.Visible = True
        lblBdateYeled5.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()


        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId5)
        da.Fill(ds, "YeledPicture")

        MaxRows = ds.Tables("YeledPicture").Rows.Count ' Read mumber of pictures in tblPic
        MaxRows = MaxRows - 1  ' Rows number -1

        picYeled5.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled5.SizeMode = PictureBoxSizeMode.Zoom
        picYeled5.Visible = True

        con.Close()
        'TMUNOT YELED 6
        '##############################################################################################################
        con.Open()
        ' Slot 6 repeats the pattern with YeledManId6.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId6)
        da.Fill(ds, "YeledDetails")

        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled6.Visible = True
        lblBdateYeled6.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()


        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId6)
        da.Fill(ds, "YeledPicture")

        MaxRows = ds.Tables("YeledPicture").Rows.Count ' Read mumber of pictures in tblPic
        MaxRows = MaxRows - 1  ' Rows number -1

        picYeled6.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled6.SizeMode = PictureBoxSizeMode.Zoom
        picYeled6.Visible = True

        con.Close()
        'TMUNOT YELED 7
        '##############################################################################################################
        con.Open()
        ' Slot 7 repeats the pattern with YeledManId7.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId7)
        da.Fill(ds, "YeledDetails")

        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled7.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled7.Visible = True
        lblBdateYeled7.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()


        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId7)
        da.Fill(ds, "YeledPicture")

        MaxRows = ds.Tables("YeledPicture").Rows.Count ' Read mumber of pictures in tblPic
        MaxRows = MaxRows - 1  ' Rows number -1

        picYeled7.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled7.SizeMode = PictureBoxSizeMode.Zoom
        picYeled7.Visible = True

        con.Close()
        'TMUNOT YELED 8
        '##############################################################################################################
        con.Open()
        ' Slot 8 repeats the pattern with YeledManId8.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId8)
        da.Fill(ds, "YeledDetails")

        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled8.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled8.Visible = True
        lblBdateYeled8.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()


        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId8)
        da.Fill(ds, "YeledPicture")

        MaxRows = ds.Tables("YeledPicture").Rows.Count ' Read mumber of pictures in tblPic
        MaxRows = MaxRows - 1  ' Rows number -1

        picYeled8.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled8.SizeMode = PictureBoxSizeMode.Zoom
        picYeled8.Visible = True

        con.Close()
        'TMUNOT YELED 9
        '##############################################################################################################
        con.Open()
        ' Slot 9 repeats the pattern with YeledManId9.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId9)
        da.Fill(ds, "YeledDetails")

        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled9.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled9.Visible = True
        lblBdateYeled9.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()


        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId9)
        da.Fill(ds, "YeledPicture")

        MaxRows = ds.Tables("YeledPicture").Rows.Count ' Read mumber of pictures in tblPic
        MaxRows = MaxRows - 1  ' Rows number -1

        picYeled9.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled9.SizeMode = PictureBoxSizeMode.Zoom
        picYeled9.Visible = True

        con.Close()
        'TMUNOT YELED 10
        '##############################################################################################################
        con.Open()
        ' Slot 10, the last, repeats the pattern with YeledManId10. Only after this block succeeds
        ' are all ten slots filled.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId10)
        da.Fill(ds, "YeledDetails")

        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled10.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled10.Visible = True
        lblBdateYeled10.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()


        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"

        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId10)
        da.Fill(ds, "YeledPicture")

        MaxRows = ds.Tables("YeledPicture").Rows.Count ' Read mumber of pictures in tblPic
        MaxRows = MaxRows - 1  ' Rows number -1

        ' A failure here leaves slots 1 to 9 filled and slot 10 with only its name and date
        ' updated.
        picYeled10.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled10.SizeMode = PictureBoxSizeMode.Zoom
        picYeled10.Visible = True

        ' This is the only close after slot 10's picture query. Reaching it means all twenty
        ' queries succeeded.
        con.Close()


    End Sub


    ''' <summary>
    ''' Hides the picture, name and birth date of all ten slots, except that lblYeled5 stays visible
    ''' with a fixed Hebrew message, and shows btnBen and btnBat. The Text and Image of the hidden
    ''' controls are kept, and a later YeledPratimTmunot10 overwrites them.
    ''' </summary>
    Private Sub YeladimVeTmunotHakolFalse()
        ' Nothing in this file hides btnBen or btnBat again once they are shown here.
        btnBen.Visible = True
        btnBat.Visible = True
        picYeled1.Visible = False
        lblYeled1.Visible = False
        lblBdateYeled1.Visible = False

        picYeled2.Visible = False
        lblYeled2.Visible = False
        lblBdateYeled2.Visible = False

        picYeled3.Visible = False
        lblYeled3.Visible = False
        lblBdateYeled3.Visible = False

        picYeled4.Visible = False
        lblYeled4.Visible = False
        lblBdateYeled4.Visible = False

        picYeled5.Visible = False
        ' In the reset state lblYeled5 is the only visible slot control. Its Visible stays True
        ' when slot 5 is filled later.
        lblYeled5.Visible = True
        lblYeled5.Text = "לא הוגדרו ילדים"
        lblBdateYeled5.Visible = False

        picYeled6.Visible = False
        lblYeled6.Visible = False
        lblBdateYeled6.Visible = False

        picYeled7.Visible = False
        lblYeled7.Visible = False
        lblBdateYeled7.Visible = False

        picYeled8.Visible = False
        lblYeled8.Visible = False
        lblBdateYeled8.Visible = False

        picYeled9.Visible = False
        lblYeled9.Visible = False
        lblBdateYeled9.Visible = False

        picYeled10.Visible = False
        lblYeled10.Visible = False
        lblBdateYeled10.Visible = False
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until frmBenConnection closes, so AdkenList runs only after the dialog is
    ''' gone and sees whatever it saved.
    ''' </summary>
    Private Sub btnBen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBen.Click
        frmBenConnection.ShowDialog()
        Call AdkenList()
    End Sub

    ''' <summary>
    ''' Same order as btnBen_Click: frmBatConnection runs as a modal dialog first, then AdkenList.
    ''' </summary>
    Private Sub btnBat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBat.Click
        frmBatConnection.ShowDialog()
        Call AdkenList()
    End Sub

    ''' <summary>
    ''' Scans every grid row and compares column 1 with YeledManId1. The first matching row wins,
    ''' and with no match the grid is left as it was. The scan is linear: 500 rows means up to 500
    ''' cell reads per click.
    ''' </summary>
    Private Sub picYeled1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled1.Click
        Dim grdRowCounter As Integer = 0

        Cursor = Cursors.WaitCursor
        For grdRowCounter = 0 To (dtgManuyList.RowCount - 1)
            ' The = between the cell's Object value and the id uses VB's loose comparison, so the
            ' cell type and the id type need not match exactly.
            If dtgManuyList.Rows(grdRowCounter).Cells(1).Value = YeledManId1 Then
                ' Making the cell current selects it, scrolls the grid to that row and shows that
                ' person through CellEnter. Select() then gives the grid the focus.
                dtgManuyList.CurrentCell = dtgManuyList.Rows(grdRowCounter).Cells(2)
                dtgManuyList.Select()
                Exit Sub
            End If
        Next grdRowCounter
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' MouseLeave and MouseMove below set the form's own Cursor, not the picture box's. Leaving the
    ''' picture is what puts the default cursor back.
    ''' </summary>
    Private Sub picYeled1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled1.MouseLeave
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' MouseMove fires repeatedly while the pointer is over the picture, so the hand cursor is set
    ''' again after any other change, including the wait cursor from a click.
    ''' </summary>
    Private Sub picYeled1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picYeled1.MouseMove
        Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Same search as picYeled1_Click but for YeledManId2, including the wait cursor and the early
    ''' Exit Sub on a match.
    ''' </summary>
    Private Sub picYeled2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled2.Click
        Dim grdRowCounter As Integer = 0

        Cursor = Cursors.WaitCursor
        For grdRowCounter = 0 To (dtgManuyList.RowCount - 1)
            If dtgManuyList.Rows(grdRowCounter).Cells(1).Value = YeledManId2 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(grdRowCounter).Cells(2)
                dtgManuyList.Select()
                Exit Sub
            End If
        Next grdRowCounter
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Slots 3 to 10 leave the loop with Exit For and set no wait cursor, so the cursor stays as
    ''' MouseMove left it.
    ''' </summary>
    Private Sub picYeled3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled3.Click
        Dim grdRowCounter As Integer = 0

        For grdRowCounter = 0 To (dtgManuyList.RowCount - 1)
            If dtgManuyList.Rows(grdRowCounter).Cells(1).Value = YeledManId3 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(grdRowCounter).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next grdRowCounter
    End Sub

    ''' <summary>
    ''' Same search for YeledManId4. With no matching row, the current cell does not change.
    ''' </summary>
    Private Sub picYeled4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled4.Click
        Dim grdRowCounter As Integer = 0

        For grdRowCounter = 0 To (dtgManuyList.RowCount - 1)
            If dtgManuyList.Rows(grdRowCounter).Cells(1).Value = YeledManId4 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(grdRowCounter).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next grdRowCounter
    End Sub

    ''' <summary>
    ''' Same search for YeledManId5. When several rows share the id, the topmost one is chosen.
    ''' </summary>
    Private Sub picYeled5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled5.Click
        Dim grdRowCounter As Integer = 0

        For grdRowCounter = 0 To (dtgManuyList.RowCount - 1)
            If dtgManuyList.Rows(grdRowCounter).Cells(1).Value = YeledManId5 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(grdRowCounter).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next grdRowCounter
    End Sub

    ''' <summary>
    ''' Same search for YeledManId6.
    ''' </summary>
    Private Sub picYeled6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled6.Click
        Dim grdRowCounter As Integer = 0

        For grdRowCounter = 0 To (dtgManuyList.RowCount - 1)
            If dtgManuyList.Rows(grdRowCounter).Cells(1).Value = YeledManId6 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(grdRowCounter).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next grdRowCounter
    End Sub

    ''' <summary>
    ''' Same search for YeledManId7.
    ''' </summary>
    Private Sub picYeled7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled7.Click
        Dim grdRowCounter As Integer = 0

        For grdRowCounter = 0 To (dtgManuyList.RowCount - 1)
            If dtgManuyList.Rows(grdRowCounter).Cells(1).Value = YeledManId7 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(grdRowCounter).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next grdRowCounter
    End Sub

    ''' <summary>
    ''' Same search for YeledManId8.
    ''' </summary>
    Private Sub picYeled8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled8.Click
        Dim grdRowCounter As Integer = 0

        For grdRowCounter = 0 To (dtgManuyList.RowCount - 1)
            If dtgManuyList.Rows(grdRowCounter).Cells(1).Value = YeledManId8 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(grdRowCounter).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next grdRowCounter
    End Sub

    ''' <summary>
    ''' Same search for YeledManId9.
    ''' </summary>
    Private Sub picYeled9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled9.Click
        Dim grdRowCounter As Integer = 0

        For grdRowCounter = 0 To (dtgManuyList.RowCount - 1)
            If dtgManuyList.Rows(grdRowCounter).Cells(1).Value = YeledManId9 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(grdRowCounter).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next grdRowCounter
    End Sub

    ''' <summary>
    ''' Same search for YeledManId10, the last slot.
    ''' </summary>
    Private Sub picYeled10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled10.Click
        Dim grdRowCounter As Integer = 0

        For grdRowCounter = 0 To (dtgManuyList.RowCount - 1)
            If dtgManuyList.Rows(grdRowCounter).Cells(1).Value = YeledManId10 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(grdRowCounter).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next grdRowCounter
    End Sub

    ''' <summary>
    ''' Slots 2 to 10 each get the same MouseLeave and MouseMove pair as slot 1, so every picture
    ''' shows a hand cursor while the pointer is over it.
    ''' </summary>
    Private Sub picYeled2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled2.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picYeled2.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picYeled3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled3.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picYeled3.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picYeled4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled4.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picYeled4.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picYeled5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled5.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picYeled5.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picYeled6_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled6.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled6_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picYeled6.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picYeled7_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled7.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled7_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picYeled7.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picYeled8_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled8.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled8_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picYeled8.MouseMove
        Cursor = Cursors.Hand
    End Sub

    Private Sub picYeled9_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled9.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled9_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picYeled9.MouseMove
        Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Without this MouseLeave handler, the hand cursor set by MouseMove would stay on the whole
    ''' form after the pointer leaves picYeled10.
    ''' </summary>
    Private Sub picYeled10_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled10.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub picYeled10_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picYeled10.MouseMove
        Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' As with btnBen and btnBat, AdkenList waits until the modal frmAchConnection closes.
    ''' </summary>
    Private Sub btnAch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAch.Click
        frmAchConnection.ShowDialog()
        Call AdkenList()
    End Sub

#End Region

End Class
