' Handles several parts of the main form. Picture buttons 9 and 10 copy a chosen image under a
' generated name into the Pics folder and store that name in the person's matching tblPics row.
' Clicks on relatives' pictures, and on the birthday list, set lstMan's text from a "birth date -
' name" pair. Relation buttons open a modal dialog and then call HaaleShemotLalist. AchimCheck
' counts the person's sibling rows in tblConnections, shows that many of ten slots, stores each
' sibling id in AchManId1..10 and calls the loader for that count. All of this uses the shared
' con, ds/dsPic, da/daPic and Variables.ManId, opening the connection before each fill and closing
' it afterwards.
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Replaces image slot 9 for the current person (Variables.ManId). It picks a file, builds a
    ''' new name, and sets the fifth column of the person's tblPics row with PicNum 9 to that name.
    ''' It then calls HaaleTmunot. The dialog's result is not checked, so only the emptiness of
    ''' FileName tells a cancel from a choice.
    ''' </summary>
    Private Sub btnPic9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic9.Click
        Ofd.Title = "Choose Image 9"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif"
        Ofd.FileName = ""
        Ofd.ShowDialog()
        ShemTmuna = Ofd.FileName
        ' The name is cleared before the dialog, so an empty name means no file was chosen. In that
        ' case nothing is copied and no row is changed.
        If String.IsNullOrEmpty(ShemTmuna) Then
            MsgBox("Not selected a new image", MsgBoxStyle.Exclamation, "Cancel")
        Else
            SourceFile = ShemTmuna
            ShaaNow = Format(Now, "HH-mm-ss")
            ' Takes the last three characters of the path as the extension. The filter offers only
            ' three-letter types, so for "C:\a\photo.jpg" (length 14) Mid(s, 12, 3) gives "jpg".
            KovetzExtension = Mid(SourceFile, Len(SourceFile) - 2, 3)
            ' The name is "pic", then the person id, year, month, day and the "HH-mm-ss" time,
            ' then the extension. Month and day take two digits each, and HH is the 24-hour
            ' clock.
            ShemKovetzChadash = "pic" & Variables.ManId & DatePart("yyyy", Now) & Format(Now, "MMdd") & ShaaNow & "." & KovetzExtension
            ' ShemTmuna now holds the new bare file name, with no folder. That value, not the
            ' original path, is written into the row below.
            ShemTmuna = ShemKovetzChadash

            ' The stored name has no folder part, so whatever reads it back must join it with
            ' App_Path() and "\Pics\" in the same way.
            DestinationFile = App_Path() & "\Pics\" & ShemKovetzChadash
            ' The file step runs before the database is touched, so by the time the row changes,
            ' the new name already has its file copied.
            CopyFile(SourceFile, DestinationFile)
            con.Open()
            ' Fill appends to an existing table, so the old rows are cleared first; otherwise
            ' Rows(0) could still be a row from an earlier slot or person.
            dsPic.Clear()
            ' The row for this person and PicNum 9 must already exist: with no match, Rows(0)
            ' below throws and the connection is left open.
            sqlPic = "SELECT * FROM tblPics WHERE (ManId = " & Variables.ManId & ") AND (PicNum = " & 9 & ")"
            daPic = New OleDbDataAdapter(sqlPic, con)
            daPic.Fill(dsPic, "NewPic")
            ' The command builder attaches itself to daPic and generates the UPDATE command from
            ' the SELECT. It needs a primary key or unique column in the selected table, or Update
            ' fails.
            Dim CBPic As New OleDbCommandBuilder(daPic)
            ' Index 4 is the fifth column in tblPics' own column order, because the SELECT uses *;
            ' adding or reordering columns in the table would change which field gets the name.
            dsPic.Tables("NewPic").Rows(0)(4) = ShemTmuna
            ' Update sends only the changed row back through the generated UPDATE command.
            daPic.Update(dsPic, "NewPic")
            con.Close()
            ' Runs only after the row is saved and the connection closed.
            HaaleTmunot()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as slot 9 with PicNum 10, including the same naming rule, the same column index 4
    ''' and the same need for an existing row; a change to one handler must be repeated in the
    ''' other.
    ''' </summary>
    Private Sub btnPic10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic10.Click
        Ofd.Title = "Choose Image 10"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif"
        Ofd.FileName = ""
        Ofd.ShowDialog()
        ShemTmuna = Ofd.FileName
        If String.IsNullOrEmpty(ShemTmuna) Then
            MsgBox("Not selected a new image", MsgBoxStyle.Exclamation, "Cancel")
        Else
            SourceFile = ShemTmuna
            ShaaNow = Format(Now, "HH-mm-ss")
            KovetzExtension = Mid(SourceFile, Len(SourceFile) - 2, 3)
            ShemKovetzChadash = "pic" & Variables.ManId & DatePart("yyyy", Now) & Format(Now, "MMdd") & ShaaNow & "." & KovetzExtension
            ShemTmuna = ShemKovetzChadash

            DestinationFile = App_Path() & "\Pics\" & ShemKovetzChadash
            CopyFile(SourceFile, DestinationFile)
            con.Open()
            dsPic.Clear()
            ' The only difference from slot 9 is the PicNum in this query.
            sqlPic = "SELECT * FROM tblPics WHERE (ManId = " & Variables.ManId & ") AND (PicNum = " & 10 & ")"
            daPic = New OleDbDataAdapter(sqlPic, con)
            daPic.Fill(dsPic, "NewPic")
            Dim CBPic As New OleDbCommandBuilder(daPic)
            dsPic.Tables("NewPic").Rows(0)(4) = ShemTmuna
            daPic.Update(dsPic, "NewPic")
            con.Close()
            HaaleTmunot()
        End If
    End Sub

    ''' <summary>
    ''' Copies the birthday list's current text into lstMan. Both lists must therefore show entries
    ''' in exactly the same text form for the selection to match.
    ''' </summary>
    Private Sub lstBdays_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstBdays.SelectedIndexChanged
        lstMan.Text = lstBdays.Text
    End Sub
#Region "Connections"

    Private Sub picMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub btnFather_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmFatherConnection.ShowDialog()
        HaaleShemotLalist()
    End Sub

    Private Sub picFather_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        lstMan.Text = lblFatherBdate.Text & " - " & lblFatherName.Text

    End Sub

    Private Sub btnMother_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmMotherConnection.ShowDialog()
        HaaleShemotLalist()
    End Sub

    Private Sub picMother_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        lstMan.Text = lblMotherBdate.Text & " - " & lblMotherName.Text

    End Sub
    Private Sub picZug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lstMan.Text = lblZugBdate.Text & " - " & lblZugName.Text

    End Sub

    Private Sub btnZug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmZugConnection.ShowDialog()
        HaaleShemotLalist()
    End Sub
    ''' <summary>
    ''' Builds the text in the same "birth date - name" form as the list entries, joined by space,
    ''' hyphen, space. A change to that separator in the list must be matched here and in every
    ''' picture handler below.
    ''' </summary>
    Private Sub picFather_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFather.Click

        lstMan.Text = lblFatherBdate.Text & " - " & lblFatherName.Text

    End Sub

    ''' <summary>
    ''' Same pattern using the mother's date and name labels.
    ''' </summary>
    Private Sub picMother_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMother.Click

        lstMan.Text = lblMotherBdate.Text & " - " & lblMotherName.Text

    End Sub
    ''' <summary>
    ''' Same pattern using the labels of the relation shown in the Zug slot.
    ''' </summary>
    Private Sub picZug_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picZug.Click

        lstMan.Text = lblZugBdate.Text & " - " & lblZugName.Text

    End Sub

    ''' <summary>
    ''' ShowDialog is modal, so HaaleShemotLalist runs only after the connection form closes, and it
    ''' picks up whatever that form changed. frmFatherConnection is the project's default form
    ''' instance.
    ''' </summary>
    Private Sub btnFather_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFather.Click
        frmFatherConnection.ShowDialog()
        HaaleShemotLalist()
    End Sub

    ''' <summary>
    ''' Same open-then-reload order as the father button, with the mother connection form.
    ''' </summary>
    Private Sub btnMother_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMother.Click
        frmMotherConnection.ShowDialog()
        HaaleShemotLalist()
    End Sub

    ''' <summary>
    ''' Same open-then-reload order, with the Zug connection form.
    ''' </summary>
    Private Sub btnZug_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZug.Click
        frmZugConnection.ShowDialog()
        HaaleShemotLalist()
    End Sub

    ''' <summary>
    ''' Same order for the Ben connection form; the name list is reloaded even if the dialog was
    ''' cancelled.
    ''' </summary>
    Private Sub btnBen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBen.Click
        frmBenConnection.ShowDialog()
        HaaleShemotLalist()
    End Sub

    ''' <summary>
    ''' Same order for the Bat connection form.
    ''' </summary>
    Private Sub btnBat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBat.Click
        frmBatConnection.ShowDialog()
        HaaleShemotLalist()
    End Sub

    ''' <summary>
    ''' Picture slot n always pairs with lblBdateYeled n and lblYeled n. The ten handlers differ
    ''' only in that index, so a new slot needs both its labels and its own handler.
    ''' </summary>
    Private Sub picYeled1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled1.Click

        lstMan.Text = lblBdateYeled1.Text & " - " & lblYeled1.Text
    End Sub

    Private Sub picYeled2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled2.Click

        lstMan.Text = lblBdateYeled2.Text & " - " & lblYeled2.Text
    End Sub

    Private Sub picYeled3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled3.Click

        lstMan.Text = lblBdateYeled3.Text & " - " & lblYeled3.Text
    End Sub

    Private Sub picYeled4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled4.Click

        lstMan.Text = lblBdateYeled4.Text & " - " & lblYeled4.Text
    End Sub
    Private Sub picYeled5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled5.Click

        lstMan.Text = lblBdateYeled5.Text & " - " & lblYeled5.Text
    End Sub
    Private Sub picYeled6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled6.Click

        lstMan.Text = lblBdateYeled6.Text & " - " & lblYeled6.Text
    End Sub
    Private Sub picYeled7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled7.Click

        lstMan.Text = lblBdateYeled7.Text & " - " & lblYeled7.Text
    End Sub
    Private Sub picYeled8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled8.Click

        lstMan.Text = lblBdateYeled8.Text & " - " & lblYeled8.Text
    End Sub
    Private Sub picYeled9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled9.Click

        lstMan.Text = lblBdateYeled9.Text & " - " & lblYeled9.Text
    End Sub
    ''' <summary>
    ''' Last of the ten child slots; same "birth date - name" text as the others.
    ''' </summary>
    Private Sub picYeled10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYeled10.Click

        lstMan.Text = lblBdateYeled10.Text & " - " & lblYeled10.Text
    End Sub


    ''' <summary>
    ''' Opens the Ach connection form, then reloads the name list. AchimCheck is not called here, so
    ''' the sibling slots do not refresh from this handler.
    ''' </summary>
    Private Sub btnAch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAch.Click
        frmAchConnection.ShowDialog()
        HaaleShemotLalist()
    End Sub

    ''' <summary>
    ''' Same as the Ach button, with the Achot connection form.
    ''' </summary>
    Private Sub btnAchot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAchot.Click
        frmAchotConnection.ShowDialog()
        HaaleShemotLalist()
    End Sub

    ''' <summary>
    ''' Decides how many of the ten sibling slots to show from the row count. With n rows, slots
    ''' 1..n are shown and their ids are read from column index 3 of rows 0..n-1. The connection is
    ''' closed, achPratimTmunot n is called, and slots n+1..10 are hidden. A count above 10 matches
    ''' no Case, so no control changes and only the final Close runs.
    ''' </summary>
    Private Sub AchimCheck()
        con.Open()
        ' Clears the shared ds so the "yeladimCheck" table holds only this query's rows; otherwise
        ' Fill would append and inflate the count.
        ds.Clear()
        ' Ach and Achot rows are counted together, so brothers and sisters share the same ten
        ' slots.
        sql = "SELECT * FROM tblConnections WHERE (ManId = " & Variables.ManId & ") AND ((ConType = 'Ach') OR (ConType = 'Achot'))"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "yeladimCheck")
        ' The count alone picks the Case. With 3 rows, for example, slots 1-3 are shown,
        ' AchManId1..3 are set, and slots 4-10 are hidden.
        MaxRows = ds.Tables("yeladimCheck").Rows.Count
        Select Case MaxRows
            ' No siblings: both add buttons stay available, every picture and date label is
            ' hidden, and lblAch5 is shown alone to carry the "not set" message.
            Case 0
                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = False
                lblAch1.Visible = False
                lblBdateAch1.Visible = False
                picAch2.Visible = False
                lblAch2.Visible = False
                lblBdateAch2.Visible = False
                picAch3.Visible = False
                lblAch3.Visible = False
                lblBdateAch3.Visible = False
                picAch4.Visible = False
                lblAch4.Visible = False
                lblBdateAch4.Visible = False
                picAch5.Visible = False
                lblAch5.Visible = True
                lblAch5.Text = "Brothers & Sisters have not been set"
                lblBdateAch5.Visible = False
                picAch6.Visible = False
                lblAch6.Visible = False
                lblBdateAch6.Visible = False
                picAch7.Visible = False
                lblAch7.Visible = False
                lblBdateAch7.Visible = False
                picAch8.Visible = False
                lblAch8.Visible = False
                lblBdateAch8.Visible = False
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False

            ' One sibling: slot 1 shown and its id stored. Both add buttons stay visible because
            ' slots remain free.
            Case 1

                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                ' Column index 3 holds the related person's id. The query has no ORDER BY, so
                ' which sibling lands in which slot follows the order the provider returns rows.
                AchManId1 = ds.Tables("yeladimCheck").Rows(0)(3)
                ' The connection is closed before the loader is called, and before the hiding
                ' below, which needs no database.
                con.Close()
                AchPratimTmunot1()
                picAch2.Visible = False
                lblAch2.Visible = False
                lblBdateAch2.Visible = False
                picAch3.Visible = False
                lblAch3.Visible = False
                lblBdateAch3.Visible = False
                picAch4.Visible = False
                lblAch4.Visible = False
                lblBdateAch4.Visible = False
                picAch5.Visible = False
                lblAch5.Visible = False
                ' Overwrites the case-0 message still held by lblAch5, since that label doubles as
                ' the message holder; the same reset is repeated in cases 2 to 4.
                lblAch5.Text = False
                lblBdateAch5.Visible = False
                picAch6.Visible = False
                lblAch6.Visible = False
                lblBdateAch6.Visible = False
                picAch7.Visible = False
                lblAch7.Visible = False
                lblBdateAch7.Visible = False
                picAch8.Visible = False
                lblAch8.Visible = False
                lblBdateAch8.Visible = False
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False

            ' Two siblings: slots 1-2 shown, AchManId1 and AchManId2 taken from rows 0 and 1, then
            ' slots 3-10 hidden.
            Case 2

                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0)(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1)(3)
                con.Close()
                AchPratimTmunot2()
                picAch3.Visible = False
                lblAch3.Visible = False
                lblBdateAch3.Visible = False
                picAch4.Visible = False
                lblAch4.Visible = False
                lblBdateAch4.Visible = False
                picAch5.Visible = False
                lblAch5.Visible = False
                lblAch5.Text = False
                lblBdateAch5.Visible = False
                picAch6.Visible = False
                lblAch6.Visible = False
                lblBdateAch6.Visible = False
                picAch7.Visible = False
                lblAch7.Visible = False
                lblBdateAch7.Visible = False
                picAch8.Visible = False
                lblAch8.Visible = False
                lblBdateAch8.Visible = False
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False

            ' Three siblings: slots 1-3 and ids from rows 0-2; the rest are hidden after the
            ' loader returns.
            Case 3

                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                picAch3.Visible = True
                lblAch3.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0)(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1)(3)
                AchManId3 = ds.Tables("yeladimCheck").Rows(2)(3)
                con.Close()
                AchPratimTmunot3()
                picAch4.Visible = False
                lblAch4.Visible = False
                lblBdateAch4.Visible = False
                picAch5.Visible = False
                lblAch5.Visible = False
                lblAch5.Text = False
                lblBdateAch5.Visible = False
                picAch6.Visible = False
                lblAch6.Visible = False
                lblBdateAch6.Visible = False
                picAch7.Visible = False
                lblAch7.Visible = False
                lblBdateAch7.Visible = False
                picAch8.Visible = False
                lblAch8.Visible = False
                lblBdateAch8.Visible = False
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False

            ' Four siblings. Slot 5 is still hidden here, so its label text is reset as in the
            ' lower cases.
            Case 4

                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                picAch3.Visible = True
                lblAch3.Visible = True
                picAch4.Visible = True
                lblAch4.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0)(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1)(3)
                AchManId3 = ds.Tables("yeladimCheck").Rows(2)(3)
                AchManId4 = ds.Tables("yeladimCheck").Rows(3)(3)
                con.Close()
                ' VB names are case-insensitive, so the lowercase "achPratimTmunot" calls from
                ' here on reach the same method family as the capitalised calls in cases 1-3.
                achPratimTmunot4()
                picAch5.Visible = False
                lblAch5.Visible = False
                lblAch5.Text = False
                lblBdateAch5.Visible = False
                picAch6.Visible = False
                lblAch6.Visible = False
                lblBdateAch6.Visible = False
                picAch7.Visible = False
                lblAch7.Visible = False
                lblBdateAch7.Visible = False
                picAch8.Visible = False
                lblAch8.Visible = False
                lblBdateAch8.Visible = False
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False

            ' Five siblings: slot 5 becomes a real sibling slot, so its text is not reset here.
            Case 5

                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                picAch3.Visible = True
                lblAch3.Visible = True
                picAch4.Visible = True
                lblAch4.Visible = True
                picAch5.Visible = True
                lblAch5.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0)(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1)(3)
                AchManId3 = ds.Tables("yeladimCheck").Rows(2)(3)
                AchManId4 = ds.Tables("yeladimCheck").Rows(3)(3)
                AchManId5 = ds.Tables("yeladimCheck").Rows(4)(3)
                con.Close()
                achPratimTmunot5()
                picAch6.Visible = False
                lblAch6.Visible = False
                lblBdateAch6.Visible = False
                picAch7.Visible = False
                lblAch7.Visible = False
                lblBdateAch7.Visible = False
                picAch8.Visible = False
                lblAch8.Visible = False
                lblBdateAch8.Visible = False
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False

            ' Six siblings: ids from rows 0-5, slots 7-10 hidden.
            Case 6

                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                picAch3.Visible = True
                lblAch3.Visible = True
                picAch4.Visible = True
                lblAch4.Visible = True
                picAch5.Visible = True
                lblAch5.Visible = True
                picAch6.Visible = True
                lblAch6.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0)(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1)(3)
                AchManId3 = ds.Tables("yeladimCheck").Rows(2)(3)
                AchManId4 = ds.Tables("yeladimCheck").Rows(3)(3)
                AchManId5 = ds.Tables("yeladimCheck").Rows(4)(3)
                AchManId6 = ds.Tables("yeladimCheck").Rows(5)(3)
                con.Close()
                achPratimTmunot6()
                picAch7.Visible = False
                lblAch7.Visible = False
                lblBdateAch7.Visible = False
                picAch8.Visible = False
                lblAch8.Visible = False
                lblBdateAch8.Visible = False
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False

            ' Seven siblings: ids from rows 0-6, slots 8-10 hidden.
            Case 7

                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                picAch3.Visible = True
                lblAch3.Visible = True
                picAch4.Visible = True
                lblAch4.Visible = True
                picAch5.Visible = True
                lblAch5.Visible = True
                picAch6.Visible = True
                lblAch6.Visible = True
                picAch7.Visible = True
                lblAch7.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0)(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1)(3)
                AchManId3 = ds.Tables("yeladimCheck").Rows(2)(3)
                AchManId4 = ds.Tables("yeladimCheck").Rows(3)(3)
                AchManId5 = ds.Tables("yeladimCheck").Rows(4)(3)
                AchManId6 = ds.Tables("yeladimCheck").Rows(5)(3)
                AchManId7 = ds.Tables("yeladimCheck").Rows(6)(3)
                con.Close()
                achPratimTmunot7()
                picAch8.Visible = False
                lblAch8.Visible = False
                lblBdateAch8.Visible = False
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False

            ' Eight siblings: ids from rows 0-7, slots 9 and 10 hidden.
            Case 8

                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                picAch3.Visible = True
                lblAch3.Visible = True
                picAch4.Visible = True
                lblAch4.Visible = True
                picAch5.Visible = True
                lblAch5.Visible = True
                picAch6.Visible = True
                lblAch6.Visible = True
                picAch7.Visible = True
                lblAch7.Visible = True
                picAch8.Visible = True
                lblAch8.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0)(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1)(3)
                AchManId3 = ds.Tables("yeladimCheck").Rows(2)(3)
                AchManId4 = ds.Tables("yeladimCheck").Rows(3)(3)
                AchManId5 = ds.Tables("yeladimCheck").Rows(4)(3)
                AchManId6 = ds.Tables("yeladimCheck").Rows(5)(3)
                AchManId7 = ds.Tables("yeladimCheck").Rows(6)(3)
                AchManId8 = ds.Tables("yeladimCheck").Rows(7)(3)
                con.Close()
                achPratimTmunot8()
                picAch9.Visible = False
                lblAch9.Visible = False
                lblBdateAch9.Visible = False
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False

            ' Nine siblings: only slot 10 is hidden, and both add buttons remain.
            Case 9

                btnAch.Visible = True
                btnAchot.Visible = True
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                picAch3.Visible = True
                lblAch3.Visible = True
                picAch4.Visible = True
                lblAch4.Visible = True
                picAch5.Visible = True
                lblAch5.Visible = True
                picAch6.Visible = True
                lblAch6.Visible = True
                picAch7.Visible = True
                lblAch7.Visible = True
                picAch8.Visible = True
                lblAch8.Visible = True
                picAch9.Visible = True
                lblAch9.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0)(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1)(3)
                AchManId3 = ds.Tables("yeladimCheck").Rows(2)(3)
                AchManId4 = ds.Tables("yeladimCheck").Rows(3)(3)
                AchManId5 = ds.Tables("yeladimCheck").Rows(4)(3)
                AchManId6 = ds.Tables("yeladimCheck").Rows(5)(3)
                AchManId7 = ds.Tables("yeladimCheck").Rows(6)(3)
                AchManId8 = ds.Tables("yeladimCheck").Rows(7)(3)
                AchManId9 = ds.Tables("yeladimCheck").Rows(8)(3)
                con.Close()
                achPratimTmunot9()
                picAch10.Visible = False
                lblAch10.Visible = False
                lblBdateAch10.Visible = False

            ' Ten siblings fill every slot, so both add buttons are hidden and nothing needs
            ' hiding.
            Case 10
                btnAch.Visible = False
                btnAchot.Visible = False
                picAch1.Visible = True
                lblAch1.Visible = True
                picAch2.Visible = True
                lblAch2.Visible = True
                picAch3.Visible = True
                lblAch3.Visible = True
                picAch4.Visible = True
                lblAch4.Visible = True
                picAch5.Visible = True
                lblAch5.Visible = True
                picAch6.Visible = True
                lblAch6.Visible = True
                picAch7.Visible = True
                lblAch7.Visible = True
                picAch8.Visible = True
                lblAch8.Visible = True
                picAch9.Visible = True
                lblAch9.Visible = True
                picAch10.Visible = True
                lblAch10.Visible = True
                AchManId1 = ds.Tables("yeladimCheck").Rows(0)(3)
                AchManId2 = ds.Tables("yeladimCheck").Rows(1)(3)
                AchManId3 = ds.Tables("yeladimCheck").Rows(2)(3)
                AchManId4 = ds.Tables("yeladimCheck").Rows(3)(3)
                AchManId5 = ds.Tables("yeladimCheck").Rows(4)(3)
                AchManId6 = ds.Tables("yeladimCheck").Rows(5)(3)
                AchManId7 = ds.Tables("yeladimCheck").Rows(6)(3)
                AchManId8 = ds.Tables("yeladimCheck").Rows(7)(3)
                AchManId9 = ds.Tables("yeladimCheck").Rows(8)(3)
                AchManId10 = ds.Tables("yeladimCheck").Rows(9)(3)
                con.Close()
                achPratimTmunot10()

        End Select
        ' Needed for case 0 and for counts above 10, which never close inside the Select. In the
        ' other cases the connection is already closed, and closing a closed OleDbConnection does
        ' nothing.
        con.Close()
    End Sub
#End Region
End Class
