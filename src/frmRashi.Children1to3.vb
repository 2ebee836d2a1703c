' Looks up the tblConnections rows that link the current ManId to other records by ConType 'Ben'
' or 'Bat', shows one picture-box and label slot per row, and fills slots with each linked
' record's name, date field and main picture. YeladimCheck runs the linking query, copies column 3
' of each row into the YeledManId fields, closes the connection and calls the YeledPratimTmunot
' routine whose number matches the row count. The routines nest: YeledPratimTmunot3 calls
' YeledPratimTmunot2, which calls YeledPratimTmunot1, so slots fill in order from 1 upward. They
' all share the form's con, ds, da, sql and MaxRows fields, so each query reopens con and clears
' ds first.
Imports System.Data.OleDb

Partial Public Class frmRashi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses a layout from the number of linked rows. For example, three rows put rows 0, 1 and 2
    ''' into YeledManId1 to YeledManId3, make slots 1 to 3 visible, and then call
    ''' YeledPratimTmunot3. A count above ten matches no Case, so only the con.Close after End
    ''' Select runs.
    ''' </summary>
    Private Sub YeladimCheck()
        con.Open()
        ' Clear empties the rows of every table in the shared DataSet. Fill appends to an existing
        ' table of the same name, so without this call MaxRows would also count rows left by
        ' earlier queries.
        ds.Clear()
        sql = "SELECT * FROM tblConnections WHERE (ManId = ?) AND ((ConType = 'Ben') OR (ConType = 'Bat'))"
        da = New OleDbDataAdapter(sql, con)
        ' OleDb binds ? placeholders by position, not by name, so the order of AddWithValue calls
        ' must follow the order of the ? marks.
        da.SelectCommand.Parameters.AddWithValue("@ManId", ManId)
        da.Fill(ds, "yeladimCheck")
        MaxRows = ds.Tables("yeladimCheck").Rows.Count


        ' Each Case except Case 10 first calls YeladimVeTmunotHakolFalse. It then makes visible as
        ' many pic/lbl pairs as there are rows, starting from slot 1.
        Select Case MaxRows
            Case 0
                ' With no linked rows no slot is filled, and the connection is closed only by the
                ' con.Close after End Select.
                YeladimVeTmunotHakolFalse()

            Case 1
                YeladimVeTmunotHakolFalse()
                lblYeled5.Visible = False

                picYeled1.Visible = True
                lblYeled1.Visible = True

                ' Column 3 of the connection row is used as the linked record's ManId. Every ID
                ' has to be copied into a field here, because the detail routine calls ds.Clear(),
                ' which also empties the yeladimCheck table.
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                ' The connection is closed before the detail routine because that routine calls
                ' con.Open() itself, and opening an OleDbConnection that is already open throws
                ' InvalidOperationException.
                con.Close()
                YeledPratimTmunot1()

            Case 2
                YeladimVeTmunotHakolFalse()
                lblYeled5.Visible = False

                picYeled1.Visible = True
                lblYeled1.Visible = True

                picYeled2.Visible = True
                lblYeled2.Visible = True
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                YeledManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                con.Close()
                ' Through its nested call, YeledPratimTmunot2 fills slot 1 first and then slot 2.
                YeledPratimTmunot2()

            Case 3
                YeladimVeTmunotHakolFalse()
                lblYeled5.Visible = False

                picYeled1.Visible = True
                lblYeled1.Visible = True

                picYeled2.Visible = True
                lblYeled2.Visible = True

                picYeled3.Visible = True
                lblYeled3.Visible = True
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                YeledManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                YeledManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                con.Close()
                YeledPratimTmunot3()

            Case 4
                YeladimVeTmunotHakolFalse()
                lblYeled5.Visible = False

                picYeled1.Visible = True
                lblYeled1.Visible = True

                picYeled2.Visible = True
                lblYeled2.Visible = True

                picYeled3.Visible = True
                lblYeled3.Visible = True
                picYeled4.Visible = True
                lblYeled4.Visible = True
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                YeledManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                YeledManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                YeledManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                con.Close()
                YeledPratimTmunot4()

            Case 5
                YeladimVeTmunotHakolFalse()

                picYeled1.Visible = True
                lblYeled1.Visible = True

                picYeled2.Visible = True
                lblYeled2.Visible = True

                picYeled3.Visible = True
                lblYeled3.Visible = True
                picYeled4.Visible = True
                lblYeled4.Visible = True
                picYeled5.Visible = True
                lblYeled5.Visible = True
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                YeledManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                YeledManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                YeledManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                YeledManId5 = ds.Tables("yeladimCheck").Rows(4).Item(3)
                con.Close()
                YeledPratimTmunot5()

            Case 6
                YeladimVeTmunotHakolFalse()

                picYeled1.Visible = True
                lblYeled1.Visible = True

                picYeled2.Visible = True
                lblYeled2.Visible = True

                picYeled3.Visible = True
                lblYeled3.Visible = True
                picYeled4.Visible = True
                lblYeled4.Visible = True
                picYeled5.Visible = True
                lblYeled5.Visible = True
                picYeled6.Visible = True
                lblYeled6.Visible = True
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                YeledManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                YeledManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                YeledManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                YeledManId5 = ds.Tables("yeladimCheck").Rows(4).Item(3)
                YeledManId6 = ds.Tables("yeladimCheck").Rows(5).Item(3)
                con.Close()
                YeledPratimTmunot6()

            Case 7
                YeladimVeTmunotHakolFalse()

                picYeled1.Visible = True
                lblYeled1.Visible = True

                picYeled2.Visible = True
                lblYeled2.Visible = True

                picYeled3.Visible = True
                lblYeled3.Visible = True
                picYeled4.Visible = True
                lblYeled4.Visible = True
                picYeled5.Visible = True
                lblYeled5.Visible = True
                picYeled6.Visible = True
                lblYeled6.Visible = True
                picYeled7.Visible = True
                lblYeled7.Visible = True
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                YeledManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                YeledManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                YeledManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                YeledManId5 = ds.Tables("yeladimCheck").Rows(4).Item(3)
                YeledManId6 = ds.Tables("yeladimCheck").Rows(5).Item(3)
                YeledManId7 = ds.Tables("yeladimCheck").Rows(6).Item(3)
                con.Close()
                YeledPratimTmunot7()

            Case 8
                YeladimVeTmunotHakolFalse()

                picYeled1.Visible = True
                lblYeled1.Visible = True

                picYeled2.Visible = True
                lblYeled2.Visible = True

                picYeled3.Visible = True
                lblYeled3.Visible = True
                picYeled4.Visible = True
                lblYeled4.Visible = True
                picYeled5.Visible = True
                lblYeled5.Visible = True
                picYeled6.Visible = True
                lblYeled6.Visible = True
                picYeled7.Visible = True
                lblYeled7.Visible = True
                picYeled8.Visible = True
                lblYeled8.Visible = True
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                YeledManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                YeledManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                YeledManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                YeledManId5 = ds.Tables("yeladimCheck").Rows(4).Item(3)
                YeledManId6 = ds.Tables("yeladimCheck").Rows(5).Item(3)
                YeledManId7 = ds.Tables("yeladimCheck").Rows(6).Item(3)
                YeledManId8 = ds.Tables("yeladimCheck").Rows(7).Item(3)
                con.Close()
                YeledPratimTmunot8()


            Case 9
                YeladimVeTmunotHakolFalse()

                picYeled1.Visible = True
                lblYeled1.Visible = True

                picYeled2.Visible = True
                lblYeled2.Visible = True

                picYeled3.Visible = True
                lblYeled3.Visible = True
                picYeled4.Visible = True
                lblYeled4.Visible = True
                picYeled5.Visible = True
                lblYeled5.Visible = True
                picYeled6.Visible = True
                lblYeled6.Visible = True
                picYeled7.Visible = True
                lblYeled7.Visible = True
                picYeled8.Visible = True
                lblYeled8.Visible = True
                picYeled9.Visible = True
                lblYeled9.Visible = True
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                YeledManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                YeledManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                YeledManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                YeledManId5 = ds.Tables("yeladimCheck").Rows(4).Item(3)
                YeledManId6 = ds.Tables("yeladimCheck").Rows(5).Item(3)
                YeledManId7 = ds.Tables("yeladimCheck").Rows(6).Item(3)
                YeledManId8 = ds.Tables("yeladimCheck").Rows(7).Item(3)
                YeledManId9 = ds.Tables("yeladimCheck").Rows(8).Item(3)
                con.Close()
                YeledPratimTmunot9()

            Case 10
                ' Case 10 does not call YeladimVeTmunotHakolFalse. It hides btnBen and btnBat and
                ' then shows all ten slots.
                btnBen.Visible = False
                btnBat.Visible = False

                picYeled1.Visible = True
                lblYeled1.Visible = True

                picYeled2.Visible = True
                lblYeled2.Visible = True

                picYeled3.Visible = True
                lblYeled3.Visible = True
                picYeled4.Visible = True
                lblYeled4.Visible = True
                picYeled5.Visible = True
                lblYeled5.Visible = True
                picYeled6.Visible = True
                lblYeled6.Visible = True
                picYeled7.Visible = True
                lblYeled7.Visible = True
                picYeled8.Visible = True
                lblYeled8.Visible = True
                picYeled9.Visible = True
                lblYeled9.Visible = True
                picYeled10.Visible = True
                lblYeled10.Visible = True

                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                YeledManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                YeledManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                YeledManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                YeledManId5 = ds.Tables("yeladimCheck").Rows(4).Item(3)
                YeledManId6 = ds.Tables("yeladimCheck").Rows(5).Item(3)
                YeledManId7 = ds.Tables("yeladimCheck").Rows(6).Item(3)
                YeledManId8 = ds.Tables("yeladimCheck").Rows(7).Item(3)
                YeledManId9 = ds.Tables("yeladimCheck").Rows(8).Item(3)
                YeledManId10 = ds.Tables("yeladimCheck").Rows(9).Item(3)
                con.Close()
                YeledPratimTmunot10()
        End Select
        ' For a count of 0 or above 10 this is the only Close that runs. In the other cases con is
        ' already closed when the detail routine returns, and closing a closed OleDbConnection
        ' does not throw.
        con.Close()
    End Sub

    ''' <summary>
    ''' Fills slot 1 from YeledManId1 with two queries, each opening and closing con on its own:
    ''' tblMan supplies the label text and the date field, and tblPics supplies the picture file.
    ''' YeledPratimTmunot2 and YeledPratimTmunot3 both reach this routine first through their nested
    ''' calls.
    ''' </summary>
    Private Sub YeledPratimTmunot1()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId1)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        ' MaxRows - 1 is the index of the last matching row, which is 0 when one tblMan row has
        ' this ManId. If no row matches, the index is -1 and Rows(-1) throws.
        MaxRows = MaxRows - 1
        ' Columns 1 and 2 are joined with a single space for the slot label, and column 4 becomes
        ' the text of lblBdateYeled1.
        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled1.Visible = True
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()
        ' This second clear drops the YeledDetails rows so that the YeledPicture table holds only
        ' the rows returned for this ManId.
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId1)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' The first returned row, Rows(0), supplies the file name from column 4, which is appended
        ' to App_Path() and "/Pics/". If no 'Main' row exists, Rows(0) throws
        ' IndexOutOfRangeException. PictureBox.Load reads the file synchronously.
        picYeled1.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        ' Zoom scales the image to fit the box and keeps its aspect ratio.
        picYeled1.SizeMode = PictureBoxSizeMode.Zoom
        picYeled1.Visible = True
        con.Close()
    End Sub

    ''' <summary>
    ''' Calls YeledPratimTmunot1 to fill slot 1, then repeats the same two queries with YeledManId2
    ''' for lblYeled2, lblBdateYeled2 and picYeled2. The call has to come first because it opens and
    ''' closes con itself, which leaves con closed when this routine opens it.
    ''' </summary>
    Private Sub YeledPratimTmunot2()
        Call YeledPratimTmunot1()
        con.Open()
        ' Without this clear, Fill would append to the YeledDetails rows left by slot 1. MaxRows
        ' would then be 2, and index 1 would still reach the new row.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId2)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()
        con.Open()
        ' This clear matters more for pictures. Without it, YeledPicture would still hold slot 1's
        ' row at index 0, and picYeled2 would load slot 1's file, because the load always reads
        ' Rows(0).
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId2)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        picYeled2.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled2.SizeMode = PictureBoxSizeMode.Zoom
        picYeled2.Visible = True
        con.Close()
    End Sub

    ''' <summary>
    ''' Adds one more step to the chain: YeledPratimTmunot2, and through it YeledPratimTmunot1,
    ''' fills slots 1 and 2 before slot 3 is filled from YeledManId3 in the same way.
    ''' </summary>
    Private Sub YeledPratimTmunot3()
        Call YeledPratimTmunot2()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", YeledManId3)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        ' As in the earlier slots, this index is the last YeledDetails row. It is 0 when one
        ' tblMan row matches YeledManId3.
        MaxRows = MaxRows - 1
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
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' This is the same lookup as for slot 1: the first 'Main' row of tblPics for YeledManId3,
        ' with column 4 used as the file name under the Pics folder.
        picYeled3.Load(App_Path() & "/Pics/" & ds.Tables("YeledPicture").Rows(0).Item(4))
        picYeled3.SizeMode = PictureBoxSizeMode.Zoom
        picYeled3.Visible = True
        con.Close()
    End Sub


End Class
