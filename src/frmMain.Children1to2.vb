' Fills the children section of the main form for the person in ManId. YeladimCheck reads that
' person's 'Ben' and 'Bat' rows from tblConnections and shows one picture-and-label slot per row,
' up to ten, hiding the rest. It shows btnBen and btnBat unless all ten slots are used. For each
' used slot it copies a child id into YeledManId1, YeledManId2 and so on, closes con, then calls
' the matching YeledPratimTmunot helper, which reads the child's name and birth date from tblMan
' and loads the child's 'Main' picture from tblPics. Every method shares con, ds, da, sql and
' MaxRows, so each query clears ds and overwrites MaxRows: child ids must be copied out before a
' helper runs, and con must be closed before a helper reopens it.
Imports System.Data.OleDb
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds all ten child slots on each call, so calling it again after a link is added or
    ''' removed brings the visible slots back in line with tblConnections. A count above ten matches
    ''' no Case, which leaves every control as it was and only closes con at the end. Cases 1 to 10
    ''' differ only in how many slots they show, how many ids they copy and which helper they call,
    ''' so a change to the slot pattern has to be repeated in every Case.
    ''' </summary>
    Private Sub YeladimCheck()
        'CHECK IF BEN OR BAT EXIST
        'and add or remove the option to add yeled
        con.Open()
        ' Filling a named table appends to rows already in it, so clearing first makes the row
        ' count below reflect only this query; it also empties every other table held in ds.
        ds.Clear()
        ' ManId is concatenated unquoted, so it is compared as a number. 'Ben' and 'Bat' rows
        ' count toward one total, e.g. two 'Ben' rows and one 'Bat' row give MaxRows = 3.
        sql = "SELECT * FROM tblConnections WHERE (ManId = " & ManId & ") AND ((ConType = 'Ben') OR (ConType = 'Bat'))"
        da = New OleDbDataAdapter(sql, con)
        ' The rows land in the table named yeladimCheck, and the Cases below read child ids from
        ' it by row position.
        da.Fill(ds, "yeladimCheck")
        ' MaxRows is shared with the helpers, which overwrite it, but Select Case evaluates it
        ' once here, so the later overwrite does not change which Case runs.
        MaxRows = ds.Tables("yeladimCheck").Rows.Count
        Select Case MaxRows
            ' With no linked children both add buttons are offered and every slot is hidden,
            ' except lblYeled5, which is reused to show a message.
            Case Is = 0
                'we add bat or ben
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
                lblYeled5.Visible = True
                ' The message is written into the fifth slot's label, so this text stays there
                ' until another assignment to lblYeled5.Text replaces it.
                lblYeled5.Text = "Children have not been set"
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

            ' One row: slot 1 is shown and filled while slots 2 to 10 are hidden, and btnBen and
            ' btnBat stay visible because more children can still be linked.
            Case Is = 1
                'we see he has 1 child
                'we can add another child
                btnBen.Visible = True
                btnBat.Visible = True
                picYeled1.Visible = True
                lblYeled1.Visible = True
                'lets add the yeled{x}manid
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)

                ' The child id has already been copied out of yeladimCheck, which matters because
                ' the helper clears ds before its own queries. con is closed here because the
                ' helper calls con.Open() itself, and opening a connection that is already open
                ' throws.
                con.Close()
                'get all of the yeladim pics
                YeledPratimTmunot1()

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
                lblYeled5.Visible = False
                lblYeled5.Text = False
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
            ' Two rows: rows 0 and 1 go to slots 1 and 2 in the order the query returned them. The
            ' query has no ORDER BY, so slot positions are not tied to birth date or to ConType.
            Case Is = 2
                'we see he has 2 children
                'we can add another child
                btnBen.Visible = True
                btnBat.Visible = True
                picYeled1.Visible = True
                lblYeled1.Visible = True
                picYeled2.Visible = True
                lblYeled2.Visible = True
                'lets add the yeled{x}manid
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                ' Each id is taken from column index 3 of its connection row, which this code then
                ' uses as the child's ManId in tblMan.
                YeledManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)

                ' Same close-before-helper step as in Case 1; YeledPratimTmunot2 fills slots 1 and
                ' 2 with separate queries.
                con.Close()
                'get all of the yeladim pics
                YeledPratimTmunot2()

                picYeled3.Visible = False
                lblYeled3.Visible = False
                lblBdateYeled3.Visible = False

                picYeled4.Visible = False
                lblYeled4.Visible = False
                lblBdateYeled4.Visible = False

                picYeled5.Visible = False
                lblYeled5.Visible = False
                lblYeled5.Text = False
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
            ' Three rows: slots 1 to 3 are shown and get ids from rows 0 to 2, and slots 4 to 10
            ' are hidden.
            Case Is = 3
                'we see he has 3 children
                'we can add another child
                btnBen.Visible = True
                btnBat.Visible = True
                picYeled1.Visible = True
                lblYeled1.Visible = True
                picYeled2.Visible = True
                lblYeled2.Visible = True
                picYeled3.Visible = True
                lblYeled3.Visible = True
                'lets add the yeled{x}manid
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                YeledManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                YeledManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)

                ' The helper number matches the number of ids copied just above it, here three.
                con.Close()
                'get all of the yeladim pics
                YeledPratimTmunot3()

                picYeled4.Visible = False
                lblYeled4.Visible = False
                lblBdateYeled4.Visible = False

                picYeled5.Visible = False
                lblYeled5.Visible = False
                lblYeled5.Text = False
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
            ' Four rows: slots 1 to 4 are shown and filled, slots 5 to 10 are hidden.
            Case Is = 4
                'we see he has 4 children
                'we can add another child
                btnBen.Visible = True
                btnBat.Visible = True
                picYeled1.Visible = True
                lblYeled1.Visible = True
                picYeled2.Visible = True
                lblYeled2.Visible = True
                picYeled3.Visible = True
                lblYeled3.Visible = True
                picYeled4.Visible = True
                lblYeled4.Visible = True
                'lets add the yeled{x}manid
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                YeledManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                YeledManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                YeledManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)

                con.Close()
                'get all of the yeladim pics
                YeledPratimTmunot4()

                picYeled5.Visible = False
                lblYeled5.Visible = False
                lblYeled5.Text = False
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

            ' Five rows: slot 5 is now shown as a real child slot and not as the message line set
            ' in Case 0.
            Case Is = 5
                'we see he has 5 children
                'we can add another child
                btnBen.Visible = True
                btnBat.Visible = True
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
                'lets add the yeled{x}manid
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                YeledManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                YeledManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                YeledManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                YeledManId5 = ds.Tables("yeladimCheck").Rows(4).Item(3)

                con.Close()
                'get all of the yeladim pics
                YeledPratimTmunot5()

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

            ' Six rows: slots 1 to 6 are shown, slots 7 to 10 hidden.
            Case Is = 6
                'we see he has 6 children
                'we can add another child
                btnBen.Visible = True
                btnBat.Visible = True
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
                'lets add the yeled{x}manid
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                YeledManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                YeledManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                YeledManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                YeledManId5 = ds.Tables("yeladimCheck").Rows(4).Item(3)
                YeledManId6 = ds.Tables("yeladimCheck").Rows(5).Item(3)

                con.Close()
                'get all of the yeladim pics

                YeledPratimTmunot6()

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


            ' Seven rows: slots 1 to 7 are shown, slots 8 to 10 hidden.
            Case Is = 7
                'we see he has 7 children
                'we can add another child
                btnBen.Visible = True
                btnBat.Visible = True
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
                'lets add the yeled{x}manid
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                YeledManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                YeledManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                YeledManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                YeledManId5 = ds.Tables("yeladimCheck").Rows(4).Item(3)
                YeledManId6 = ds.Tables("yeladimCheck").Rows(5).Item(3)
                YeledManId7 = ds.Tables("yeladimCheck").Rows(6).Item(3)

                con.Close()
                'get all of the yeladim pics
                YeledPratimTmunot7()

                picYeled8.Visible = False
                lblYeled8.Visible = False
                lblBdateYeled8.Visible = False

                picYeled9.Visible = False
                lblYeled9.Visible = False
                lblBdateYeled9.Visible = False

                picYeled10.Visible = False
                lblYeled10.Visible = False
                lblBdateYeled10.Visible = False

            ' Eight rows: slots 1 to 8 are shown, slots 9 and 10 hidden.
            Case Is = 8
                'we see he has 8 children
                'we can add another child
                btnBen.Visible = True
                btnBat.Visible = True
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
                'lets add the yeled{x}manid
                YeledManId1 = ds.Tables("yeladimCheck").Rows(0).Item(3)
                YeledManId2 = ds.Tables("yeladimCheck").Rows(1).Item(3)
                YeledManId3 = ds.Tables("yeladimCheck").Rows(2).Item(3)
                YeledManId4 = ds.Tables("yeladimCheck").Rows(3).Item(3)
                YeledManId5 = ds.Tables("yeladimCheck").Rows(4).Item(3)
                YeledManId6 = ds.Tables("yeladimCheck").Rows(5).Item(3)
                YeledManId7 = ds.Tables("yeladimCheck").Rows(6).Item(3)
                YeledManId8 = ds.Tables("yeladimCheck").Rows(7).Item(3)

                con.Close()
                'get all of the yeladim pics
                YeledPratimTmunot8()

                picYeled9.Visible = False
                lblYeled9.Visible = False
                lblBdateYeled9.Visible = False

                picYeled10.Visible = False
                lblYeled10.Visible = False
                lblBdateYeled10.Visible = False

            ' Nine rows: only slot 10 stays hidden, and both add buttons remain because one more
            ' child can be linked.
            Case Is = 9
                'we see he has 9 children
                'we can add another child
                btnBen.Visible = True
                btnBat.Visible = True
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
                'lets add the yeled{x}manid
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
                'get all of the yeladim pics
                YeledPratimTmunot9()

                picYeled10.Visible = False
                lblYeled10.Visible = False
                lblBdateYeled10.Visible = False

            ' Ten rows fill every slot the form has, so btnBen and btnBat are hidden to stop an
            ' eleventh child being added through them, and no slot needs hiding.
            Case Is = 10
                'we see he has 10 children
                'we cannot add another child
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
                'lets add the yeled{x}manid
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

                ' As in the other Cases, con is closed before YeledPratimTmunot10 reopens it.
                con.Close()
                'get all of the yeladim pics
                YeledPratimTmunot10()

        End Select
        ' Reached on every path, including a count above ten that matched no Case. In Cases 1 to
        ' 10 the helper has already closed con, and closing a closed connection does nothing.
        con.Close()
    End Sub

    ''' <summary>
    ''' Fills slot 1 with two queries: first the child's row in tblMan for the name and birth date,
    ''' then the child's 'Main' row in tblPics for the image file. It expects con to be closed on
    ''' entry because it opens con itself, and it closes con again after each query.
    ''' </summary>
    Private Sub YeledPratimTmunot1()
        'get the first children propfiles only
        'get yeled {X} details
        con.Open()
        ' Clearing here also empties the yeladimCheck rows read by YeladimCheck, which is why the
        ' caller copies YeledManId1 out before calling.
        ds.Clear()
        ' YeledManId1 is concatenated unquoted, so it must hold the numeric ManId copied from the
        ' connection row.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId1
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        ' Gives the index of the last returned row, which is 0 when tblMan has one row for the id.
        ' With no row MaxRows becomes -1, and the Rows(-1) lookup below throws.
        MaxRows = MaxRows - 1
        '(0) ManID, (1) FirstName, (2) LastName, (3) Gender, (4)BDate, (5) Alive
        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        ' YeladimCheck shows only the picture and name label of a used slot; the birth date label
        ' is turned on here, once it is about to receive a value.
        lblBdateYeled1.Visible = True
        ' Item(4) is the birth date column per the column note above, and VB converts it
        ' implicitly to String for the label.
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        ' Closed between the two queries so the picture query can call con.Open() again without
        ' throwing.
        con.Close()


        'get profile pic
        con.Open()
        ' Clears the YeledDetails rows and any YeledPicture rows left from an earlier call, so row
        ' 0 below belongs to this child.
        ds.Clear()
        ' Only rows whose PicType is 'Main' match, so the child's other pictures are ignored here.
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId1 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        ' When several 'Main' rows exist, the load below takes row 0, the first one returned; when
        ' none exist, that Rows(0) lookup throws.
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        '(0) PicId, (1) ManId, (2) Title, (3) PicType, (4) PicName, (5) PicDate
        picYeled1.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        ' The file named in PicName (column 4) is read from the pics folder under App_Path(), and
        ' Zoom scales it to fit the box while keeping its aspect ratio, so pictures of any size
        ' fit the slot.
        picYeled1.SizeMode = PictureBoxSizeMode.Zoom
        picYeled1.Visible = True
        ' Leaves con closed so the next helper or YeladimCheck can open it again.
        con.Close()
    End Sub

    ''' <summary>
    ''' Runs the same two-query pattern as YeledPratimTmunot1, first for slot 1 with YeledManId1 and
    ''' then for slot 2 with YeledManId2, giving four open, clear, fill and close rounds in a fixed
    ''' order. Each round clears ds and reuses the same table names, so each round writes its values
    ''' to its controls before the next round starts.
    ''' </summary>
    Private Sub YeledPratimTmunot2()
        'get the first two children propfiles only
        'get yeled {X} details
        'FIRST GET FIRST YELED TMUNAH
        con.Open()
        ' Also empties yeladimCheck; both ids were copied by YeladimCheck before this call, so
        ' nothing read later depends on that table.
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId1
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        ' As in YeledPratimTmunot1, an empty result makes this -1 and the row lookup below throws.
        MaxRows = MaxRows - 1
        '(0) ManID, (1) FirstName, (2) LastName, (3) Gender, (4)BDate, (5) Alive
        lblYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        ' The birth date label for slot 1 is turned on here, the same as in the one-child helper.
        lblBdateYeled1.Visible = True
        lblBdateYeled1.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        ' Closed before the next round because each round opens con itself.
        con.Close()

        'get profile pic
        con.Open()
        ' Drops the details rows for slot 1, whose values are already on lblYeled1 and
        ' lblBdateYeled1.
        ds.Clear()
        ' Picture for slot 1, matched on the same id and the 'Main' PicType.
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId1 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        '(0) PicId, (1) ManId, (2) Title, (3) PicType, (4) PicName, (5) PicDate
        picYeled1.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        ' As with slot 1 in the one-child helper, row 0's PicName picks the file, and Zoom fits it
        ' into the box.
        picYeled1.SizeMode = PictureBoxSizeMode.Zoom
        picYeled1.Visible = True
        ' Closed so the second child's rounds can open con again.
        con.Close()


        'get yeled {X} details
        'THEN GET SECOND YELED TMUNAH
        con.Open()
        ' Second child: clearing removes slot 1's picture rows, which are no longer needed once
        ' picYeled1 has loaded its file.
        ds.Clear()
        ' YeledManId2 came from row 1 of the connection query, so slot 2 shows whichever
        ' connection row came back second.
        sql = "SELECT * FROM tblMan WHERE ManId = " & YeledManId2
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledDetails")
        MaxRows = ds.Tables("YeledDetails").Rows.Count
        ' Same -1 case as for slot 1 when tblMan has no row for YeledManId2.
        MaxRows = MaxRows - 1
        '(0) ManID, (1) FirstName, (2) LastName, (3) Gender, (4)BDate, (5) Alive
        lblYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("YeledDetails").Rows(MaxRows).Item(2)
        ' The birth date label for slot 2 stays hidden until this line, after YeladimCheck has
        ' shown only the picture and name for the slot.
        lblBdateYeled2.Visible = True
        lblBdateYeled2.Text = ds.Tables("YeledDetails").Rows(MaxRows).Item(4)
        con.Close()


        'get profile pic
        con.Open()
        ' Clears slot 2's details rows before the last query reuses ds.
        ds.Clear()
        ' Picture for slot 2, limited to its 'Main' rows.
        sql = "SELECT * FROM tblPics WHERE (ManId = " & YeledManId2 & ") AND (PicType = 'Main')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "YeledPicture")
        MaxRows = ds.Tables("YeledPicture").Rows.Count
        MaxRows = MaxRows - 1
        '(0) PicId, (1) ManId, (2) Title, (3) PicType, (4) PicName, (5) PicDate
        picYeled2.Load(App_Path() & "\pics\" & ds.Tables("YeledPicture").Rows(0).Item(4))
        ' Row 0's PicName chose the file loaded just above; Zoom keeps its aspect ratio inside
        ' picYeled2.
        picYeled2.SizeMode = PictureBoxSizeMode.Zoom
        picYeled2.Visible = True
        ' Leaves con closed on return, so YeladimCheck's final Close finds it already closed.
        con.Close()

    End Sub


End Class
