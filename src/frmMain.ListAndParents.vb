Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmPticha.Close()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'moves to csts
        con.ConnectionString = Variables.DbProvider & Variables.DbSource

        Call HaaleShemotLalist()
        Call HaaleBdateNames()

        'shows the pics
        picShow.Width = 544
        picShow.Height = 517
        picShow.BringToFront()
        wbrInternet.Navigate("http://www.maker.example/progrun/shorashimvbneteng")

    End Sub

    Private Sub HaaleShemotLalist()
        'builds DS
        con.Open()
        ' One DataSet is shared by every query. Clearing it empties the named tables left by
        ' earlier fills, so a table filled again under the same name holds only the new rows, not
        ' the rows from the previous selection as well.
        ds.Clear()
        sql = "SELECT * FROM tblMan ORDER BY Lname,Fname"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "LoadNames")

        'gets him makcimum rows of the table
        MaxRows = ds.Tables("LoadNames").Rows.Count
        incDec = 0
        lstMan.Items.Clear()

        'builds list of wierd names
        For i = 0 To MaxRows - 1
            ' Variables.ManId is overwritten for every row here. After the loop it holds the last
            ' row's id until the selection handler sets it from the chosen item.
            Variables.ManId = ds.Tables("LoadNames").Rows(i)(0)
            ' The column positions assume the SELECT * order of tblMan: 0 is the id, 1 the last
            ' name, 2 the first name and 4 the birth date. A schema change shifts all of these.
            Lname = ds.Tables("LoadNames").Rows(i)(1)
            Fname = ds.Tables("LoadNames").Rows(i)(2)
            BirthDate = ds.Tables("LoadNames").Rows(i)(4)
            ' Each entry carries its id, so the selection handler reads myid instead of parsing
            ' the text. The text looks like "<short date> - Lname Fname", with the date in the
            ' current culture's format.
            lstMan.Items.Add(New MyList(CStr(BirthDate) & " - " & Lname & " " & Fname, Variables.ManId))
        Next

        ' The connection must be closed before the first item is selected, because selecting runs
        ' the detail lookups, which call con.Open again and would fail on an already open
        ' connection.
        con.Close()

        'finally
        If lstMan.Items.Count > 0 Then lstMan.SelectedIndex = 0

    End Sub

    Private Sub HaaleBdateNames()

        'turns the table of dates 
        'to wierd names
        'according to todays month

        Chodesh = DatePart("m", Today.Date)

        con.Open()
        ds.Clear()

        'with sorting by last name
        sql = "SELECT * FROM tblMan WHERE datepart('m',Bdate) = " & Chodesh & " ORDER BY Lname"

        ' Chodesh is today's month, 1 to 12. In March it is 3, so everyone born in any March is
        ' listed, whatever the year.
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "BdatesNames")

        'gets him the max amount of recorded rows
        MaxRows = ds.Tables("BdatesNames").Rows.Count

        'starts adding
        incDec = 0
        lstBdays.Items.Clear()

        'builds list of wierd names of bdates
        For i = 0 To MaxRows - 1
            Variables.ManIdBdates = ds.Tables("BdatesNames").Rows(i)(0)
            Lname = ds.Tables("BdatesNames").Rows(i)(1)
            Fname = ds.Tables("BdatesNames").Rows(i)(2)
            BirthDate = ds.Tables("BdatesNames").Rows(i)(4)
            lstBdays.Items.Add(New MyList(CStr(BirthDate) & " - " & Lname & " " & Fname, Variables.ManIdBdates))
        Next

        con.Close()

    End Sub


    Private Sub lstMan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMan.SelectedIndexChanged

        Me.Cursor = Cursors.WaitCursor


        'shows lastname 
        grpDetails.Text = lstMan.SelectedItem.mystr

        'gets ID of wierd man
        Variables.ManId = lstMan.SelectedItem.myid

        ' Each lookup opens con itself; when one throws before its Close, con is closed here so
        ' that the next selection can open it.
        Try
            'shows man's details
            Call HaalePratim()
            ' FatherCheck, MotherCheck and ZugCheck read Variables.ManId, so it must be assigned
            ' before these calls. Each lookup clears the shared DataSet, so no lookup can rely on
            ' tables filled by an earlier one.
            Call HaaleTmunot()
            Call FatherCheck()
            Call MotherCheck()
            Call ZugCheck()
            Call YeladimCheck()
            Call AchimCheck()
        Finally
            con.Close()
        End Try

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub FatherCheck()

        'checks if there is a father
        'if there is a father
        'gets him his man id, then gets his details
        'and then shows this

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblConnections WHERE (ManId = " & Variables.ManId & ") AND (ConType = 'Father')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "FatherCheck")

        MaxRows = ds.Tables("FatherCheck").Rows.Count

        If MaxRows = 0 Then

            'if no father at all
            '"back shmink" picture for choosing one or creating it
            lblFatherName.Text = "Father not set"
            ' The labels and picture still show the previously selected person's relative. They
            ' are reset or hidden here so stale data is not shown.
            btnFather.Visible = True
            lblFatherBdate.Visible = False
            picFather.Visible = False

            con.Close()
        Else

            'if there exists a father
            'getting his Id from con and using to get his det

            FatherManId = ds.Tables("FatherCheck").Rows(0)(3)
            ' Each query opens and closes the connection on its own, so every Open here is paired
            ' with a Close before the next query.
            con.Close()

            'finds man details
            con.Open()
            ds.Clear()
            sql = "SELECT * FROM tblMan WHERE ManId = " & FatherManId
            da = New OleDb.OleDbDataAdapter(sql, con)
            da.Fill(ds, "FatherDetails")

            MaxRows = ds.Tables("FatherDetails").Rows.Count
            ' This relies on the id from tblConnections existing in tblMan. With no matching row
            ' MaxRows becomes -1 and the row indexer throws.
            MaxRows = MaxRows - 1
            lblFatherName.Text = ds.Tables("FatherDetails").Rows(MaxRows)(1) & " " & ds.Tables("FatherDetails").Rows(MaxRows)(2)
            lblFatherBdate.Text = ds.Tables("FatherDetails").Rows(MaxRows)(4)
            lblFatherBdate.Visible = True
            btnFather.Visible = False
            con.Close()

            'finds his pic
            con.Open()
            ds.Clear()
            sql = "SELECT * FROM tblPics WHERE (ManId = " & FatherManId & ") AND (PicType = 'Main')"
            da = New OleDb.OleDbDataAdapter(sql, con)
            da.Fill(ds, "FatherPicture")
            MaxRows = ds.Tables("FatherPicture").Rows.Count

            MaxRows = MaxRows - 1
            ' This needs at least one 'Main' row in tblPics for the father. Column 4 is the file
            ' name, which is resolved under the pics folder next to the application.
            picFather.Load(Variables.App_Path() & "\pics\" & ds.Tables("FatherPicture").Rows(0)(4))
            picFather.SizeMode = PictureBoxSizeMode.Zoom
            picFather.Visible = True
            con.Close()

        End If

    End Sub

    Private Sub MotherCheck()
        'checks if there is a mother
        'if there is a mother
        'gets her her man id, then gets her details
        'and then shows this

        con.Open()
        ds.Clear()
        ' Same steps as FatherCheck: column 3 of the first matching connection row is taken as the
        ' mother's id.
        sql = "SELECT * FROM tblConnections WHERE (ManId = " & Variables.ManId & ") AND (ConType = 'Mother')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "MotherCheck")

        MaxRows = ds.Tables("MotherCheck").Rows.Count

        If MaxRows = 0 Then

            'if no mother at all
            '"back shmink" picture for choosing one or creating it
            lblMotherName.Text = "Mother not set"
            ' The mother's controls are reset here for the same reason as in FatherCheck.
            btnMother.Visible = True
            lblMotherBdate.Visible = False
            picMother.Visible = False

            con.Close()
        Else

            'if there exists a mother
            'getting her Id from con and using to get her det

            MotherManId = ds.Tables("MotherCheck").Rows(0)(3)
            con.Close()

            'finds man details
            con.Open()
            ds.Clear()
            sql = "SELECT * FROM tblMan WHERE ManId = " & MotherManId
            da = New OleDb.OleDbDataAdapter(sql, con)
            da.Fill(ds, "MotherDetails")

            MaxRows = ds.Tables("MotherDetails").Rows.Count
            MaxRows = MaxRows - 1
            ' This needs a tblMan row for MotherManId, or the index -1 throws.
            lblMotherName.Text = ds.Tables("MotherDetails").Rows(MaxRows)(1) & " " & ds.Tables("MotherDetails").Rows(MaxRows)(2)

            lblMotherBdate.Text = ds.Tables("MotherDetails").Rows(MaxRows)(4)
            lblMotherBdate.Visible = True
            btnMother.Visible = False
            con.Close()

            'finds her pic
            con.Open()
            ds.Clear()
            sql = "SELECT * FROM tblPics WHERE (ManId = " & MotherManId & ") AND (PicType = 'Main')"
            da = New OleDb.OleDbDataAdapter(sql, con)
            da.Fill(ds, "MotherPicture")
            MaxRows = ds.Tables("MotherPicture").Rows.Count

            MaxRows = MaxRows - 1
            ' This needs at least one 'Main' picture row for the mother.
            picMother.Load(Variables.App_Path() & "\pics\" & ds.Tables("MotherPicture").Rows(0)(4))
            picMother.SizeMode = PictureBoxSizeMode.Zoom
            picMother.Visible = True
            con.Close()

        End If

    End Sub

    Private Sub ZugCheck()
        'checks if there is a Zug
        'if there is a Zug
        'gets him his man id, then gets his details
        'and then shows this

        con.Open()
        ds.Clear()
        ' Same steps as FatherCheck, with the partner stored under ConType 'Zug'.
        sql = "SELECT * FROM tblConnections WHERE (ManId = " & Variables.ManId & ") AND (ConType = 'Zug')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "zugCheck")

        MaxRows = ds.Tables("zugCheck").Rows.Count

        If MaxRows = 0 Then

            'if no Zug at all
            '"back shmink" picture for choosing one or creating it
            lblZugName.Text = "Partner has not been set"
            btnZug.Visible = True
            lblZugBdate.Visible = False
            picZug.Visible = False

            con.Close()
        Else

            'if there exists a Zug
            'getting his Id from con and usin g to get his det

            ZugManId = ds.Tables("zugCheck").Rows(0)(3)
            con.Close()

            'finds man details
            con.Open()
            ds.Clear()
            sql = "SELECT * FROM tblMan WHERE ManId = " & ZugManId
            da = New OleDb.OleDbDataAdapter(sql, con)
            da.Fill(ds, "zugDetails")

            MaxRows = ds.Tables("zugDetails").Rows.Count
            MaxRows = MaxRows - 1
            ' This needs a tblMan row for ZugManId, or the index -1 throws.
            lblZugName.Text = ds.Tables("zugDetails").Rows(MaxRows)(1) & " " & ds.Tables("zugDetails").Rows(MaxRows)(2)

            lblZugBdate.Text = ds.Tables("zugDetails").Rows(MaxRows)(4)
            lblZugBdate.Visible = True
            btnZug.Visible = False
            con.Close()

            'finds his pic
            con.Open()
            ds.Clear()
            sql = "SELECT * FROM tblPics WHERE (ManId = " & ZugManId & ") AND (PicType = 'Main')"
            da = New OleDb.OleDbDataAdapter(sql, con)
            da.Fill(ds, "zugPicture")
            MaxRows = ds.Tables("zugPicture").Rows.Count

            MaxRows = MaxRows - 1
            ' This needs at least one 'Main' picture row for the partner.
            picZug.Load(Variables.App_Path() & "\pics\" & ds.Tables("zugPicture").Rows(0)(4))
            picZug.SizeMode = PictureBoxSizeMode.Zoom
            picZug.Visible = True
            con.Close()

        End If

    End Sub

End Class
