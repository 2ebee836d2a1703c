''' <summary>The link dialogs, the family shown for a person, going to a relative.</summary>
Public Class RelativesTests
    Inherits ProgramTest

    ''' <summary>Clicks a name in a link dialog's list.</summary>
    Private Shared Sub Pick(dialog As Form, name As String)
        ' Find also searches nested controls, so lstMan is found wherever the dialog places it.
        ' FindIndex gives -1 for a missing name, which clears the selection rather than throwing.
        Dim names = CType(dialog.Controls.Find("lstMan", True)(0), ListBox)
        ' Setting SelectedIndex raises the list's selection event as a click does, so the dialog
        ' updates labels such as lblAge.
        names.SelectedIndex = names.Items.Cast(Of Object).ToList().FindIndex(Function(item) item.ToString() = name)
    End Sub

    ''' <summary>Presses a link button of frmRashi, picks a name in the dialog and saves, as a user does.</summary>
    Private Shared Function Link(Of T As Form)(button As Button, name As String) As List(Of String)
        ' One dialog step picks and saves, then one OK answers the message the save shows.
        ' Messages is returned from inside Using, and Dispose still runs and rethrows any step's
        ' fault.
        Using user As New User(User.Dialog(Of T)(
            Sub(dialog)
                Pick(dialog, name)
                CType(dialog.Controls.Find("btnSave", True)(0), Button).PerformClick()
            End Sub), "OK")
            button.PerformClick()
            Assert.Equal(0, user.Left)
            Return user.Messages
        End Using
    End Function

    <Fact>
    Sub Father_link_writes_the_son_and_sister_links()
        Fresh()
        ' After Fresh, ids follow the script's person 1: the father gets 2 and the sister 3. The
        ' inserted rows give the sister that father already.
        Dim father = AddPerson("ישראלי", "אברהם", "זכר", "1970-03-10")
        Dim sister = AddPerson("ישראלי", "רחל", "נקבה", "2004-06-06")
        Sql("INSERT INTO tblConnections (ManId, ConType, ManId2) VALUES (" & sister & ", 'Father', " & father & "), (" & father & ", 'Bat', " & sister & ")")
        Dim main = Start()
        Choose(main, "ישראל")

        Link(Of Shorashim.frmFatherConnection)(main.btnFather, "ישראלי אברהם")

        ' In ConId order: the two prepared rows come first, then the new link 1 Father 2 with its
        ' reverse 2 Ben 1. Because 3 already has father 2, the sibling pair 1 Achot 3 and 3 Ach 1
        ' follows, each row typed by the sex of its ManId2 person.
        Assert.Equal("3 Father 2, 2 Bat 3, 1 Father 2, 2 Ben 1, 1 Achot 3, 3 Ach 1", Links())
        Assert.Equal("ישראלי אברהם", main.lblFatherName.Text)
        Assert.False(main.btnFather.Visible)
        Assert.Equal("ישראלי רחל", main.lblAch1.Text)
    End Sub

    <Fact>
    Sub Mother_link_writes_the_son_and_sister_links()
        Fresh()
        Dim mother = AddPerson("כהן", "שרה", "נקבה", "1972-05-20")
        Dim sister = AddPerson("ישראלי", "רחל", "נקבה", "2004-06-06")
        Sql("INSERT INTO tblConnections (ManId, ConType, ManId2) VALUES (" & sister & ", 'Mother', " & mother & "), (" & mother & ", 'Bat', " & sister & ")")
        Dim main = Start()
        Choose(main, "ישראל")

        Link(Of Shorashim.frmMotherConnection)(main.btnMother, "כהן שרה")

        Assert.Equal("3 Mother 2, 2 Bat 3, 1 Mother 2, 2 Ben 1, 1 Achot 3, 3 Ach 1", Links())
        Assert.Equal("כהן שרה", main.lblMotherName.Text)
        Assert.Equal("ישראלי רחל", main.lblAch1.Text)
    End Sub

    <Fact>
    Sub Spouse_link_is_written_both_ways()
        Fresh()
        AddPerson("לוי", "לאה", "נקבה", "2001-02-02")
        Dim main = Start()
        Choose(main, "ישראל")

        Link(Of Shorashim.frmZugConnection)(main.btnZug, "לוי לאה")

        Assert.Equal("1 Zug 2, 2 Zug 1", Links())
        Assert.Equal("לוי לאה", main.lblZugName.Text)
        Assert.True(main.picZug.Visible)
    End Sub

    <Fact>
    Sub Son_link_writes_the_father_and_sister_links()
        Fresh()
        Dim daughter = AddPerson("ישראלי", "נועה", "נקבה", "2024-01-01")
        Dim son = AddPerson("ישראלי", "יוסף", "זכר", "2025-01-01")
        ' Person 1 already has daughter 2, with her reverse Father row, so the new son becomes 3.
        Sql("INSERT INTO tblConnections (ManId, ConType, ManId2) VALUES (1, 'Bat', " & daughter & "), (" & daughter & ", 'Father', 1)")
        Dim main = Start()
        Choose(main, "ישראל")

        Link(Of Shorashim.frmBenConnection)(main.btnBen, "ישראלי יוסף")

        ' Here the sibling rows start from the new relative: 3 Achot 2 names 2 as his sister and 2
        ' Ach 3 is the reverse, again typed by the sex of ManId2.
        Assert.Equal("1 Bat 2, 2 Father 1, 1 Ben 3, 3 Father 1, 3 Achot 2, 2 Ach 3", Links())
        Assert.Equal({"ישראלי נועה", "ישראלי יוסף"}, {main.lblYeled1.Text, main.lblYeled2.Text})
    End Sub

    <Fact>
    Sub Daughter_link_of_a_person_with_a_father_writes_the_mother_side_and_brother_links()
        Fresh()
        Dim father = AddPerson("ישראלי", "אברהם", "זכר", "1970-03-10")
        Dim son = AddPerson("ישראלי", "יוסף", "זכר", "2025-01-01")
        Dim daughter = AddPerson("ישראלי", "נועה", "נקבה", "2024-01-01")
        ' Person 1 has father 2 and son 3 before the link, so the daughter gets id 4.
        Sql("INSERT INTO tblConnections (ManId, ConType, ManId2) VALUES (1, 'Father', " & father & "), (" & father & ", 'Ben', 1), (1, 'Ben', " & son & "), (" & son & ", 'Father', 1)")
        Dim main = Start()
        Choose(main, "ישראל")

        Link(Of Shorashim.frmBatConnection)(main.btnBat, "ישראלי נועה")

        ' After 1 Bat 4 and 4 Father 1, the only sibling rows tie 4 to the existing son 3 (4 Ach
        ' 3, 3 Achot 4). No row ties 4 to person 1's father 2.
        Assert.Equal("1 Father 2, 2 Ben 1, 1 Ben 3, 3 Father 1, 1 Bat 4, 4 Father 1, 4 Ach 3, 3 Achot 4", Links())
        Assert.Equal({"ישראלי יוסף", "ישראלי נועה"}, {main.lblYeled1.Text, main.lblYeled2.Text})
    End Sub

    <Fact>
    Sub Brother_link_is_written_both_ways()
        Fresh()
        AddPerson("ישראלי", "דוד", "זכר", "2003-04-04")
        Dim main = Start()
        Choose(main, "ישראל")

        Link(Of Shorashim.frmAchConnection)(main.btnAch, "ישראלי דוד")

        Assert.Equal("1 Ach 2, 2 Ach 1", Links())
        Assert.Equal("ישראלי דוד", main.lblAch1.Text)
    End Sub

    <Fact>
    Sub Sister_link_is_written_both_ways()
        Fresh()
        AddPerson("ישראלי", "רחל", "נקבה", "2004-06-06")
        Dim main = Start()
        Choose(main, "ישראל")

        Link(Of Shorashim.frmAchotConnection)(main.btnAchot, "ישראלי רחל")

        ' The reverse of 1 Achot 2 is 2 Ach 1, since person 1 is male.
        Assert.Equal("1 Achot 2, 2 Ach 1", Links())
        Assert.Equal("ישראלי רחל", main.lblAch1.Text)
    End Sub

    <Fact>
    Sub A_link_dialog_with_no_suitable_name_says_so_and_closes()
        Fresh()
        Dim main = Start()
        ' After Fresh only person 1 exists, so the father dialog lists no one. Only a message box
        ' comes, and no dialog step is queued.
        Using user As New User("OK")
            main.btnFather.PerformClick()
            Assert.StartsWith("לא ניתן למצוא שמות המתאימים להיות אב", user.Messages.Single())
        End Using
        Assert.Equal("", Links())
        ' The dialog's default instance is no longer visible once the message is answered.
        Assert.False(Shorashim.My.MyProject.Forms.frmFatherConnection.Visible)
    End Sub

    ''' <summary>A birth date whose birthday is tomorrow, so the person has lived one year less than that many.</summary>
    Private Shared Function BornTomorrow(years As Integer) As String
        ' Tomorrow's date minus the given years, written as yyyy-MM-dd for AddPerson. With 60, the
        ' birthday is still a day away, so the age shown is 59.
        Return Today.AddDays(1).AddYears(-years).ToString("yyyy-MM-dd")
    End Function

    ''' <summary>The age a link dialog shows for a name the user picks, before cancelling.</summary>
    Private Shared Function AgeShown(Of T As Form)(button As Button, name As String) As String
        ' After the pick, lblAge is read and btnBitul cancels. The trailing OK covers a message
        ' box the cancel may show; Left is not checked, so none is required.
        Dim age = ""
        Using user As New User(User.Dialog(Of T)(
            Sub(dialog)
                Pick(dialog, name)
                age = dialog.Controls.Find("lblAge", True)(0).Text
                CType(dialog.Controls.Find("btnBitul", True)(0), Button).PerformClick()
            End Sub), "OK")
            button.PerformClick()
        End Using
        Return age
    End Function

    <Fact>
    Sub Ages_count_only_the_birthdays_passed()
        Fresh()
        AddPerson("ישראלי", "אברהם", "זכר", BornTomorrow(60))
        AddPerson("כהן", "שרה", "נקבה", BornTomorrow(58))
        AddPerson("ישראלי", "יוסף", "זכר", BornTomorrow(10))
        AddPerson("ישראלי", "נועה", "נקבה", BornTomorrow(8))
        Dim main = Start()
        Choose(main, "אברהם")
        Assert.Equal("59", main.lblAge.Text)

        Choose(main, "ישראל")
        ' Each call opens its own dialog in turn, and the ages follow BornTomorrow. The father
        ' goes from 60 to 59, the mother from 58 to 57, and the same woman as Zug also shows 57.
        ' The brother goes from 10 to 9 and the sister from 8 to 7, and the same 9 and 7 appear
        ' for Ben and Bat.
        Assert.Equal({"59", "57", "57", "9", "7", "9", "7"}, {
            AgeShown(Of Shorashim.frmFatherConnection)(main.btnFather, "ישראלי אברהם"),
            AgeShown(Of Shorashim.frmMotherConnection)(main.btnMother, "כהן שרה"),
            AgeShown(Of Shorashim.frmZugConnection)(main.btnZug, "כהן שרה"),
            AgeShown(Of Shorashim.frmAchConnection)(main.btnAch, "ישראלי יוסף"),
            AgeShown(Of Shorashim.frmAchotConnection)(main.btnAchot, "ישראלי נועה"),
            AgeShown(Of Shorashim.frmBenConnection)(main.btnBen, "ישראלי יוסף"),
            AgeShown(Of Shorashim.frmBatConnection)(main.btnBat, "ישראלי נועה")})
    End Sub

    ''' <summary>The first person with a father, a mother, a spouse, a son, a daughter, a brother and a sister.</summary>
    Private Shared Function Family() As Shorashim.frmRashi
        Fresh()
        ' The initializer calls AddPerson in order, so the relatives get ids 2 to 8 as listed.
        Dim kin As New Dictionary(Of String, Integer) From {
            {"Father", AddPerson("ישראלי", "אברהם", "זכר", "1970-03-10")},
            {"Mother", AddPerson("כהן", "שרה", "נקבה", "1972-05-20")},
            {"Zug", AddPerson("לוי", "לאה", "נקבה", "2001-02-02")},
            {"Ben", AddPerson("ישראלי", "יוסף", "זכר", "2025-01-01")},
            {"Bat", AddPerson("ישראלי", "נועה", "נקבה", "2024-01-01")},
            {"Ach", AddPerson("ישראלי", "דוד", "זכר", "2003-04-04")},
            {"Achot", AddPerson("ישראלי", "רחל", "נקבה", "2004-06-06")}}
        For Each relative In kin
            ' Each key is the ConType written, and only the row from person 1 is added, with no
            ' reverse row. The form shows the family from these rows alone.
            Sql("INSERT INTO tblConnections (ManId, ConType, ManId2) VALUES (1, '" & relative.Key & "', " & relative.Value & ")")
        Next
        Dim main = Start()
        Choose(main, "ישראל")
        Return main
    End Function

    <Fact>
    Sub The_family_of_the_selected_person_is_shown()
        Dim main = Family()

        Assert.Equal({"ישראלי אברהם", "10/03/1970", "כהן שרה", "20/05/1972", "לוי לאה", "02/02/2001"},
                     {main.lblFatherName.Text, main.lblFatherBdate.Text, main.lblMotherName.Text, main.lblMotherBdate.Text, main.lblZugName.Text, main.lblZugBdate.Text})
        ' Parents and spouse show a picture once linked, and their link buttons hide.
        Assert.Equal({True, True, True, False, False, False}, {main.picFather.Visible, main.picMother.Visible, main.picZug.Visible, main.btnFather.Visible, main.btnMother.Visible, main.btnZug.Visible})
        Assert.Equal({"ישראלי יוסף", "01/01/2025", "ישראלי נועה", "01/01/2024"}, {main.lblYeled1.Text, main.lblBdateYeled1.Text, main.lblYeled2.Text, main.lblBdateYeled2.Text})
        ' With two children, the third picture and lblYeled5 stay hidden. btnBen and btnBat stay
        ' visible, so more children can still be linked.
        Assert.Equal({True, True, False, False, True, True}, {main.picYeled1.Visible, main.picYeled2.Visible, main.picYeled3.Visible, main.lblYeled5.Visible, main.btnBen.Visible, main.btnBat.Visible})
        Assert.Equal({"ישראלי דוד", "04/04/2003", "ישראלי רחל", "06/06/2004"}, {main.lblAch1.Text, main.lblBdateAch1.Text, main.lblAch2.Text, main.lblBdateAch2.Text})
        Assert.Equal({True, True, False, False}, {main.picAch1.Visible, main.picAch2.Visible, main.picAch3.Visible, main.lblAch5.Visible})
        ' Visible slots also get an image, not only a name.
        Assert.NotNull(main.picYeled2.Image)
        Assert.NotNull(main.picAch2.Image)
    End Sub

    <Fact>
    Sub Clicking_a_relative_shows_that_person()
        Dim main = Family()

        Click(main.picFather)
        ' The chosen label reads first name then last name, the reverse of the list's last-first
        ' text.
        Assert.Equal("אברהם ישראלי", main.lblShemChoose.Text)
        Assert.Equal("10/03/1970", main.lblBdate.Text)
        ' The click moved the selection to the relative, so person 1 is chosen again before each
        ' following click.
        Choose(main, "ישראל")
        Click(main.picYeled2)
        Assert.Equal("נועה ישראלי", main.lblShemChoose.Text)
        Choose(main, "ישראל")
        Click(main.picAch1)
        Assert.Equal("דוד ישראלי", main.lblShemChoose.Text)
    End Sub

    ''' <summary>The names a parent dialog lists for the person, as the user sees them before cancelling.</summary>
    Private Shared Function FathersListed(main As Shorashim.frmRashi) As String
        Dim listed = ""
        Using user As New User(User.Dialog(Of Shorashim.frmFatherConnection)(
            Sub(dialog)
                listed = String.Join(", ", dialog.lstMan.Items.Cast(Of Object))
                dialog.btnBitul.PerformClick()
            End Sub), "OK")
            main.btnFather.PerformClick()
        End Using
        Return listed
    End Function

    <Fact>
    Sub A_father_is_born_before_the_person()
        Fresh()
        ' After Fresh these get ids 2 to 6. Only male candidates born before the selected person
        ' are listed, and person 1 is born later than all of them.
        AddPerson("כהן", "אהרן", "זכר", "1985-06-01")
        AddPerson("כהן", "משה", "זכר", "1985-12-20")
        AddPerson("כהן", "מרים", "נקבה", "1985-12-15")
        AddPerson("כהן", "נתן", "זכר", "1990-04-01")
        AddPerson("לוי", "יעל", "נקבה", "1990-03-05")
        Dim main = Start()

        Choose(main, "מרים")
        ' For id 4, id 2 was born months earlier and is listed. Id 3 is male but was born five
        ' days after her, so he is left out.
        Assert.Equal("כהן אהרן", FathersListed(main))
        ' 05/03/1990 is 5 March, before נתן's 1 April.
        Choose(main, "יעל")
        Assert.Equal("כהן אהרן, כהן משה", FathersListed(main))
    End Sub
End Class
