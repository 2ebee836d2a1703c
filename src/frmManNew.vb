' Inserts a new person into tblMan or edits an existing one, with the mode chosen on load by
' AdkenPratim. Every database step uses one OleDb connection held in a field. In edit mode, the
' adapter and dataset filled on load stay in fields and are written back by the update button
' through a command builder. Saving a new person inserts the row, reads back the highest ManId,
' and uses it to create eleven placeholder picture rows in tblPics. Changing the birth date
' converts it to the Hebrew calendar and shows it as day letters, month name and year, which both
' save paths store in the eighth column.
Imports System.Data.OleDb
Imports System.Globalization

Public Class frmManNew

    ''' <summary>
    ''' Shared by every method here. Each method opens and closes it around its own work, except the
    ''' update button, which leaves opening to the adapter.
    ''' </summary>
    Dim con As New OleDbConnection
    ''' <summary>
    ''' In edit mode, the "UpdateNewMan" table and the adapter filled on load must survive until
    ''' btnUpdate_Click writes them back.
    ''' </summary>
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String

    Dim incDec As Integer
    Dim MaxRows As Integer

    Dim dsRL As New DataSet
    Dim daRL As New OleDbDataAdapter
    Dim sqlRL As String
    Dim MaxRowsRL As Integer

    ''' <summary>
    ''' Key of the row just inserted. ReshumaLast sets it and ShmorTmunotDefault reads it, so they
    ''' must run in that order.
    ''' </summary>
    Dim NewManId As Long

    Dim dsPic As New DataSet
    Dim daPic As New OleDbDataAdapter
    Dim sqlPic As String
    Dim MoneShmiratPics As Integer


    Private Sub btnBitul_Click(sender As Object, e As EventArgs) Handles btnBitul.Click
        MsgBox("לא בוצעה אף פעולה", vbInformation + vbMsgBoxRtlReading, "ביטול פעולת שמירה")
        Me.Close()
    End Sub


    Private Sub frmManNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The connection string is built from two values defined outside this form.
        con.ConnectionString = DbProvider & DbSource
        NakeTofes()

        If AdkenPratim = 0 Then
            Me.Text = "הוסף חדש"
            Me.BackColor = Color.BlueViolet
            btnSave.Visible = True
            btnUpdate.Visible = False
        Else
            Me.Text = "עדכן פרטים"
            Me.BackColor = Color.Beige
            btnSave.Visible = False
            btnUpdate.Visible = True

            ' Items are read by position from SELECT *, so the indices follow the table's column
            ' order, and the update button writes back to the same positions. Setting
            ' txtBdate.Text here can raise its ValueChanged handler, which fills txtHebrewBdate.
            con.Open()
            ds.Clear()
            sql = "SELECT * FROM tblMan WHERE ManId = ?"
            da = New OleDbDataAdapter(sql, con)
            da.SelectCommand.Parameters.AddWithValue("?", ManId)

            da.Fill(ds, "UpdateNewMan")
            txtFname.Text = ds.Tables("UpdateNewMan").Rows(0).Item(2)
            txtLname.Text = ds.Tables("UpdateNewMan").Rows(0).Item(1)
            txtBdate.Text = ds.Tables("UpdateNewMan").Rows(0).Item(4)
            ' Any value other than the male marker selects the female button.
            If ds.Tables("UpdateNewMan").Rows(0).Item(3) = "זכר" Then
                rdbMinZachar.Checked = True
            Else
                rdbMinNekeva.Checked = True
            End If

            txtHistory.Text = ds.Tables("UpdateNewMan").Rows(0).Item(5)

            txtEmail.Text = ds.Tables("UpdateNewMan").Rows(0).Item(6)
            con.Close()
        End If
    End Sub

    ''' <summary>
    ''' Only text boxes are cleared; the birth date and the radio buttons keep their values.
    ''' </summary>
    Private Sub NakeTofes()
        txtManId.Text = ""
        txtFname.Text = ""
        txtLname.Text = ""
        txtHistory.Text = ""
        txtEmail.Text = ""
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The combined check comes first, so an empty form gets one message instead of the
        ' first-name message.
        If String.IsNullOrEmpty(txtFname.Text) And String.IsNullOrEmpty(txtLname.Text) Then
            MsgBox("לא הוקלדו נתונים", MsgBoxStyle.Critical, "שגיאה")
            Exit Sub
        End If

        If String.IsNullOrEmpty(txtFname.Text) Then
            MsgBox("לא הוקלד שם פרטי", MsgBoxStyle.Critical, "שגיאה")
            Exit Sub
        End If

        If String.IsNullOrEmpty(txtLname.Text) Then
            MsgBox("לא הוקלד שם משפחה", MsgBoxStyle.Critical, "שגיאה")
            Exit Sub
        End If

        ' An empty history is stored as a fixed placeholder text instead of an empty string.
        If String.IsNullOrEmpty(txtHistory.Text) Then
            txtHistory.Text = "אין פרטים"
        End If

        Me.Cursor = Cursors.WaitCursor

        con.Open()
        ds.Clear()

        ' The table is filled so the command builder can derive an INSERT from this column list.
        ' Indices 1 to 7 on the new row follow the list order, and ManId at index 0 is left unset.
        sql = "SELECT ManId, Lname, Fname, Zachar, Bdate, History, SadeText1, SadeText2  FROM tblMan"

        da = New OleDbDataAdapter(sql, con)

        da.Fill(ds, "SaveNewMan")

        Dim cmd As New OleDbCommandBuilder(da)
        Dim r As DataRow
        r = ds.Tables("SaveNewMan").NewRow
        r(1) = txtLname.Text
        r(2) = txtFname.Text
        ' If neither radio button is checked, r(3) stays unset, whereas the update path falls to
        ' the female value.
        If rdbMinZachar.Checked = True Then
            r(3) = "זכר"
        End If
        If rdbMinNekeva.Checked = True Then
            r(3) = "נקבה"
        End If


        r(4) = txtBdate.Text

        r(5) = txtHistory.Text

        r(6) = txtEmail.Text

        r(7) = txtHebrewBdate.Text
        ds.Tables("SaveNewMan").Rows.Add(r)
        da.Update(ds, "SaveNewMan")

        con.Close()


        ' Order matters: the picture rows need the ManId that ReshumaLast reads back.
        ReshumaLast()
        ShmorTmunotDefault()


        Me.Cursor = Cursors.Default

        MsgBox("רשומה חדשה נשמרה בהצלחה", MsgBoxStyle.Information, "שמירה")
        Me.Close()
    End Sub

#Region "Resume Last Madad Id Record"
    Private Sub ReshumaLast()
        con.Open()
        dsRL.Clear()


        sqlRL = "SELECT * FROM tblMan ORDER BY ManId"

        daRL = New OleDbDataAdapter(sqlRL, con)

        daRL.Fill(dsRL, "GetLastRecord")

        ' The last row in ManId order is taken as the new record. For ids 3, 7 and 12, MaxRowsRL
        ' is 3 and row 2 gives 12. The row just inserted guarantees at least one row, so MaxRowsRL
        ' - 1 is not negative.
        MaxRowsRL = dsRL.Tables("GetLastRecord").Rows.Count
        NewManId = dsRL.Tables("GetLastRecord").Rows(MaxRowsRL - 1).Item(0)

        con.Close()
    End Sub

#End Region


    Private Sub ShmorTmunotDefault()
        con.Open()

        ' 0 To 10 is inclusive, so eleven rows are added: PicNum 0 is Main and 1 through 10 are
        ' SubMain, all naming NoPic.jpg with a fixed description. The table is refilled and a new
        ' command builder made on each pass, and each row is sent by its own Update call.
        For MoneShmiratPics = 0 To 10
            dsPic.Clear()

            sqlPic = "SELECT PicId, ManId, PicType, PicNum, PicName, PicDescribe FROM tblPics"

            daPic = New OleDbDataAdapter(sqlPic, con)

            daPic.Fill(dsPic, "SavePicsNewMan")

            Dim cmdPic As New OleDbCommandBuilder(daPic)
            Dim rPic As DataRow
            rPic = dsPic.Tables("SavePicsNewMan").NewRow
            ' PicId at index 0 is left unset.
            rPic(1) = NewManId

            If MoneShmiratPics = 0 Then
                rPic(2) = "Main"
            Else
                rPic(2) = "SubMain"
            End If

            rPic(3) = MoneShmiratPics

            rPic(4) = "NoPic.jpg"

            rPic(5) = "אין תאור לתמונה"

            dsPic.Tables("SavePicsNewMan").Rows.Add(rPic)

            daPic.Update(dsPic, "SavePicsNewMan")
        Next

        con.Close()
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click

        If String.IsNullOrEmpty(txtFname.Text) And String.IsNullOrEmpty(txtLname.Text) Then
            MsgBox("לא הוקלדו נתונים", MsgBoxStyle.Critical, "שגיאה")
            Exit Sub
        End If

        If String.IsNullOrEmpty(txtFname.Text) Then
            MsgBox("לא הוקלד שם פרטי", MsgBoxStyle.Critical, "שגיאה")
            Exit Sub
        End If

        If String.IsNullOrEmpty(txtLname.Text) Then
            MsgBox("לא הוקלד שם משפחה", MsgBoxStyle.Critical, "שגיאה")
            Exit Sub
        End If

        If String.IsNullOrEmpty(txtHistory.Text) Then
            txtHistory.Text = "אין פרטים"
        End If

        Me.Cursor = Cursors.WaitCursor


        ' Builds on the adapter created in Load, whose SELECT by ManId gives the builder what it
        ' needs to derive an UPDATE. This button is only visible in edit mode, where that adapter
        ' exists. The connection is not opened here because DbDataAdapter.Update opens and closes
        ' a closed connection itself.
        Dim cmd As New OleDbCommandBuilder(da)

        ds.Tables("UpdateNewMan").Rows(0).Item(1) = txtLname.Text
        ds.Tables("UpdateNewMan").Rows(0).Item(2) = txtFname.Text


        If rdbMinZachar.Checked = True Then
            ds.Tables("UpdateNewMan").Rows(0).Item(3) = "זכר"
        Else
            ds.Tables("UpdateNewMan").Rows(0).Item(3) = "נקבה"
        End If

        ds.Tables("UpdateNewMan").Rows(0).Item(4) = txtBdate.Text

        ds.Tables("UpdateNewMan").Rows(0).Item(5) = txtHistory.Text

        ds.Tables("UpdateNewMan").Rows(0).Item(6) = txtEmail.Text

        ds.Tables("UpdateNewMan").Rows(0).Item(7) = txtHebrewBdate.Text


        da.Update(ds, "UpdateNewMan")

        Me.Cursor = Cursors.Default
        MsgBox("הפרטים עודכנו בהצלחה", MsgBoxStyle.Information, "עדכון פרטים")
        Me.Close()
    End Sub


    Dim Yom As Integer
    Dim Chodesh As Integer
    Dim Shana As Integer
    Private Sub txtBdate_ValueChanged(sender As Object, e As EventArgs) Handles txtBdate.ValueChanged
        ' The control's text is converted to Date implicitly, using the current culture.
        Dim dt As Date = txtBdate.Text

        ' The parts are kept in fields and reassembled into a Date by HafochLoazi.
        Yom = DatePart(DateInterval.Day, dt)
        Chodesh = DatePart(DateInterval.Month, dt)
        Shana = DatePart(DateInterval.Year, dt)

        HafochLoazi()
    End Sub

    ''' <summary>
    ''' Returns {year, month, day} in the Hebrew calendar. The month uses HebrewCalendar numbering,
    ''' which has thirteen months in a leap year.
    ''' </summary>
    Public Function LoaziToHeb(ByVal dt As System.DateTime) As Integer()
        Dim HC As HebrewCalendar = New HebrewCalendar()
        Dim Date_() As Integer = New Integer(2) {}
        Date_(0) = HC.GetYear(dt)
        Date_(1) = HC.GetMonth(dt)
        Date_(2) = HC.GetDayOfMonth(dt)


        Return Date_
    End Function

    Dim Ivri As String

    Sub HafochLoazi()
        Dim s = LoaziToHeb(New Date(Shana, Chodesh, Yom))
        ' HebrewCalendar days run from 1 to 30.
        Select Case s(2)
            Case 1
                Ivri = "א"
            Case 2
                Ivri = "ב"
            Case 3
                Ivri = "ג"
            Case 4
                Ivri = "ד"
            Case 5
                Ivri = "ה"
            Case 6
                Ivri = "ו"
            Case 7
                Ivri = "ז"
            Case 8
                Ivri = "ח"
            Case 9
                Ivri = "ט"

            Case 10
                Ivri = "י"
            Case 11
                Ivri = "יא"
            Case 12
                Ivri = "יב"
            Case 13
                Ivri = "יג"
            Case 14
                Ivri = "יד"
            Case 15
                ' 15 and 16 are written with ט before ו and ז, not with י before ה and ו.
                Ivri = "טו"
            Case 16
                Ivri = "טז"
            Case 17
                Ivri = "יז"
            Case 18
                Ivri = "יח"
            Case 19
                Ivri = "יט"

            Case 20
                Ivri = "כ"
            Case 21
                Ivri = "כא"
            Case 22
                Ivri = "כב"
            Case 23
                Ivri = "כג"
            Case 24
                Ivri = "כד"
            Case 25
                Ivri = "כה"
            Case 26
                Ivri = "כו"
            Case 27
                Ivri = "כז"
            Case 28
                Ivri = "כח"
            Case 29
                Ivri = "כט"

            Case 30
                Ivri = "ל"
            Case 31
                Ivri = "לא"
        End Select

        ' Months are numbered in HebrewCalendar order, where month 1 is Tishrei; in a leap year the
        ' months after Adar I are taken one lower, so that both Adars read Adar. The day letters
        ' from above get the month name appended.
        If New HebrewCalendar().IsLeapYear(s(0)) AndAlso s(1) > 6 Then s(1) -= 1
        Select Case s(1)
            Case 1
                Ivri = Ivri & " בתשרי"
            Case 2
                Ivri = Ivri & " בחשון"
            Case 3
                Ivri = Ivri & " בכסלו"
            Case 4
                Ivri = Ivri & " בטבת"
            Case 5
                Ivri = Ivri & " בשבט"
            Case 6
                Ivri = Ivri & " באדר"
            Case 7
                Ivri = Ivri & " בניסן"
            Case 8
                Ivri = Ivri & " באייר"
            Case 9
                Ivri = Ivri & " בסיון"
            Case 10
                Ivri = Ivri & " בתמוז"
            Case 11
                Ivri = Ivri & " באב"
            Case 12
                Ivri = Ivri & " באלול"
        End Select

        ' With s = {year, 8, 15} in a leap year, the month becomes 7 above and the text is "טו
        ' בניסן שנת " followed by the year in digits. The year is not written in letters.
        txtHebrewBdate.Text = Ivri & " שנת " & s(0).ToString
    End Sub

End Class
