' Handles the picture and relative parts of the person form: clickable thumbnails open a modal
' single-picture viewer, and slot buttons copy a chosen image file into the Pics folder beside the
' application and store its new name in tblPics. Each slot button sets PicIndicator before calling
' ShmorTmuna, which reads that field and the current ManId to pick the dialog title and the
' tblPics row. After a database change or a connection dialog, AdkenList reloads the list grid
' through the shared connection con and puts the selection back on the same row. The father,
' mother and spouse pictures move the grid to the related person by matching ManId in column 1.
' ZugCheck fills the spouse label and picture from tblConnections, tblMan and tblPics.
Imports System.Data.OleDb

Partial Public Class frmRashi
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The form's own cursor is switched, not the picture box's, so the hand shows while the mouse
    ''' is over the picture and MouseLeave must restore the default. Every picture box in this file
    ''' has this same MouseMove and MouseLeave pair.
    ''' </summary>
    Private Sub picMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMain.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub picMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMain.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' The thumbnail's Image is handed to the viewer's picShow, and the viewer is shown modally.
    ''' Disposing it after the dialog closes means the next use of frmPicSingle gets a fresh default
    ''' instance. pic2 to pic10 follow the same steps.
    ''' </summary>
    Private Sub pic1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic1.Click
        frmPicSingle.picShow.Image = pic1.Image
        frmPicSingle.ShowDialog()
        frmPicSingle.Dispose()
    End Sub

    Private Sub pic1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic1.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub pic1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic1.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub pic2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic2.Click
        frmPicSingle.picShow.Image = pic2.Image

        frmPicSingle.ShowDialog()
        frmPicSingle.Dispose()
    End Sub

    Private Sub pic2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic2.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub pic2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic2.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub pic3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic3.Click
        frmPicSingle.picShow.Image = pic3.Image

        frmPicSingle.ShowDialog()
        frmPicSingle.Dispose()
    End Sub

    Private Sub pic3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic3.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub pic3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic3.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub pic4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic4.Click
        frmPicSingle.picShow.Image = pic4.Image

        frmPicSingle.ShowDialog()
        frmPicSingle.Dispose()
    End Sub

    Private Sub pic4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic4.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub pic4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic4.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub pic5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic5.Click
        frmPicSingle.picShow.Image = pic5.Image

        frmPicSingle.ShowDialog()
        frmPicSingle.Dispose()
    End Sub

    Private Sub pic5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic5.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub pic5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic5.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub pic6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic6.Click
        frmPicSingle.picShow.Image = pic6.Image

        frmPicSingle.ShowDialog()
        frmPicSingle.Dispose()
    End Sub

    Private Sub pic6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic6.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub pic6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic6.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub pic7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic7.Click
        frmPicSingle.picShow.Image = pic7.Image

        frmPicSingle.ShowDialog()
        frmPicSingle.Dispose()
    End Sub

    Private Sub pic7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic7.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub pic7_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic7.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub pic8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic8.Click
        frmPicSingle.picShow.Image = pic8.Image

        frmPicSingle.ShowDialog()
        frmPicSingle.Dispose()
    End Sub

    Private Sub pic8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic8.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub pic8_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic8.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub pic9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic9.Click
        frmPicSingle.picShow.Image = pic9.Image

        frmPicSingle.ShowDialog()
        frmPicSingle.Dispose()
    End Sub

    Private Sub pic9_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic9.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub pic9_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic9.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub pic10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic10.Click
        frmPicSingle.picShow.Image = pic10.Image

        frmPicSingle.ShowDialog()
        frmPicSingle.Dispose()
    End Sub

    Private Sub pic10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic10.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub pic10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic10.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Reloads the grid and related data through LoadManuy and LoadHoledet on the shared
    ''' connection, then puts the selection back on the row index it had before. The slot buttons
    ''' (through ShmorTmuna) and the connection buttons call it after their changes.
    ''' </summary>
    Private Sub AdkenList()
        Dim ManuyRow As Integer

        ' The row index is read before the reload, so the grid needs a current row here. When the
        ' reload has fewer rows (the last row's person was deleted), the new last row is reselected.
        ManuyRow = dtgManuyList.CurrentRow.Index
        ' The connection is opened only if it is closed, because callers such as ShmorTmuna have
        ' already closed it. It is closed again after both loads.
        If con.State = ConnectionState.Closed Then con.Open()
        Me.Cursor = Cursors.WaitCursor

        LoadManuy()
        LoadHoledet()
        con.Close()
        ' With ManuyRow 7 and a reload that returns 7 rows, the last index is 6, so ManuyRow
        ' becomes 6.
        If ManuyRow >= dtgManuyList.RowCount Then ManuyRow = dtgManuyList.RowCount - 1

        ' Setting column 2 and then column 3 of the same row moves the current cell at least once.
        ' The grid therefore raises its current-cell change for that row even when column 2 was
        ' already current. Select gives the grid focus after each move.
        dtgManuyList.CurrentCell = dtgManuyList.Rows(ManuyRow).Cells(2)
        dtgManuyList.Select()
        dtgManuyList.CurrentCell = dtgManuyList.Rows(ManuyRow).Cells(3)
        dtgManuyList.Select()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Replaces the picture in slot PicIndicator of person ManId. The user picks a file, the file
    ''' is copied into the Pics folder under a new name, and that name is written to column 4 of the
    ''' matching tblPics row. Slot 0 is set by btnPicMain, and slots 1 to 10 by btnPic1 to btnPic10.
    ''' </summary>
    Private Sub ShmorTmuna()
        ' Only values 0 to 10 are handled; any other value leaves the dialog title as it was.
        Select Case PicIndicator
            Case 0
                Ofd.Title = "בחר תמונה ראשית"
            Case 1
                Ofd.Title = "בחר תמונה 1"
            Case 2
                Ofd.Title = "בחר תמונה 2"
            Case 3
                Ofd.Title = "בחר תמונה 3"
            Case 4
                Ofd.Title = "בחר תמונה 4"
            Case 5
                Ofd.Title = "בחר תמונה 5"
            Case 6
                Ofd.Title = "בחר תמונה 6"
            Case 7
                Ofd.Title = "בחר תמונה 7"
            Case 8
                Ofd.Title = "בחר תמונה 8"
            Case 9
                Ofd.Title = "בחר תמונה 9"
            Case 10
                Ofd.Title = "בחר תמונה 10"
        End Select
        ' The filter offers jpg, bmp and gif, each with a three-letter extension, which the
        ' extension slice below depends on.
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif"

        Ofd.FileName = ""
        Ofd.ShowDialog()
        ShemTmuna = Ofd.FileName

        ' The name is cleared before the dialog, so an empty file name is a cancel: nothing is
        ' copied and the database is not touched.
        If String.IsNullOrEmpty(ShemTmuna) Then
            MsgBox("לא נבחרה תמונה חדשה", MsgBoxStyle.Exclamation, "ביטול פעולה")
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor


        SourceFile = ShemTmuna
        ' In this format "HH" is a 24-hour hour, so 14:05:09 gives "14-05-09", apart from
        ' 02:05:09.
        ShaaNow = Format(Now, "HH-mm-ss")
        ' Takes the last three characters as the extension, so "C:\Photos\dad.jpg" gives "jpg".
        KovetzExtension = Mid(SourceFile, Len(SourceFile) - 2, 3)
        ' The new name is "pic", then ManId, then the year and the two-digit month and day, then
        ' the time and the extension. Two copies for the same person within one second get the
        ' same name.
        ShemKovetzChadash = "pic" & ManId & DatePart("yyyy", Now) & Format(Now, "MMdd") & ShaaNow & "." & KovetzExtension
        ShemTmuna = ShemKovetzChadash
        ' Only the bare file name is stored in the database. Readers such as ZugCheck rebuild the
        ' full path from App_Path() and the Pics folder.
        DestinationFile = App_Path() & "\Pics\" & ShemKovetzChadash
        CopyFile(SourceFile, DestinationFile)

        con.Open()
        ' dsPic is cleared so that the NewPic table holds only this slot's row after the fill.
        dsPic.Clear()
        ' Every case builds the same query with PicNum equal to PicIndicator. ManId is
        ' concatenated into the SQL text, so it must be a numeric value.
        Select Case PicIndicator
            Case 0
                sqlPic = "SELECT * FROM tblPics WHERE (ManId = " & ManId & ") AND (PicNum = 0)"
            Case 1
                sqlPic = "SELECT * FROM tblPics WHERE (ManId = " & ManId & ") AND (PicNum = 1)"
            Case 2
                sqlPic = "SELECT * FROM tblPics WHERE (ManId = " & ManId & ") AND (PicNum = 2)"
            Case 3
                sqlPic = "SELECT * FROM tblPics WHERE (ManId = " & ManId & ") AND (PicNum = 3)"
            Case 4
                sqlPic = "SELECT * FROM tblPics WHERE (ManId = " & ManId & ") AND (PicNum = 4)"
            Case 5
                sqlPic = "SELECT * FROM tblPics WHERE (ManId = " & ManId & ") AND (PicNum = 5)"
            Case 6
                sqlPic = "SELECT * FROM tblPics WHERE (ManId = " & ManId & ") AND (PicNum = 6)"
            Case 7
                sqlPic = "SELECT * FROM tblPics WHERE (ManId = " & ManId & ") AND (PicNum = 7)"
            Case 8
                sqlPic = "SELECT * FROM tblPics WHERE (ManId = " & ManId & ") AND (PicNum = 8)"
            Case 9
                sqlPic = "SELECT * FROM tblPics WHERE (ManId = " & ManId & ") AND (PicNum = 9)"
            Case 10
                sqlPic = "SELECT * FROM tblPics WHERE (ManId = " & ManId & ") AND (PicNum = 10)"

        End Select

        daPic = New OleDbDataAdapter(sqlPic, con)
        daPic.Fill(dsPic, "NewPic")

        ' The command builder derives the UPDATE command for daPic from its SELECT. It needs the
        ' selected columns to include a primary or unique key of tblPics for Update to work.
        Dim cbPic As OleDbCommandBuilder = New OleDbCommandBuilder(daPic)
        ' A tblPics row for this person and slot is expected to exist already, since Rows(0) is
        ' written without a count check. Column 4 holds the stored file name.
        dsPic.Tables("NewPic").Rows(0).Item(4) = ShemTmuna
        daPic.Update(dsPic, "NewPic")
        con.Close()

        ' AdkenList runs after the connection is closed and reopens it itself.
        AdkenList()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnPicMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPicMain.Click
        ' The slot buttons only set PicIndicator and then call ShmorTmuna. This order matters,
        ' because ShmorTmuna reads that field for both the dialog title and the query.
        PicIndicator = 0
        ShmorTmuna()

    End Sub

    'Copies Files, so we could use the updated pic:
    Sub CopyFile(ByVal SourceFile As String, ByVal DestFile As String)
        ' Dir returns an empty string when no file matches the path. In that case the quoted path
        ' is shown in a message and nothing is copied, so FileCopy is called only for an existing
        ' source.
        If Dir(SourceFile) = "" Then
            MsgBox(ControlChars.Quote & SourceFile & ControlChars.Quote & " שם קובץ שגוי")
        Else
            FileCopy(SourceFile, DestFile)
        End If
    End Sub
    Private Sub btnPic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic1.Click
        PicIndicator = 1
        ShmorTmuna()

    End Sub

    Private Sub btnPic2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic2.Click
        PicIndicator = 2
        ShmorTmuna()

    End Sub

    Private Sub btnPic3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic3.Click
        PicIndicator = 3
        ShmorTmuna()

    End Sub

    Private Sub btnPic4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic4.Click
        PicIndicator = 4
        ShmorTmuna()

    End Sub

    Private Sub btnPic5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic5.Click
        PicIndicator = 5
        ShmorTmuna()

    End Sub

    Private Sub btnPic6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic6.Click
        PicIndicator = 6
        ShmorTmuna()

    End Sub

    Private Sub btnPic7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic7.Click
        PicIndicator = 7
        ShmorTmuna()

    End Sub

    Private Sub btnPic8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic8.Click
        PicIndicator = 8
        ShmorTmuna()

    End Sub

    Private Sub btnPic9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic9.Click
        PicIndicator = 9
        ShmorTmuna()

    End Sub

    Private Sub btnPic10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic10.Click
        PicIndicator = 10
        ShmorTmuna()

    End Sub

    ''' <summary>
    ''' Moves the grid to the father's row. Column 1 holds each row's ManId, and the first row equal
    ''' to FatherManId gets its column-2 cell made current. When no row matches, the selection is
    ''' left as it was. picMother_Click and picZug_Click do the same with MotherManId and ZugManId.
    ''' </summary>
    Private Sub picFather_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFather.Click
        Dim MaxGroupRow As Integer
        Dim GroupRowIndex As Integer


        Me.Cursor = Cursors.WaitCursor


        ' MaxGroupRow is the last index, RowCount - 1. With an empty grid it is -1 and the loop
        ' does not run.
        MaxGroupRow = dtgManuyList.RowCount
        MaxGroupRow = MaxGroupRow - 1
        For GroupRowIndex = 0 To MaxGroupRow
            If dtgManuyList.Rows(GroupRowIndex).Cells(1).Value = FatherManId Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(GroupRowIndex).Cells(2)
                dtgManuyList.Select()
                Exit Sub
            End If
        Next


        Me.Cursor = Cursors.Default
    End Sub

    Private Sub picMother_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMother.Click
        Dim MaxGroupRow As Integer
        Dim GroupRowIndex As Integer


        Me.Cursor = Cursors.WaitCursor


        MaxGroupRow = dtgManuyList.RowCount
        MaxGroupRow = MaxGroupRow - 1
        For GroupRowIndex = 0 To MaxGroupRow
            If dtgManuyList.Rows(GroupRowIndex).Cells(1).Value = MotherManId Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(GroupRowIndex).Cells(2)
                dtgManuyList.Select()
                Exit Sub
            End If
        Next


        Me.Cursor = Cursors.Default
    End Sub

    Private Sub picFather_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFather.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub picFather_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFather.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub picMother_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMother.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub picMother_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMother.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' The connection dialog is modal, so AdkenList reloads the grid only after the dialog closes.
    ''' </summary>
    Private Sub btnFather_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFather.Click
        frmFatherConnection.ShowDialog()
        AdkenList()
    End Sub

    Private Sub btnMother_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMother.Click
        frmMotherConnection.ShowDialog()
        AdkenList()
    End Sub

    ''' <summary>
    ''' Shows the spouse of person ManId. It looks up a tblConnections row with ConType 'Zug' and
    ''' keeps the linked id in ZugManId, which picZug_Click later matches against the grid. It then
    ''' fills the name label and lblZugBdate from tblMan, and the picture from that person's Main
    ''' row in tblPics.
    ''' </summary>
    Private Sub ZugCheck()
        con.Open()
        ' ds.Clear empties the rows of every table already in ds. Each query fills a different
        ' table name, so only the current query's table holds rows.
        ds.Clear()
        sql = "SELECT * FROM tblConnections WHERE (ManId = " & ManId & ") AND (ConType = 'Zug')"

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "zugCheck")

        MaxRows = ds.Tables("zugCheck").Rows.Count
        ' With no Zug row, the spouse button is shown and the date label and picture are hidden.
        If MaxRows = 0 Then
            lblZugName.Text = "לא הוגדר בן/בת זוג"
            btnZug.Visible = True
            lblZugBdate.Visible = False
            picZug.Visible = False
            con.Close()
        Else
            ' Column 3 of the connection row is the linked person's ManId, and only the first Zug
            ' row is used.
            ZugManId = ds.Tables("zugCheck").Rows(0).Item(3)
            con.Close()

            con.Open()
            ds.Clear()
            sql = "SELECT * FROM tblMan WHERE ManId = " & ZugManId
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "zugDetails")
            MaxRows = ds.Tables("zugDetails").Rows.Count
            ' MaxRows ends as the last row index, so with a single returned row it is 0.
            MaxRows = MaxRows - 1

            ' Columns 1 and 2 are joined with a space to form the name label.
            lblZugName.Text = ds.Tables("zugDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("zugDetails").Rows(MaxRows).Item(2)
            lblZugBdate.Text = ds.Tables("zugDetails").Rows(MaxRows).Item(4)
            lblZugBdate.Visible = True
            btnZug.Visible = False
            con.Close()

            con.Open()
            ds.Clear()
            sql = "SELECT * FROM tblPics WHERE (ManId = " & ZugManId & ") AND (PicType = 'Main')"

            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "zugPicture")

            MaxRows = ds.Tables("zugPicture").Rows.Count
            MaxRows = MaxRows - 1

            ' Only the first Main row is read. Its column 4 is the stored file name, the same
            ' column ShmorTmuna writes.
            picZug.Load(App_Path() & "/Pics/" & ds.Tables("zugPicture").Rows(0).Item(4))
            ' Zoom scales the image to fit the box while keeping its aspect ratio.
            picZug.SizeMode = PictureBoxSizeMode.Zoom
            picZug.Visible = True
            con.Close()
        End If
    End Sub


    Private Sub picZug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picZug.Click
        Dim MaxGroupRow As Integer
        Dim GroupRowIndex As Integer


        Me.Cursor = Cursors.WaitCursor


        MaxGroupRow = dtgManuyList.RowCount
        MaxGroupRow = MaxGroupRow - 1
        For GroupRowIndex = 0 To MaxGroupRow
            If dtgManuyList.Rows(GroupRowIndex).Cells(1).Value = ZugManId Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(GroupRowIndex).Cells(2)
                dtgManuyList.Select()
                Exit Sub
            End If
        Next


        Me.Cursor = Cursors.Default
    End Sub

    Private Sub picZug_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picZug.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub picZug_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picZug.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub btnZug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZug.Click
        ' As with the father and mother buttons, the grid is reloaded only after the modal dialog
        ' closes.
        frmZugConnection.ShowDialog()
        AdkenList()
    End Sub
End Class
