Public Class StartTests
    ''' <summary>Job 1 and 2: on a fresh database the first person is listed, selected and shown.</summary>
    <Fact>
    Sub Start_lists_selects_and_shows_the_first_person()
        Fresh()
        Dim main = Start()

        Assert.Equal(1, main.dtgManuyList.RowCount)
        Assert.Equal("ישראלי", main.dtgManuyList.CurrentRow.Cells("Lname").Value)
        Assert.Equal("ישראל ישראלי", main.lblShemChoose.Text)
        Assert.Equal("זכר", main.lblMin.Text)
        Assert.Equal("01/01/2000", main.lblBdate.Text)
        Assert.Equal(CStr(Today.Year - 2000), main.lblAge.Text)
        Assert.Equal("כג בטבת שנת 5760", main.lblHebrewDate.Text)
        Assert.Equal("לא הוגדר אב", main.lblFatherName.Text)
        Assert.NotNull(main.picMain.Image)
        Assert.NotNull(main.pic10.Image)
        Assert.NotNull(main.dtgManuyList.Rows(0).Cells("PicName").Value)
        Assert.Equal(GetType(Shorashim.frmRashi).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyInformationalVersionAttribute), False).Cast(Of Reflection.AssemblyInformationalVersionAttribute).Single().InformationalVersion, main.lblCurrentVersion.Text)
        Assert.Equal(0, main.dtgHoledet.RowCount)
    End Sub
End Class
