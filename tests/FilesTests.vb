''' <summary>Pictures, backup, the user's e-mail and mailing a person.</summary>
Public Class FilesTests
    Inherits ProgramTest

    ''' <summary>A red picture file, as a user's photo.</summary>
    Private Shared Function Photo() As String
        Dim path = IO.Path.Combine(Folder, "photo.jpg")
        Using picture As New Bitmap(20, 20)
            Graphics.FromImage(picture).Clear(Color.Red)
            picture.Save(path, Imaging.ImageFormat.Jpeg)
        End Using
        Return path
    End Function

    Private Shared Function Red(picture As Image) As Boolean
        ' Only the centre pixel is read, and within loose bounds rather than as pure red, because
        ' JPEG compression shifts the colour a little. The cast throws InvalidCastException for an
        ' Image that is not a Bitmap.
        Dim center = CType(picture, Bitmap).GetPixel(picture.Width \ 2, picture.Height \ 2)
        Return center.R > 200 AndAlso center.G < 60
    End Function

    <Fact>
    Sub Setting_the_main_picture_copies_it_under_Pics_and_shows_it()
        Fresh()
        Dim main = Start()
        ' The step fills the open-file dialog that btnPicMain opens. Left being 0 proves that the
        ' dialog came and took the step.
        Using user As New User(User.File(Photo()))
            main.btnPicMain.PerformClick()
            Assert.Equal(0, user.Left)
        End Using

        ' PicNum 0 is the person's main picture row, since AddPerson writes 'Main' only for slot
        ' 0. Only the shape of the name the program chose is checked, and then that a file of that
        ' name was copied into Pics.
        Dim name = CStr(Sql("SELECT PicName FROM tblPics WHERE ManId = 1 AND PicNum = 0").Rows(0)(0))
        Assert.Matches("^pic1\d+\d\d-\d\d-\d\d\.jpg$", name)
        Assert.True(IO.File.Exists(IO.Path.Combine(Folder, "Pics", name)))
        Assert.True(Red(main.picMain.Image))
        Assert.True(Red(CType(main.dtgManuyList.Rows(0).Cells("PicName").Value, Image)))
    End Sub

    <Fact>
    Sub A_chosen_file_that_is_no_picture_leaves_the_next_person_shown()
        Fresh()
        AddPerson("כהן", "דוד", "זכר", "1980-02-02")
        Dim main = Start()
        Dim note = IO.Path.Combine(Folder, "note.jpg")
        ' A text file with a .jpg name, so the picker accepts it by name but it cannot load as a
        ' picture.
        IO.File.WriteAllText(note, "no picture")
        Using user As New User(User.File(note))
            main.btnPicMain.PerformClick()
        End Using

        Choose(main, "דוד")
        Assert.Equal("02/02/1980", main.lblBdate.Text)
    End Sub

    <Fact>
    Sub Cancelling_the_picker_after_a_picture_was_set_saves_nothing()
        Fresh()
        Dim main = Start()
        Using user As New User(User.File(Photo()))
            main.btnPic1.PerformClick()
        End Using
        ' The steps run in order: Cancel in the second picker, then OK on the message box that
        ' follows, whose text is kept in Messages.
        Using user As New User(User.Press("Cancel"), "OK")
            main.btnPic2.PerformClick()
            Assert.Equal({"לא נבחרה תמונה חדשה"}, user.Messages)
        End Using
        ' Slot 2 keeps the NoPic.jpg placeholder that every picture row starts with, so the
        ' earlier pick through btnPic1 did not reach it.
        Assert.Equal("NoPic.jpg", Sql("SELECT PicName FROM tblPics WHERE ManId = 1 AND PicNum = 2").Rows(0)(0))
    End Sub

    <Fact>
    Sub Clicking_a_picture_shows_it_large()
        Fresh()
        Dim main = Start()
        Dim shown As Image = Nothing
        ' The step runs while frmPicSingle waits modally. It keeps the shown image and closes the
        ' form, which lets the click return.
        Using user As New User(User.Dialog(Of Shorashim.frmPicSingle)(
            Sub(form)
                shown = form.picShow.Image
                form.Close()
            End Sub))
            Click(main.pic3)
            Assert.Equal(0, user.Left)
        End Using
        Assert.Same(main.pic3.Image, shown)
    End Sub

    <Fact>
    Sub Backup_copies_the_database_and_the_pictures_into_the_chosen_folder()
        Fresh()
        Dim main = Start()
        main.tabMain.SelectedTab = main.TabPage3
        Dim home = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        ' Mono's folder browser is a plain Form with a TreeView. The step picks the Personal node
        ' under the first root and presses OK, which yields the Personal special folder path.
        Using user As New User(User.Dialog(Of Form)(
            Sub(browser)
                Dim tree = browser.Controls.OfType(Of TreeView).Single()
                tree.SelectedNode = tree.Nodes(0).Nodes.Cast(Of TreeNode).Single(Function(node) node.Text = "Personal")
                browser.Controls.OfType(Of Button).Single(Function(b) b.Text = "OK").PerformClick()
            End Sub))
            main.btnDirectoryChoose.PerformClick()
        End Using
        Assert.Equal(home, main.txtDirectoryDestination.Text)

        ' The folders that existed before let the new backup be found by set difference. Single
        ' fails when the backup made none, or more than one.
        Dim before = IO.Directory.GetDirectories(home, "GibuyShorashim-*")
        Using user As New User("OK")
            main.btnGibuy.PerformClick()
            Assert.Equal({"הגיבוי בוצע בהצלחה"}, user.Messages)
        End Using
        Dim backup = IO.Directory.GetDirectories(home, "GibuyShorashim-*").Except(before).Single()
        Try
            ' Day and month come from integers, so they carry no leading zero, unlike the three
            ' two-digit groups that end the name.
            Assert.Matches("GibuyShorashim-" & Today.Day & "-" & Today.Month & "-" & Today.Year & "-\d\d-\d\d-\d\d$", backup)
            Assert.Equal(IO.File.ReadAllBytes(DbFile), IO.File.ReadAllBytes(IO.Path.Combine(backup, "ShorashimV2.mdb")))
            Assert.True(IO.File.Exists(IO.Path.Combine(backup, "Pics", "NoPic.jpg")))
        Finally
            IO.Directory.Delete(backup, True)
        End Try
    End Sub

    <Fact>
    Sub The_users_e_mail_is_saved()
        Fresh()
        Dim main = Start()
        main.tabMain.SelectedTab = main.TabPage3
        main.txtEmailUser.Text = "me@example.com"
        Using user As New User("OK")
            main.btnEmailSave.PerformClick()
            Assert.Equal({"האי-מייל עודכן בהצלחה"}, user.Messages)
        End Using
        Assert.Equal("me@example.com", Sql("SELECT Email FROM tblSochen").Rows(0)(0))
    End Sub

    <Fact>
    Sub The_e_mail_link_goes_to_the_desktops_opener()
        Fresh()
        AddPerson("כהן", "דוד", "זכר", "1980-02-02")
        Sql("UPDATE tblMan SET SadeText1 = 'david@example.com' WHERE Fname = 'דוד'")
        Dim main = Start()
        Choose(main, "דוד")
        Assert.Equal("mailto:david@example.com", Opened(Sub() Click(main.lblEmail)))
    End Sub
End Class
