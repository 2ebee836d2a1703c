' Loads people from an OleDb family-tree database into two grids: everyone who has a 'Main'
' picture, and those among them born in the current month. Entering a grid row fills a details
' panel with the person's fields, up to eleven pictures and father and mother details, and then
' calls further checks. Most methods share the fields con, ds, da, sql, MaxRows and ManId, so each
' query clears ds and replaces sql and da first. Most helpers open con on entry and close it on
' exit, so con must be closed before each call. Add, edit and delete go through a modal dialog or
' DELETE statements and then call AdkenList; other methods check a remote version text and load
' web pages.
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing
Imports System.IO
Imports System.Management
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Partial Public Class frmRashi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts the rows of tblMan into SachMenuyim, falling back to 1 only when the query throws; an
    ''' empty table gives 0. con.Open sits outside the Try, so a failure to open leaves the method,
    ''' while con.Close after the Try runs on both the normal and the Catch path.
    ''' </summary>
    Private Sub KamutMenuyim()
        con.Open()

        Try

            ds.Clear()
            sql = "SELECT * FROM tblMan"
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "Kamut")
            ' MaxRows is shared with the other loaders, so this count replaces whatever they left
            ' there.
            MaxRows = ds.Tables("Kamut").Rows.Count
            SachMenuyim = MaxRows

        Catch ex As Exception
            SachMenuyim = 1
        End Try
        con.Close()

    End Sub
    ''' <summary>
    ''' Loads a fixed page into the banner browser control; nothing is returned or checked.
    ''' </summary>
    Private Sub CalranixBannerFeed()
        wbrCalranixBanner.Navigate("http://vendor.example/progrun/main/feedbanner.htm")
    End Sub
    Private Sub SerteyHadracha()
        wbrSeretGuide.Navigate("http://www.vendor.example/software/freesoftware/shorashim/video/")
    End Sub
    Private Sub BdokNeedUpdate()
        On Error Resume Next
        ' Cleared first so an old notice does not stay when the versions now match.
        txtHodaot.Text = ""
        Dim sUrl As Net.HttpWebRequest
        Dim sResp As Net.HttpWebResponse
        Dim sRead As IO.StreamReader
        sUrl = Net.HttpWebRequest.Create("http://vendor.example/progrun/shorashim/VerUpdate.txt")
        sResp = sUrl.GetResponse
        sRead = New IO.StreamReader(sResp.GetResponseStream)
        Dim sHTML As String = sRead.ReadToEnd
        sResp.Close()
        Dim sCurrent As String = System.Windows.Forms.Application.ProductVersion
        lblCurrentVersion.Text = sCurrent

        btnShidrug.Text = sHTML
        If btnShidrug.Text = "" Then
            btnShidrug.Text = lblCurrentVersion.Text
            Mechubar = 0
        End If
        If btnShidrug.Text = lblCurrentVersion.Text Then
            btnShidrug.Enabled = False
        Else
            btnShidrug.Enabled = True
            ' The button text is replaced only after the comparison above, which needs the raw
            ' remote text.
            btnShidrug.Text = "שדרג תוכנה כעת"
            Dim txt As String
            txt = ""
            ' Each line ends with vbCrLf except the last, giving a multi-line notice in txtHodaot.
            txt = txt & "שימו לב!" + vbCrLf
            txt = txt & "התוכנה עברה שדרוג נוסף" + vbCrLf
            txt = txt & "נא לחצו על שדרג כעת" + vbCrLf
            txt = txt & "המתינו כ 2 דקות לביצוע השדרוג עד הסוף" + vbCrLf
            txt = txt & "נא בצעו גיבוי נתונים לפני השדרוג" + vbCrLf
            txt = txt & "בהצלחה" + vbCrLf
            txt = txt & "שורשים" + vbCrLf
            txt = txt & "תוכנה לבניית אילן יוחסין"

            txtHodaot.Text = txt

        End If
    End Sub
    ''' <summary>
    ''' Fills the grid by hand from an inner join, so a person with no 'Main' picture row is left
    ''' out and one with two such rows appears twice. con is not opened here; the data adapter opens
    ''' and closes a closed connection itself during Fill.
    ''' </summary>
    Private Sub LoadManuy()
        'Activate all manuyim (PicType - main pic only!)

        Dim imgColumn = New DataGridViewImageColumn()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Reset here and incremented once per row below, so it ends equal to the number of rows
        ' loaded.
        KnisaRishonaLeSearch = 0
        ds.Clear()
        sql = "SELECT tblPics.PicName, tblMan.ManId, tblMan.Lname, tblMan.Fname, tblMan.Bdate, tblPics.PicType FROM tblMan INNER JOIN tblPics ON tblMan.[ManId] = tblPics.[ManId] WHERE (((tblPics.PicType)='Main')) ORDER BY Lname, Fname"
        da = New OleDbDataAdapter(sql, con)

        da.Fill(ds, "ManuyList")

        MaxRows = ds.Tables("ManuyList").Rows.Count

        Dim img As Image
        Dim PicName As String
        With dtgManuyList.Columns
            ' Clearing first keeps a reload from adding the columns a second time. The resulting
            ' order is 0 picture, 1 ManId, 2 Lname, 3 Fname, 4 Bdate, 5 PicType; the index-based
            ' settings below and dtgManuyList_CellEnter rely on this order.
            .Clear()
            .Add(imgColumn)
            imgColumn.Name = "PicName"
            imgColumn.HeaderText = "תמונה"
            imgColumn.Width = 80
            imgColumn.ImageLayout = DataGridViewImageCellLayout.Zoom
            .Add("ManId", "קוד")
            .Add("Lname", "שם משפחה")
            .Add("Fname", "שם פרטי")
            .Add("Bdate", "ת.לידה")
            .Add("PicType", "סוג תמונה")

        End With

        With dtgManuyList
            .Columns(0).Width = 100
            .Columns(1).Visible = False
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(4).Width = 70
            .Columns(4).DefaultCellStyle.Format = "dd/MM/yyyy"
            .Columns(5).Visible = False
        End With


        dtgManuyList.Rows.Clear()
        For incDec = 0 To MaxRows - 1
            KnisaRishonaLeSearch += 1
            dtgManuyList.Rows.Add()
            PicName = ds.Tables("ManuyList").Rows(incDec).Item("PicName")
            Try
                ' A missing or unreadable file falls back to NoPic.jpg; if that file also fails,
                ' the exception leaves the method.
                img = Image.FromFile(App_Path() & "/Pics/" & PicName)
            Catch ex As Exception
                img = Image.FromFile(App_Path() & "/Pics/NoPic.jpg")
            End Try

            ' The image reaches the cell through imgColumn.Image, so the row's cell and the column
            ' default hold the same object.
            imgColumn.Image = img
            With dtgManuyList.Rows(incDec)
                .Height = 50
                .Cells("PicName").Value = imgColumn.Image
                .Cells("ManId").Value = ds.Tables("ManuyList").Rows(incDec).Item("ManId")
                .Cells("Lname").Value = ds.Tables("ManuyList").Rows(incDec).Item("Lname")
                .Cells("Fname").Value = ds.Tables("ManuyList").Rows(incDec).Item("Fname")
                .Cells("Bdate").Value = ds.Tables("ManuyList").Rows(incDec).Item("Bdate")
                .Cells("PicType").Value = ds.Tables("ManuyList").Rows(incDec).Item("PicType")
            End With
        Next
        dtgManuyList.MultiSelect = False
        ' Making a cell current raises CellEnter, which loads the details of the first person. A
        ' hidden cell such as column 1 cannot be current, so a visible name column is used. With
        ' no rows, Rows(0) throws.
        dtgManuyList.CurrentCell = dtgManuyList.Rows(0).Cells(2)

        dtgManuyList.Select()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Uses its own dsBD, daBD and sqlBD, so building this list does not clear ds, which the main
    ''' list and the details helpers use.
    ''' </summary>
    Private Sub LoadHoledet()

        Dim imgColumn = New DataGridViewImageColumn()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        'Get current month             
        Chodesh = DatePart("m", Today.Date)
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
        dsBD.Clear()
        ' Matches on the month only, so every year counts. ORDER BY Bdate sorts by the full date:
        ' in March, 20/03/1980 comes before 05/03/1990. For example, Chodesh 3 produces
        ' "datepart('m',Bdate) = 3".
        sqlBD = "SELECT tblPics.PicName, tblMan.ManId, tblMan.Lname, tblMan.Fname, tblMan.Bdate, tblPics.PicType FROM tblMan INNER JOIN tblPics ON tblMan.[ManId] = tblPics.[ManId] WHERE (((tblPics.PicType)='Main') AND (datepart('m',Bdate) = " & Chodesh & " )) ORDER BY Bdate"
        daBD = New OleDbDataAdapter(sqlBD, con)
        daBD.Fill(dsBD, "ManuyHoledet")
        MaxRowsBD = dsBD.Tables("ManuyHoledet").Rows.Count

        Dim imgBD As Image
        Dim PicName As String
        Dim ex As Exception

        With dtgHoledet.Columns
            .Clear()
            .Add(imgColumn)
            imgColumn.Name = "PicName"
            imgColumn.HeaderText = "תמונה"
            imgColumn.Width = 80
            imgColumn.ImageLayout = DataGridViewImageCellLayout.Zoom
            .Add("ManId", "קוד")
            .Add("Lname", "שם משפחה")
            .Add("Fname", "שם פרטי")
            .Add("Bdate", "ת.לידה")
            .Add("PicType", "סוג תמונה")
        End With
        With dtgHoledet
            .Columns(0).Width = 100
            .Columns(1).Visible = False
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(4).Width = 70
            .Columns(4).DefaultCellStyle.Format = "dd/MM/yyyy"
            .Columns(5).Visible = False
        End With

        dtgHoledet.Rows.Clear()
        For incDecBD = 0 To MaxRowsBD - 1
            dtgHoledet.Rows.Add()
            PicName = dsBD.Tables("ManuyHoledet").Rows(incDecBD).Item("PicName")

            Try
                imgBD = Image.FromFile(App_Path() & "/Pics/" & PicName)
            Catch ex
                ' A missing picture shows two message boxes for that row before the NoPic.jpg
                ' fallback.
                MsgBox(ex.Message)
                MsgBox("לא ניתן לאתר את התמונה:" & vbNewLine & PicName, vbCritical + vbMsgBoxRight + vbMsgBoxRtlReading, "תמונה לא נמצאה")
                imgBD = Image.FromFile(App_Path() & "/Pics/NoPic.jpg")
            End Try

            imgColumn.Image = imgBD

            With dtgHoledet.Rows(incDecBD)
                .Height = 50
                .Cells("PicName").Value = imgColumn.Image
                .Cells("ManId").Value = dsBD.Tables("ManuyHoledet").Rows(incDecBD).Item("ManId")
                .Cells("Lname").Value = dsBD.Tables("ManuyHoledet").Rows(incDecBD).Item("Lname")
                .Cells("Fname").Value = dsBD.Tables("ManuyHoledet").Rows(incDecBD).Item("Fname")
                .Cells("Bdate").Value = dsBD.Tables("ManuyHoledet").Rows(incDecBD).Item("Bdate")
                .Cells("PicType").Value = dsBD.Tables("ManuyHoledet").Rows(incDecBD).Item("PicType")
            End With
        Next
        ' Closed here whether this method opened con or it was already open.
        con.Close()

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub
    Private Sub HaalePratim()
        ' Loads all data about the current person
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & ManId
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "Pratim")

        ' Fields are read by column position in tblMan, so a change in the table's column order
        ' changes what each label shows. If no person matches, Rows(0) throws and the caller's
        ' Catch stops the remaining steps.
        lblMin.Text = ds.Tables("Pratim").Rows(0).Item(3)
        lblBdate.Text = Format(ds.Tables("Pratim").Rows(0).Item(4), "dd/MM/yyyy")
        ' As yyyyMMdd numbers the dates differ by 10000 a year, so a birthday still to come this
        ' year counts one less: born 31/12/2000, on 01/01/2001 it gives 0.
        lblAge.Text = Int((Format(Date.Today, "yyyyMMdd") - Format(ds.Tables("Pratim").Rows(0).Item(4), "yyyyMMdd")) / 10000)
        txtHistory.Text = ds.Tables("Pratim").Rows(0).Item(5)
        lblEmail.Text = ds.Tables("Pratim").Rows(0).Item(6)
        lblHebrewDate.Text = ds.Tables("Pratim").Rows(0).Item(7)

        con.Close()

    End Sub
    ''' <summary>
    ''' Shows only the local version, with no network check as in BdokNeedUpdate.
    ''' </summary>
    Private Sub TochnaVersion()
        Dim sCurrent As String = System.Windows.Forms.Application.ProductVersion
        lblCurrentVersion.Text = sCurrent
    End Sub

    Private Sub dtgManuyList_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgManuyList.CellContentClick

    End Sub

    ''' <summary>
    ''' CellEnter fires for each cell entered, including moving between columns of the same row, so
    ''' the whole panel reloads each time.
    ''' </summary>
    Private Sub dtgManuyList_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dtgManuyList.CellEnter

        Dim rowPeresNow As Int32
        Dim ErrorOption As Integer
        rowPeresNow = dtgManuyList.CurrentRow.Index
        ErrorOption = 0 ' Errors will not be shown
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Each helper opens con itself, so con must be closed when it is called. An exception in
        ' any step skips the remaining steps with no message, and con is closed for the next.
        Try
            ' The id comes from hidden column 1. The name is built as Fname (column 3), then Lname
            ' (column 2).
            ManId = dtgManuyList(1, rowPeresNow).Value.ToString
            lblShemChoose.Text = dtgManuyList(3, rowPeresNow).Value.ToString & " " & dtgManuyList(2, rowPeresNow).Value.ToString
            HaalePratim()
            HaaleTmunot()
            FatherCheck()
            MotherCheck()
            ZugCheck()
            YeladimCheck()
            AchimCheck()

        Catch ex As Exception
            con.Close()
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Finds the 'Father' link in tblConnections and takes the related id from column 3 by
    ''' position. It then runs two more queries, for the person row and the 'Main' picture, each
    ''' between its own Open and Close.
    ''' </summary>
    Private Sub FatherCheck()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblConnections WHERE (ManId = " & ManId & ") AND (ConType = 'Father')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "FatherCheck")

        MaxRows = ds.Tables("FatherCheck").Rows.Count
        ' With no link, the label shows a notice and the add button appears, while the date and
        ' picture are hidden.
        If MaxRows = 0 Then
            lblFatherName.Text = "לא הוגדר אב"
            btnFather.Visible = True
            lblFatherBdate.Visible = False
            picFather.Visible = False
            con.Close()
        Else
            FatherManId = ds.Tables("FatherCheck").Rows(0).Item(3)
            con.Close()

            con.Open()
            ds.Clear()
            sql = "SELECT * FROM tblMan WHERE ManId = " & FatherManId
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "FatherDetails")
            MaxRows = ds.Tables("FatherDetails").Rows.Count - 1

            ' MaxRows is Count - 1 here, so the last matching row is used; with one row that is
            ' index 0. The date is shown raw, without the dd/MM/yyyy format that HaalePratim uses.
            lblFatherName.Text = ds.Tables("FatherDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("FatherDetails").Rows(MaxRows).Item(2)
            lblFatherBdate.Text = ds.Tables("FatherDetails").Rows(MaxRows).Item(4)
            lblFatherBdate.Visible = True
            btnFather.Visible = False
            con.Close()

            con.Open()
            ds.Clear()
            sql = "SELECT * FROM tblPics WHERE (ManId = " & FatherManId & ") AND (PicType = 'Main')"
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "FatherPicture")
            MaxRows = ds.Tables("FatherPicture").Rows.Count - 1
            ' With no 'Main' picture row, Rows(0) throws, con stays open until the caller's Catch
            ' closes it, and picFather keeps its earlier image.
            picFather.Load(App_Path() & "/Pics/" & ds.Tables("FatherPicture").Rows(0).Item(4))
            picFather.SizeMode = PictureBoxSizeMode.Zoom
            picFather.Visible = True
            con.Close()
        End If

    End Sub

    ''' <summary>
    ''' Same steps as FatherCheck, using ConType 'Mother' and the mother controls.
    ''' </summary>
    Private Sub MotherCheck()

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblConnections WHERE (ManId = " & ManId & ") AND (ConType = 'Mother')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "MotherCheck")

        MaxRows = ds.Tables("MotherCheck").Rows.Count
        If MaxRows = 0 Then
            lblMotherName.Text = "לא הוגדרה אם"
            btnMother.Visible = True
            lblMotherBdate.Visible = False
            picMother.Visible = False
            con.Close()
        Else
            MotherManId = ds.Tables("MotherCheck").Rows(0).Item(3)
            con.Close()

            con.Open()
            ds.Clear()
            sql = "SELECT * FROM tblMan WHERE ManId = " & MotherManId
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "MotherDetails")
            MaxRows = ds.Tables("MotherDetails").Rows.Count - 1

            lblMotherName.Text = ds.Tables("MotherDetails").Rows(MaxRows).Item(1) & " " & ds.Tables("MotherDetails").Rows(MaxRows).Item(2)
            lblMotherBdate.Text = ds.Tables("MotherDetails").Rows(MaxRows).Item(4)
            lblMotherBdate.Visible = True
            btnMother.Visible = False
            con.Close()

            con.Open()
            ds.Clear()
            sql = "SELECT * FROM tblPics WHERE (ManId = " & MotherManId & ") AND (PicType = 'Main')"
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "MotherPicture")
            MaxRows = ds.Tables("MotherPicture").Rows.Count - 1
            picMother.Load(App_Path() & "/Pics/" & ds.Tables("MotherPicture").Rows(0).Item(4))
            picMother.SizeMode = PictureBoxSizeMode.Zoom
            picMother.Visible = True
            con.Close()
        End If
    End Sub
    ''' <summary>
    ''' dsPic is separate from ds, so the FatherCheck and MotherCheck queries that follow do not
    ''' erase the picture rows.
    ''' </summary>
    Private Sub HaaleTmunot()
        ' Activate pictures 
        con.Open()
        dsPic.Clear()
        ' With ORDER BY PicNum, row 0 is the lowest PicNum and goes to picMain whatever its
        ' PicType; rows 1 to 10 go to pic1 to pic10.
        sqlPic = "SELECT * FROM tblPics WHERE ManId = " & ManId & " ORDER BY PicNum"
        daPic = New OleDbDataAdapter(sqlPic, con)
        daPic.Fill(dsPic, "MainPic")

        ' The first missing row throws, so the calls after it, including con.Close, are skipped
        ' until the caller's Catch closes con. The slots not reached keep their earlier images.
        HatzegMainPic()
        HatzegPic1()
        HatzegPic2()
        HatzegPic3()
        HatzegPic4()
        HatzegPic5()
        HatzegPic6()
        HatzegPic7()
        HatzegPic8()
        HatzegPic9()
        HatzegPic10()

        con.Close()

    End Sub
    ''' <summary>
    ''' Column 4 of tblPics holds the file name, read by position. The main slot is 106 pixels
    ''' square and the others are 50.
    ''' </summary>
    Private Sub HatzegMainPic()
        picMain.Height = 106
        picMain.Width = 106

        picMain.Load(App_Path() & "/Pics/" & dsPic.Tables("MainPic").Rows(0).Item(4))
        picMain.SizeMode = PictureBoxSizeMode.Zoom

    End Sub
    ''' <summary>
    ''' Shows row 1 in pic1; HatzegPic2 to HatzegPic10 repeat this with the row index equal to the
    ''' slot number.
    ''' </summary>
    Private Sub HatzegPic1()
        pic1.Height = 50
        pic1.Width = 50

        pic1.Load(App_Path() & "/Pics/" & dsPic.Tables("MainPic").Rows(1).Item(4))
        pic1.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    Private Sub HatzegPic2()
        pic2.Height = 50
        pic2.Width = 50

        pic2.Load(App_Path() & "/Pics/" & dsPic.Tables("MainPic").Rows(2).Item(4))
        pic2.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    Private Sub HatzegPic3()
        pic3.Height = 50
        pic3.Width = 50

        pic3.Load(App_Path() & "/Pics/" & dsPic.Tables("MainPic").Rows(3).Item(4))
        pic3.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    Private Sub HatzegPic4()
        pic4.Height = 50
        pic4.Width = 50

        pic4.Load(App_Path() & "/Pics/" & dsPic.Tables("MainPic").Rows(4).Item(4))
        pic4.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    Private Sub HatzegPic5()
        pic5.Height = 50
        pic5.Width = 50

        pic5.Load(App_Path() & "/Pics/" & dsPic.Tables("MainPic").Rows(5).Item(4))
        pic5.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    Private Sub HatzegPic6()
        pic6.Height = 50
        pic6.Width = 50

        pic6.Load(App_Path() & "/Pics/" & dsPic.Tables("MainPic").Rows(6).Item(4))
        pic6.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    Private Sub HatzegPic7()
        pic7.Height = 50
        pic7.Width = 50

        pic7.Load(App_Path() & "/Pics/" & dsPic.Tables("MainPic").Rows(7).Item(4))
        pic7.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    Private Sub HatzegPic8()
        pic8.Height = 50
        pic8.Width = 50

        pic8.Load(App_Path() & "/Pics/" & dsPic.Tables("MainPic").Rows(8).Item(4))
        pic8.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    Private Sub HatzegPic9()
        pic9.Height = 50
        pic9.Width = 50

        pic9.Load(App_Path() & "/Pics/" & dsPic.Tables("MainPic").Rows(9).Item(4))
        pic9.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ''' <summary>
    ''' Row 10 is the eleventh picture, the last one shown; any picture rows after it are not
    ''' displayed.
    ''' </summary>
    Private Sub HatzegPic10()
        pic10.Height = 50
        pic10.Width = 50

        pic10.Load(App_Path() & "/Pics/" & dsPic.Tables("MainPic").Rows(10).Item(4))
        pic10.SizeMode = PictureBoxSizeMode.Zoom


    End Sub

    ''' <summary>
    ''' Sets AdkenPratim to 1 here and to 0 in btnManAddNew_Click before the same dialog opens.
    ''' ShowDialog blocks, so AdkenList runs only after the dialog closes.
    ''' </summary>
    Private Sub btnManEdit_Click(sender As Object, e As EventArgs) Handles btnManEdit.Click
        AdkenPratim = 1
        frmManNew.ShowDialog()
        AdkenList()

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' A grid with a single row blocks the delete, so at least one person always stays in the
        ' list.
        If dtgManuyList.RowCount = 1 Then
            MsgBox("לא ניתן לבצע מחיקה זו" & vbNewLine & "יש להוסיף קשר חדש, ולאחר מכן למחוק את הקשר הקיים", vbCritical + vbMsgBoxRight, "שגיאה")
            Exit Sub
        End If
        Dim result = MsgBox("אזהרה" & vbNewLine & vbNewLine & "פעולה זו תבצע מחיקה של :" & vbNewLine & lblShemChoose.Text & vbNewLine & vbNewLine & "ממסד הנתונים" & vbNewLine & vbNewLine & "האם לבצע את הפעולה", vbYesNo + vbCritical + vbMsgBoxRight + vbMsgBoxRtlReading, "מחיקה")
        If result = vbYes Then

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            'First Delete Pics
            con.Open()
            ds.Clear()
            sql = "DELETE FROM tblPics WHERE ManId = " & ManId
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "MechakPics")
            con.Close()

            'Second Delete Connections
            con.Open()
            ds.Clear()
            ' Removes links in both directions, where the person is either the subject or the
            ' related side.
            sql = "DELETE FROM tblConnections WHERE (ManId = " & ManId & ") OR (ManId2 = " & ManId & ")"
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "MechakConnections")
            con.Close()

            'Third Delete ManId
            con.Open()
            da.Dispose()
            sql = "DELETE FROM tblMan WHERE ManId = " & ManId
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "MechakManId")
            con.Close()

            AdkenList()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub

        End If

    End Sub

    Private Sub btnManAddNew_Click(sender As Object, e As EventArgs) Handles btnManAddNew.Click
        AdkenPratim = 0

        frmManNew.ShowDialog()
        AdkenList()
    End Sub

    Private Sub lblEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblEmail.LinkClicked
        Dim Sendto = "mailto:" & lblEmail.Text

        'Open a new message in default mail client .
        Try
            ' A mailto: target opens the system's default mail handler; any failure to start it
            ' shows an error box.
            Process.Start(Sendto)
        Catch ex As Exception
            MsgBox("כתובת הנמען אינה תקינה", vbCritical + vbMsgBoxRight + vbMsgBoxRtlReading, "שגיאה")
        End Try
    End Sub

    Private Sub picMain_Click(sender As Object, e As EventArgs) Handles picMain.Click

        ' The form shows the same Image object as picMain. Disposing the default instance
        ' afterwards means the next use of frmPicSingle creates a new form.
        frmPicSingle.picShow.Image = picMain.Image
        frmPicSingle.ShowDialog()
        frmPicSingle.Dispose()


    End Sub

End Class
