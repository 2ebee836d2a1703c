Imports System.Data.OleDb
Imports System.IO
Partial Public Class frmRashi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills ten name, date and picture slots, one for each of AchManId1 through AchManId10. For
    ''' each id it runs two queries on the shared con, da and ds: one on tblMan for the labels, then
    ''' one on tblPics for the main picture. There is no exception handling, so a missing person
    ''' row, a missing picture row or a missing image file throws out of the method and leaves the
    ''' later slots unfilled.
    ''' </summary>
    Private Sub achPratimTmunot10()
        '*****************************************************************************
        '***** הצגת המנויים עם היום כחובבי – זהות רמת החובבות וההישגים שלהם *********
        '*****************************************************************************
        con.Open()
        ' ds.Clear empties every table in the shared DataSet, so the Fill below holds only this
        ' person's rows. Without it, Fill could append to rows left over from the previous slot,
        ' and MaxRows would then point at another person.
        ds.Clear()
        ' The ? placeholder is positional in OleDb, so the name @ManId is ignored and only the
        ' order of the AddWithValue calls matters.
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId1)
        da.Fill(ds, "achDetails")
        ' MaxRows becomes the index of the last returned row. One match gives Count 1 and index 0;
        ' no match gives -1, and the Rows access below throws.
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        ' Columns 1 and 2 are joined with a space, so values A and B show as "A B". Column 4 goes
        ' to the second label.
        lblAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch1.Visible = True
        lblBdateAch1.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        '
        con.Open()
        ds.Clear()
        ' The string pieces join into the fixed literal 'Main', so only ManId is a parameter and
        ' only rows of that PicType are returned.
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId1)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Unlike the name block, this reads Rows(0), the first matching picture row rather than
        ' the last. Column 4 is treated as a file name under the Pics folder of App_Path.
        picAch1.Load((App_Path()) + "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        ' Zoom scales the image to fit the box while keeping its aspect ratio.
        picAch1.SizeMode = PictureBoxSizeMode.Zoom
        ' Visible is set only after Load succeeds, so a slot whose load threw keeps its previous
        ' visibility.
        picAch1.Visible = True
        con.Close()
        '*****************************************************************************

        con.Open()
        ' Slot 2 repeats the slot 1 steps with AchManId2, writing to lblAch2, lblBdateAch2 and
        ' picAch2.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId2)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch2.Visible = True
        lblBdateAch2.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        '
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId2)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        ' Row 0 again: if a person has several Main pictures, the first one returned is shown.
        picAch2.Load((App_Path()) + "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch2.SizeMode = PictureBoxSizeMode.Zoom
        picAch2.Visible = True
        con.Close()

        ' Slot 3 runs the same two-query sequence keyed on AchManId3. The connection is reopened
        ' for each query and closed after it, so it is not held between slots.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId3)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch3.Visible = True
        lblBdateAch3.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        '
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId3)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch3.Load((App_Path()) + "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch3.SizeMode = PictureBoxSizeMode.Zoom
        picAch3.Visible = True
        con.Close()

        '
        con.Open()
        ' Slot 4, keyed on AchManId4, filling lblAch4, lblBdateAch4 and picAch4.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId4)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch4.Visible = True
        lblBdateAch4.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        '
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId4)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch4.Load((App_Path()) + "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch4.SizeMode = PictureBoxSizeMode.Zoom
        picAch4.Visible = True
        con.Close()
        '
        '
        con.Open()
        ' Slot 5, keyed on AchManId5. It runs only if slots 1 to 4 completed without throwing.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId5)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch5.Visible = True
        lblBdateAch5.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        '
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId5)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch5.Load((App_Path()) + "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch5.SizeMode = PictureBoxSizeMode.Zoom
        picAch5.Visible = True
        con.Close()
        '
        '
        con.Open()
        ' Slot 6, keyed on AchManId6.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId6)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch6.Visible = True
        lblBdateAch6.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        '
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId6)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch6.Load((App_Path()) + "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch6.SizeMode = PictureBoxSizeMode.Zoom
        picAch6.Visible = True
        con.Close()
        '
        '
        con.Open()
        ' Slot 7, keyed on AchManId7.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId7)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch7.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch7.Visible = True
        lblBdateAch7.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        '
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId7)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch7.Load((App_Path()) + "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch7.SizeMode = PictureBoxSizeMode.Zoom
        picAch7.Visible = True
        con.Close()
        '
        '
        con.Open()
        ' Slot 8, keyed on AchManId8.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId8)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch8.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch8.Visible = True
        lblBdateAch8.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        '
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId8)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch8.Load((App_Path()) + "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch8.SizeMode = PictureBoxSizeMode.Zoom
        picAch8.Visible = True
        con.Close()
        '
        '
        con.Open()
        ' Slot 9, keyed on AchManId9. The id read here is the same one picAch9_Click searches for
        ' in the grid.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId9)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch9.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch9.Visible = True
        lblBdateAch9.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        '
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId9)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch9.Load((App_Path()) + "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch9.SizeMode = PictureBoxSizeMode.Zoom
        picAch9.Visible = True
        con.Close()

        ' Slot 10 is the last. picAch10 becomes visible only once both of its queries and the
        ' image load have succeeded.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId10)
        da.Fill(ds, "achDetails")
        MaxRows = ds.Tables("achDetails").Rows.Count
        MaxRows = MaxRows - 1
        lblAch10.Text = ds.Tables("achDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("achDetails").Rows(MaxRows).Item(2)
        lblBdateAch10.Visible = True
        lblBdateAch10.Text = ds.Tables("achDetails").Rows(MaxRows).Item(4)
        con.Close()
        '
        '
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicType = '" & "Main" & "')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", AchManId10)
        da.Fill(ds, "achPicture")
        MaxRows = ds.Tables("achPicture").Rows.Count
        MaxRows = MaxRows - 1
        picAch10.Load((App_Path()) + "/Pics/" & ds.Tables("achPicture").Rows(0).Item(4))
        picAch10.SizeMode = PictureBoxSizeMode.Zoom
        picAch10.Visible = True
        con.Close()
        '
    End Sub
    ''' <summary>
    ''' Makes the grid row whose column 1 equals AchManId1 current at column 2, so clicking the
    ''' picture jumps to that person in dtgManuyList. This handler and picAch2_Click show a wait
    ''' cursor during the scan; the handlers for 3 to 8 do not.
    ''' </summary>
    Private Sub picAch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAch1.Click
        'Unit To find
        Dim iRows As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        For iRows = 0 To dtgManuyList.RowCount - 1
            ' If no row matches, the loop ends without changing the current cell.
            If dtgManuyList.Rows(iRows).Cells(1).Value = AchManId1 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(iRows).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same search keyed on AchManId2.
    ''' </summary>
    Private Sub picAch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAch2.Click
        'Unit To find
        Dim iRows As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        For iRows = 0 To dtgManuyList.RowCount - 1
            If dtgManuyList.Rows(iRows).Cells(1).Value = AchManId2 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(iRows).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same search keyed on AchManId3. Exit For stops at the first match, so a later row with the
    ''' same id is never chosen.
    ''' </summary>
    Private Sub picAch3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAch3.Click
        'Unit To find
        Dim iRows As Integer = 0
        For iRows = 0 To dtgManuyList.RowCount - 1
            If dtgManuyList.Rows(iRows).Cells(1).Value = AchManId3 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(iRows).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same search keyed on AchManId4.
    ''' </summary>
    Private Sub picAch4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAch4.Click
        'Unit To find
        Dim iRows As Integer = 0
        For iRows = 0 To dtgManuyList.RowCount - 1
            If dtgManuyList.Rows(iRows).Cells(1).Value = AchManId4 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(iRows).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same search keyed on AchManId5.
    ''' </summary>
    Private Sub picAch5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAch5.Click
        'Unit To find
        Dim iRows As Integer = 0
        For iRows = 0 To dtgManuyList.RowCount - 1
            If dtgManuyList.Rows(iRows).Cells(1).Value = AchManId5 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(iRows).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same search keyed on AchManId6.
    ''' </summary>
    Private Sub picAch6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAch6.Click
        'Unit To find
        Dim iRows As Integer = 0
        For iRows = 0 To dtgManuyList.RowCount - 1
            If dtgManuyList.Rows(iRows).Cells(1).Value = AchManId6 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(iRows).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same search keyed on AchManId7.
    ''' </summary>
    Private Sub picAch7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAch7.Click
        'Unit To find
        Dim iRows As Integer = 0
        For iRows = 0 To dtgManuyList.RowCount - 1
            If dtgManuyList.Rows(iRows).Cells(1).Value = AchManId7 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(iRows).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same search keyed on AchManId8.
    ''' </summary>
    Private Sub picAch8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAch8.Click
        'Unit To find
        Dim iRows As Integer = 0
        For iRows = 0 To dtgManuyList.RowCount - 1
            If dtgManuyList.Rows(iRows).Cells(1).Value = AchManId8 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(iRows).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Lets the user pick an existing folder as the backup destination, since the new-folder button
    ''' is hidden. A cancelled dialog leaves txtDirectoryDestination unchanged, keeping any path
    ''' chosen or typed earlier.
    ''' </summary>
    Private Sub btnDirectoryChoose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDirectoryChoose.Click
        Dim ResultGibuyDirectory As DialogResult
        Dim FolderBrowserDialogGibuyDirectory As New FolderBrowserDialog
        With FolderBrowserDialogGibuyDirectory
            .Description = "בחר תיקיית יעד לגיבוי"
            .ShowNewFolderButton = False
            ResultGibuyDirectory = .ShowDialog()
            If ResultGibuyDirectory = DialogResult.OK Then
                txtDirectoryDestination.Text = .SelectedPath
            End If
        End With

    End Sub
    ''' <summary>
    ''' Copies the database file and the Pics folder into a new timestamped subfolder of the
    ''' destination in txtDirectoryDestination.
    ''' </summary>
    Private Sub btnGibuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGibuy.Click
        Dim GibuyDir As String
        Dim PicbackupDir As String
        Dim DBbackupDir As String
        Dim DBdestinationBackupDir As String
        Dim DBbackupName As String

        Dim DirStr As String

        Me.Cursor = Cursors.WaitCursor

        ' Hyphens are used because colons are not allowed in Windows folder names. HH gives a
        ' zero-padded 24-hour clock.
        Dim TimeStr As String = Format(Now, "HH-mm-ss")
        ' DatePart does not pad, so day 5 of month 3 at 14:07:09 yields
        ' GibuyShorashim-5-3-<year>-14-07-09. Two backups in the same second share one folder. An
        ' empty destination box makes the path start with a backslash, which resolves to the root
        ' of the current drive.
        GibuyDir = txtDirectoryDestination.Text & "\GibuyShorashim-" & DatePart("d", Date.Now) & "-" & DatePart("m", Date.Now) & "-" & DatePart("yyyy", Date.Now) & "-" & TimeStr

        ' CreateDirectory creates any missing parent folders and does nothing if the folder
        ' already exists.
        System.IO.Directory.CreateDirectory(GibuyDir)
        'Gibuy Pic's
        PicbackupDir = GibuyDir & "\Pics"
        System.IO.Directory.CreateDirectory(PicbackupDir)
        'Gibuy DB
        DBbackupName = "\ShorashimV2.mdb"
        DBbackupDir = Variables.App_Path() + "\ShorashimV2.mdb"
        ' The copy keeps the name ShorashimV2.mdb inside the backup folder.
        DBdestinationBackupDir = GibuyDir & DBbackupName

        ' The database is copied from the application folder first. If this throws, nothing below
        ' runs: the pictures are not copied, the cursor is not reset and no success message
        ' appears.
        FileCopy(DBbackupDir, DBdestinationBackupDir)

        'Gibuy Pic's
        DirStr = Variables.App_Path() + ("\Pics")
        ' CopyDirectory copies the whole Pics tree, subfolders included. The True argument
        ' overwrites files of the same name already in the target.
        My.Computer.FileSystem.CopyDirectory(DirStr, PicbackupDir, True)


        Me.Cursor = Cursors.Default

        ' Reached only when both copies finished without an exception.
        MsgBox("הגיבוי בוצע בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "גיבוי")
    End Sub
    ''' <summary>
    ''' Starts the updater from the application folder and then kills the current process at once.
    ''' Kill skips normal form closing, so frmRashi_FormClosing and its ShelachToSql call do not run
    ''' on this path.
    ''' </summary>
    Private Sub btnShidrug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShidrug.Click
        Try
            Dim UpdateProcess As Process = Process.Start(Variables.App_Path() + "/ShorashimUpdate.exe")
            Dim myProcess As System.Diagnostics.Process = System.Diagnostics.Process.GetCurrentProcess()
            myProcess.Kill()
        Catch ex As Exception
            ' Any failure to start the updater, not only a missing file, leads to this download
            ' offer.
            Dim Msg As String
            Msg = ""
            Msg = Msg & "הקובץ לביצע השדרוג" & vbNewLine
            Msg = Msg & "אינו קיים בגרסה זו" & vbNewLine
            Msg = Msg & "" & vbNewLine
            Msg = Msg & "" & vbNewLine
            Msg = Msg & "כדי להפעיל קובץ זה, יש לבצע הורדה מהאינטרנט" & vbNewLine
            Msg = Msg & "האם ברצונך לבצע זאת כעת" & vbNewLine
            ' The right-to-left flags display the Hebrew text properly, and only a Yes answer
            ' downloads.
            Dim choice As Integer = MsgBox(Msg, vbYesNo + vbQuestion + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "קובץ לא קיים")
            If choice = vbYes Then
                Try
                    Me.Cursor = Cursors.WaitCursor
                    Dim URL As String
                    Dim LocalSource As String
                    URL = "https://updates.example/progrun/shorashim/download/ShorashimUpdate.exe"
                    LocalSource = Variables.App_Path() + "\ShorashimUpdate.exe"
                    ' Same DownloadFile overload as the remote-support download: no progress
                    ' dialog, a 500000 millisecond timeout, and any existing file is overwritten.
                    ' The updater is not started afterwards, so the user must click the button
                    ' again.
                    My.Computer.Network.DownloadFile(URL, LocalSource, "", "", False, 500000, True)
                    Me.Cursor = Cursors.Default
                    Msg = ""
                    Msg = Msg & "ההורדה מתבצעת כעת. גודל הקובץ הוא כ 2 מגהביט" & vbNewLine
                    Msg = Msg & "" & vbNewLine
                    Msg = Msg & "נסה להפעיל את השדרוג מחדש בעוד מספר דקות" & vbNewLine
                    Msg = Msg & ""
                    MsgBox(Msg, MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "הורדה החלה")
                Catch ex1 As Exception
                    ' Any exception from the download gets this one message, and the wait cursor
                    ' is restored here because the success-path reset was skipped.
                    MsgBox("החיבור לאינטרנט נכשל", vbMsgBoxRight + vbCritical + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End Try
    End Sub
End Class
