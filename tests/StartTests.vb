''' <summary>
''' Checks the state of the main form right after startup. Fresh supplies the database and AddPerson
''' adds one more person, and Start opens the form. The assertions then read the person list, the
''' birthday grid, the version label and the details of the person selected first.
''' </summary>
Public Class StartTests
    Inherits ProgramTest
    ''' <summary>The list, this month's birthdays, the version, and the first person shown.</summary>
    <Fact>
    Sub Start_lists_selects_and_shows_the_first_person()
        Fresh()
        ' Putting the birth month in the current month places this person in the birthday grid.
        AddPerson("כהן", "דוד", "זכר", "1980-" & Today.ToString("MM") & "-05")
        Dim main = Start()

        ' There are two rows: Fresh's person and the added one. The current row is Fresh's person.
        Assert.Equal(2, main.dtgManuyList.RowCount)
        Assert.Equal("ישראלי", main.dtgManuyList.CurrentRow.Cells("Lname").Value)
        Assert.NotNull(main.dtgManuyList.Rows(1).Cells("PicName").Value)
        Assert.Equal("דוד", main.dtgHoledet.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("Bdate").Value.Month = Today.Month).Cells("Fname").Value)
        Assert.Equal(GetType(Shorashim.frmRashi).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyInformationalVersionAttribute), False).Cast(Of Reflection.AssemblyInformationalVersionAttribute).Single().InformationalVersion, main.lblCurrentVersion.Text)

        Assert.Equal("ישראל ישראלי", main.lblShemChoose.Text)
        Assert.Equal("זכר", main.lblMin.Text)
        Assert.Equal("01/01/2000", main.lblBdate.Text)
        ' Because the birth date is January 1, the year difference already equals the age for the
        ' whole year; for example, 2025 minus 2000 gives "25".
        Assert.Equal(CStr(Today.Year - 2000), main.lblAge.Text)
        Assert.Equal("כג בטבת שנת 5760", main.lblHebrewDate.Text)
        Assert.Equal("לא הוגדר אב", main.lblFatherName.Text)
        Assert.NotNull(main.picMain.Image)
        Assert.NotNull(main.pic10.Image)
    End Sub
End Class
