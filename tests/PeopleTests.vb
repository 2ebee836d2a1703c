''' <summary>Add, edit and delete a person from frmRashi's buttons.</summary>
Public Class PeopleTests
    Inherits ProgramTest

    <Fact>
    Sub Add_saves_the_person_with_the_Hebrew_date_and_eleven_pictures()
        Fresh()
        Dim main = Start()
        ' The dialog step fills frmManNew and saves. The trailing OK answers the message box that
        ' the save shows, and Left being 0 proves that both windows came.
        Using user As New User(User.Dialog(Of Shorashim.frmManNew)(
            Sub(form)
                form.txtFname.Text = "שרה"
                form.txtLname.Text = "לוי"
                form.rdbMinNekeva.Checked = True
                form.txtBdate.Value = New Date(1990, 5, 20)
                form.txtEmail.Text = "sara@example.com"
                form.btnSave.PerformClick()
            End Sub), "OK")
            main.btnManAddNew.PerformClick()
            Assert.Equal(0, user.Left)
        End Using

        ' Two rows are expected: the script's person plus the new one, so the list is reloaded
        ' once the dialog closes.
        Assert.Equal(2, main.dtgManuyList.RowCount)
        Choose(main, "שרה")
        Assert.Equal("שרה לוי", main.lblShemChoose.Text)
        Assert.Equal("נקבה", main.lblMin.Text)
        Assert.Equal("20/05/1990", main.lblBdate.Text)
        ' The label holds the same conversion that
        ' A_Gregorian_date_gives_its_Hebrew_day_month_and_year checks directly on frmManNew.
        Assert.Equal("כה באייר שנת 5750", main.lblHebrewDate.Text)
        Assert.Equal("sara@example.com", main.lblEmail.Text)
        Assert.Equal("אין פרטים", main.txtHistory.Text)
        ' Eleven rows for the new id, the same slots 0 to 10 that AddPerson writes.
        Assert.Equal(11, Sql("SELECT * FROM tblPics WHERE ManId = 2").Rows.Count)
    End Sub

    <Fact>
    Sub Add_refuses_a_person_without_both_names()
        Fresh()
        Dim main = Start()
        Using user As New User(User.Dialog(Of Shorashim.frmManNew)(
            Sub(form)
                ' Each save runs a MsgBox inside the step. The User timer still ticks in that
                ' nested loop and answers each box with the next OK, so the four messages arrive
                ' in click order: nothing typed, last name only, first name only, then cancel.
                form.btnSave.PerformClick()
                form.txtLname.Text = "לוי"
                form.btnSave.PerformClick()
                form.txtLname.Text = ""
                form.txtFname.Text = "שרה"
                form.btnSave.PerformClick()
                form.btnBitul.PerformClick()
            End Sub), "OK", "OK", "OK", "OK")
            main.btnManAddNew.PerformClick()
            Assert.Equal({"לא הוקלדו נתונים", "לא הוקלד שם פרטי", "לא הוקלד שם משפחה", "לא בוצעה אף פעולה"}, user.Messages)
        End Using
        ' Only the script's row is left in tblMan, so none of the refused saves wrote anything.
        Assert.Equal(1, Sql("SELECT * FROM tblMan").Rows.Count)
        Assert.Equal(1, main.dtgManuyList.RowCount)
    End Sub

    <Fact>
    Sub Edit_opens_with_the_person_and_saves_the_changes()
        Fresh()
        Dim main = Start()
        Dim opened As String = ""
        Using user As New User(User.Dialog(Of Shorashim.frmManNew)(
            Sub(form)
                ' This is read before any change, so it records what the edit dialog loaded for
                ' the selected person.
                opened = form.txtFname.Text & " " & form.txtLname.Text & " " & form.txtBdate.Text & " " & form.rdbMinZachar.Checked
                form.txtFname.Text = "יעקב"
                form.txtBdate.Value = New Date(1985, 12, 15)
                form.txtHistory.Text = "נולד בירושלים"
                form.btnUpdate.PerformClick()
            End Sub), "OK")
            main.btnManEdit.PerformClick()
            Assert.Equal(0, user.Left)
        End Using

        Assert.Equal("ישראל ישראלי 01/01/2000 True", opened)
        Assert.Equal("יעקב ישראלי", main.lblShemChoose.Text)
        Assert.Equal("15/12/1985", main.lblBdate.Text)
        Assert.Equal("ג בטבת שנת 5746", main.lblHebrewDate.Text)
        Assert.Equal("נולד בירושלים", main.txtHistory.Text)
    End Sub

    <Fact>
    Sub Delete_removes_the_person_in_the_last_row_with_pictures_and_links()
        Fresh()
        ' After Fresh the script holds only ManId 1, so the added person gets 2, the MAX that
        ' AddPerson reads back. Both link rows below name that id.
        Dim other = AddPerson("כהן", "דוד", "זכר", "1980-02-02")
        Sql("INSERT INTO tblConnections (ManId, ConType, ManId2) VALUES (1, 'Ach', " & other & ")")
        Sql("INSERT INTO tblConnections (ManId, ConType, ManId2) VALUES (" & other & ", 'Ach', 1)")
        Dim main = Start()
        Choose(main, "דוד")
        ' The added person sits in the last row, index 1, as the test's name requires.
        Assert.Equal(1, main.dtgManuyList.CurrentRow.Index)

        Using user As New User("Yes")
            main.btnDelete.PerformClick()
            Assert.Equal(0, user.Left)
        End Using

        Assert.Equal(0, Sql("SELECT * FROM tblMan WHERE ManId = " & other).Rows.Count)
        Assert.Equal(0, Sql("SELECT * FROM tblPics WHERE ManId = " & other).Rows.Count)
        ' No link rows remain, so both directions, each naming the deleted id, were removed.
        Assert.Equal(0, Sql("SELECT * FROM tblConnections").Rows.Count)
        Assert.Equal(1, main.dtgManuyList.RowCount)
        ' After the delete, the selection falls back to the remaining person.
        Assert.Equal("ישראל ישראלי", main.lblShemChoose.Text)
        Assert.Equal(Cursors.Default, main.Cursor)
    End Sub

    <Fact>
    Sub Delete_keeps_the_last_remaining_person()
        Fresh()
        Dim main = Start()
        Using user As New User("OK")
            main.btnDelete.PerformClick()
            ' With only the script's person left, the program refuses and shows a single message.
            ' Its row and all eleven picture rows stay.
            Assert.StartsWith("לא ניתן לבצע מחיקה זו", user.Messages.Single())
        End Using
        Assert.Equal(1, Sql("SELECT * FROM tblMan").Rows.Count)
        Assert.Equal(11, Sql("SELECT * FROM tblPics").Rows.Count)
    End Sub

    <Fact>
    Sub A_Gregorian_date_gives_its_Hebrew_day_month_and_year()
        Using form As New Shorashim.frmManNew
            Assert.NotEqual(IntPtr.Zero, form.txtBdate.Handle) ' the picker has its text once its window exists
            ' The result reads as year, month number and day: 5750, 8, 25 here. The text form
            ' shows that day and year together with the month's name.
            Assert.Equal({5750, 8, 25}, form.LoaziToHeb(New Date(1990, 5, 20)))
            form.txtBdate.Value = New Date(1990, 5, 20)
            Assert.Equal("כה באייר שנת 5750", form.txtHebrewBdate.Text)
            ' 5752 is a leap year: both Adars read Adar, and Nisan to Elul keep their own names
            form.txtBdate.Value = New Date(1992, 3, 19)
            Assert.Equal("יד באדר שנת 5752", form.txtHebrewBdate.Text)
            ' Each assignment to Value refreshes txtHebrewBdate, so one form serves every case.
            form.txtBdate.Value = New Date(1992, 7, 20)
            Assert.Equal("יט בתמוז שנת 5752", form.txtHebrewBdate.Text)
            form.txtBdate.Value = New Date(1992, 9, 20)
            Assert.Equal("כב באלול שנת 5752", form.txtHebrewBdate.Text)
        End Using
    End Sub
End Class
