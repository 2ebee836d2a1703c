' Lets the user pick an image for one of nine picture slots (0 is the main image, 1 to 8 the
' others) and copies it into the Pics folder under App_Path() with a new name built from ManId and
' the current date and time. It then writes that name into the tblPics row for ManId and the
' slot's PicNum. Every slot handler runs the same steps in the same order: file dialog, name
' building, CopyFile, a fetch-edit-update of one row, then HaaleTmunot. All handlers share the
' fields Ofd, ShemTmuna, SourceFile, DestinationFile, con, dsPic and daPic, so each click
' overwrites what the last one left there.
Imports System.Data.OleDb
Imports System.Data
Imports System.IO
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'הכרזה על ההתחברות לדאטא בייס
    'הכרזה על משתנה לפתיחת קובץ


    Private Sub btnPicMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPicMain.Click
        ' קוד בחירת תמונה ראשית
        Ofd.Title = "Choose Main Image" ' כותרת לחלון
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif" 'סוג הקבצים שמוצגים בחלון
        ' Clearing the name first means a cancelled dialog leaves FileName empty rather than
        ' holding the previous pick, which is what the empty check below relies on.
        Ofd.FileName = ""
        Ofd.ShowDialog() 'פתיחת חלון בחירה
        ShemTmuna = Ofd.FileName 'הנתיב המלא של הקובץ
        ' A cancel or an empty pick ends here, with nothing copied and no row changed.
        If String.IsNullOrEmpty(ShemTmuna) Then
            MsgBox("Not selected a new image", MsgBoxStyle.Exclamation, "Cancel")
        Else 'כל עוד לא בוצע ביטול

            SourceFile = ShemTmuna ' copy from cd/location
            ' "HH" is a 24-hour clock, so 02:07:09 and 14:07:09 give "02-07-09" and "14-07-09".
            ShaaNow = Format(Now, "HH-mm-ss")
            ' Mid is 1-based, so starting at Len - 2 takes the last three characters: for
            ' C:\img\cat.jpg (length 14) it starts at 12 and yields jpg.
            KovetzExtension = Mid(SourceFile, Len(SourceFile) - 2, 3) 'פונקציה לקביעת שלוש אותיות אחרונות שמגלמות את הסיומת
            ' Month and day take two digits each, so month 1 day 12 gives "0112" and month 11 day 2
            ' "1102". Two picks by the same person in the same second get the same name.
            ShemKovetzChadash = "pic" & ManId & DatePart("yyyy", Now) & Format(Now, "MMdd") & ShaaNow & "." & KovetzExtension
            ' From here ShemTmuna holds only the bare new name, not the source path, and that is
            ' the value column 4 receives, so the stored value has meaning only relative to the
            ' Pics folder.
            ShemTmuna = ShemKovetzChadash
            DestinationFile = App_Path() & "\Pics\" & ShemKovetzChadash
            ' the API is used below for the file copy:
            CopyFile(SourceFile, DestinationFile)
            con.Open()
            ' Clear empties every table of dsPic, so NewPic holds only the row fetched next;
            ' without it, Rows(0) could be a row left from an earlier slot.
            dsPic.Clear()
            ' OleDb parameters are positional: the single ? takes the one value added below, and
            ' the @ManId name plays no part in matching it.
            sqlPic = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicNum = 0)"
            daPic = New OleDbDataAdapter(sqlPic, con)
            daPic.SelectCommand.Parameters.AddWithValue("@ManId", ManId)
            daPic.Fill(dsPic, "NewPic")
            ' The command builder derives from this SELECT the UPDATE that daPic.Update needs,
            ' which requires the select to return a primary key or unique column of tblPics.
            Dim CB = New OleDbCommandBuilder(daPic)
            ' A row for this ManId with PicNum 0 must already exist, since Rows(0) throws on an
            ' empty result; column 4 is chosen by position in SELECT *, so it depends on the
            ' table's column order.
            dsPic.Tables("NewPic").Rows(0)(4) = ShemTmuna
            daPic.Update(dsPic, "NewPic")
            con.Close()
            ' Runs only after the row is written and the connection closed.
            HaaleTmunot()

        End If
    End Sub
    ' Coded by Api:
    Sub CopyFile(ByVal SourceFile As String, ByVal DestFile As String)

        ' Dir returns an empty string when nothing matches the path, so a missing source shows a
        ' message and returns without copying or throwing; the caller then goes on to its database
        ' step.
        If Dir(SourceFile) = "" Then
            MsgBox("""" & SourceFile & """ is not valid file name.")

            Exit Sub
        End If

        Dim lResult As Long

        lResult = apiCopyFile(SourceFile, DestFile, 0)
        ' A zero result is a failed copy: it stops the caller before the new name is saved.
        If lResult = 0 Then Throw New System.ComponentModel.Win32Exception()

    End Sub

    ''' <summary>
    ''' The slot 1 handler differs from the main-image handler only in its title and in PicNum = 1
    ''' in the query, so a change to the shared steps has to be repeated in all nine handlers.
    ''' </summary>
    Private Sub btnPic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic1.Click
        Ofd.Title = "Choose Image 1"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif"
        Ofd.FileName = ""
        Ofd.ShowDialog()
        ShemTmuna = Ofd.FileName
        If String.IsNullOrEmpty(ShemTmuna) Then
            MsgBox("Not selected a new image", MsgBoxStyle.Exclamation, "Cancel")
        Else

            SourceFile = ShemTmuna ' copy from cd/location
            ShaaNow = Format(Now, "HH-mm-ss")
            ' Same three-character rule as the main image: a .gif pick yields gif and a .bmp pick
            ' yields bmp.
            KovetzExtension = Mid(SourceFile, Len(SourceFile) - 2, 3)
            ' Two picks by the same ManId within one second, even for different slots, produce the
            ' same name, so both rows would store one file name.
            ShemKovetzChadash = "pic" & ManId & DatePart("yyyy", Now) & Format(Now, "MMdd") & ShaaNow & "." & KovetzExtension
            ShemTmuna = ShemKovetzChadash
            DestinationFile = App_Path() & "\Pics\" & ShemKovetzChadash
            ' the API is used below for the file copy:
            CopyFile(SourceFile, DestinationFile)
            con.Open()
            dsPic.Clear()
            ' The slot number is fixed in the SQL text, so ManId is the only parameter.
            sqlPic = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicNum = 1)"
            daPic = New OleDbDataAdapter(sqlPic, con)
            daPic.SelectCommand.Parameters.AddWithValue("@ManId", ManId)
            daPic.Fill(dsPic, "NewPic")
            Dim CB = New OleDbCommandBuilder(daPic)
            ' Same precondition as slot 0: a tblPics row with PicNum 1 must already exist for this
            ' ManId.
            dsPic.Tables("NewPic").Rows(0)(4) = ShemTmuna
            daPic.Update(dsPic, "NewPic")
            con.Close()
            HaaleTmunot()

        End If
    End Sub

    ''' <summary>
    ''' Slot 2 handler; it follows the slot 1 steps with its own title and PicNum = 2.
    ''' </summary>
    Private Sub btnPic2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic2.Click
        Ofd.Title = "Choose Image 2"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif"
        Ofd.FileName = ""
        Ofd.ShowDialog()
        ShemTmuna = Ofd.FileName
        If String.IsNullOrEmpty(ShemTmuna) Then
            MsgBox("Not selected a new image", MsgBoxStyle.Exclamation, "Cancel")
        Else

            SourceFile = ShemTmuna ' copy from cd/location
            ShaaNow = Format(Now, "HH-mm-ss")
            KovetzExtension = Mid(SourceFile, Len(SourceFile) - 2, 3)
            ShemKovetzChadash = "pic" & ManId & DatePart("yyyy", Now) & Format(Now, "MMdd") & ShaaNow & "." & KovetzExtension
            ShemTmuna = ShemKovetzChadash
            DestinationFile = App_Path() & "\Pics\" & ShemKovetzChadash
            ' the API is used below for the file copy:
            CopyFile(SourceFile, DestinationFile)

            con.Open()
            ' Clearing here also drops whatever NewPic row the previous handler left in dsPic.
            dsPic.Clear()
            sqlPic = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicNum = 2)"
            daPic = New OleDbDataAdapter(sqlPic, con)
            daPic.SelectCommand.Parameters.AddWithValue("@ManId", ManId)
            daPic.Fill(dsPic, "NewPic")
            Dim CB = New OleDbCommandBuilder(daPic)
            ' Only column 4 of the fetched row changes, so Update sends back just that edited row.
            dsPic.Tables("NewPic").Rows(0)(4) = ShemTmuna
            daPic.Update(dsPic, "NewPic")
            con.Close()
            HaaleTmunot()

        End If
    End Sub

    ''' <summary>
    ''' Slot 3 handler, with the same steps and PicNum = 3.
    ''' </summary>
    Private Sub btnPic3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic3.Click
        Ofd.Title = "Choose Image 3"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif"
        Ofd.FileName = ""
        Ofd.ShowDialog()
        ShemTmuna = Ofd.FileName
        If String.IsNullOrEmpty(ShemTmuna) Then
            MsgBox("Not selected a new image", MsgBoxStyle.Exclamation, "Cancel")
        Else

            SourceFile = ShemTmuna ' copy from cd/location
            ShaaNow = Format(Now, "HH-mm-ss")
            KovetzExtension = Mid(SourceFile, Len(SourceFile) - 2, 3)
            ShemKovetzChadash = "pic" & ManId & DatePart("yyyy", Now) & Format(Now, "MMdd") & ShaaNow & "." & KovetzExtension
            ShemTmuna = ShemKovetzChadash
            DestinationFile = App_Path() & "\Pics\" & ShemKovetzChadash
            ' the API is used below for the file copy:
            CopyFile(SourceFile, DestinationFile)

            con.Open()
            dsPic.Clear()
            ' The row with PicNum 3 for this ManId is the one edited; other slots' rows are not
            ' fetched.
            sqlPic = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicNum = 3)"
            daPic = New OleDbDataAdapter(sqlPic, con)
            daPic.SelectCommand.Parameters.AddWithValue("@ManId", ManId)
            daPic.Fill(dsPic, "NewPic")
            Dim CB = New OleDbCommandBuilder(daPic)
            dsPic.Tables("NewPic").Rows(0)(4) = ShemTmuna
            daPic.Update(dsPic, "NewPic")
            con.Close()
            HaaleTmunot()

        End If
    End Sub

    ''' <summary>
    ''' Slot 4 handler, with the same steps and PicNum = 4.
    ''' </summary>
    Private Sub btnPic4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic4.Click
        Ofd.Title = "Choose Image 4"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif"
        Ofd.FileName = ""
        Ofd.ShowDialog()
        ShemTmuna = Ofd.FileName
        If String.IsNullOrEmpty(ShemTmuna) Then
            MsgBox("Not selected a new image", MsgBoxStyle.Exclamation, "Cancel")
        Else

            SourceFile = ShemTmuna ' copy from cd/location
            ShaaNow = Format(Now, "HH-mm-ss")
            KovetzExtension = Mid(SourceFile, Len(SourceFile) - 2, 3)
            ShemKovetzChadash = "pic" & ManId & DatePart("yyyy", Now) & Format(Now, "MMdd") & ShaaNow & "." & KovetzExtension
            ShemTmuna = ShemKovetzChadash
            DestinationFile = App_Path() & "\Pics\" & ShemKovetzChadash
            ' the API is used below for the file copy:
            CopyFile(SourceFile, DestinationFile)

            con.Open()
            dsPic.Clear()
            ' PicNum 4 is written into the SQL as a literal, not passed as a parameter.
            sqlPic = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicNum = 4)"
            daPic = New OleDbDataAdapter(sqlPic, con)
            daPic.SelectCommand.Parameters.AddWithValue("@ManId", ManId)
            daPic.Fill(dsPic, "NewPic")
            Dim CB = New OleDbCommandBuilder(daPic)
            dsPic.Tables("NewPic").Rows(0)(4) = ShemTmuna
            daPic.Update(dsPic, "NewPic")
            con.Close()
            HaaleTmunot()

        End If
    End Sub

    ''' <summary>
    ''' Slot 5 handler, with the same steps and PicNum = 5.
    ''' </summary>
    Private Sub btnPic5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic5.Click
        Ofd.Title = "Choose Image 5"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif"
        Ofd.FileName = ""
        Ofd.ShowDialog()
        ShemTmuna = Ofd.FileName
        If String.IsNullOrEmpty(ShemTmuna) Then
            MsgBox("Not selected a new image", MsgBoxStyle.Exclamation, "Cancel")
        Else

            SourceFile = ShemTmuna ' copy from cd/location
            ShaaNow = Format(Now, "HH-mm-ss")
            KovetzExtension = Mid(SourceFile, Len(SourceFile) - 2, 3)
            ShemKovetzChadash = "pic" & ManId & DatePart("yyyy", Now) & Format(Now, "MMdd") & ShaaNow & "." & KovetzExtension
            ShemTmuna = ShemKovetzChadash
            DestinationFile = App_Path() & "\Pics\" & ShemKovetzChadash
            ' the API is used below for the file copy:
            CopyFile(SourceFile, DestinationFile)

            con.Open()
            dsPic.Clear()
            ' The query returns at most the rows for slot 5 of this ManId, and only the first is
            ' edited.
            sqlPic = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicNum = 5)"
            daPic = New OleDbDataAdapter(sqlPic, con)
            daPic.SelectCommand.Parameters.AddWithValue("@ManId", ManId)
            daPic.Fill(dsPic, "NewPic")
            Dim CB = New OleDbCommandBuilder(daPic)
            dsPic.Tables("NewPic").Rows(0)(4) = ShemTmuna
            daPic.Update(dsPic, "NewPic")
            con.Close()
            HaaleTmunot()

        End If
    End Sub

    ''' <summary>
    ''' Slot 6 handler, with the same steps and PicNum = 6.
    ''' </summary>
    Private Sub btnPic6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic6.Click
        Ofd.Title = "Choose Image 6"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif"
        Ofd.FileName = ""
        Ofd.ShowDialog()
        ShemTmuna = Ofd.FileName
        If String.IsNullOrEmpty(ShemTmuna) Then
            MsgBox("Not selected a new image", MsgBoxStyle.Exclamation, "Cancel")
        Else

            SourceFile = ShemTmuna ' copy from cd/location
            ShaaNow = Format(Now, "HH-mm-ss")
            KovetzExtension = Mid(SourceFile, Len(SourceFile) - 2, 3)
            ShemKovetzChadash = "pic" & ManId & DatePart("yyyy", Now) & Format(Now, "MMdd") & ShaaNow & "." & KovetzExtension
            ShemTmuna = ShemKovetzChadash
            DestinationFile = App_Path() & "\Pics\" & ShemKovetzChadash
            ' the API is used below for the file copy:
            CopyFile(SourceFile, DestinationFile)

            con.Open()
            dsPic.Clear()
            ' The slot number is fixed in the SQL text, so ManId is the only parameter.
            sqlPic = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicNum = 6)"
            daPic = New OleDbDataAdapter(sqlPic, con)
            daPic.SelectCommand.Parameters.AddWithValue("@ManId", ManId)
            daPic.Fill(dsPic, "NewPic")
            Dim CB = New OleDbCommandBuilder(daPic)
            dsPic.Tables("NewPic").Rows(0)(4) = ShemTmuna
            daPic.Update(dsPic, "NewPic")
            con.Close()
            HaaleTmunot()

        End If
    End Sub

    ''' <summary>
    ''' Slot 7 handler, with the same steps and PicNum = 7.
    ''' </summary>
    Private Sub btnPic7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic7.Click
        Ofd.Title = "Choose Image 7"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif"
        Ofd.FileName = ""
        Ofd.ShowDialog()
        ShemTmuna = Ofd.FileName
        If String.IsNullOrEmpty(ShemTmuna) Then
            MsgBox("Not selected a new image", MsgBoxStyle.Exclamation, "Cancel")
        Else

            SourceFile = ShemTmuna ' copy from cd/location
            ShaaNow = Format(Now, "HH-mm-ss")
            KovetzExtension = Mid(SourceFile, Len(SourceFile) - 2, 3)
            ShemKovetzChadash = "pic" & ManId & DatePart("yyyy", Now) & Format(Now, "MMdd") & ShaaNow & "." & KovetzExtension
            ShemTmuna = ShemKovetzChadash
            DestinationFile = App_Path() & "\Pics\" & ShemKovetzChadash
            ' the API is used below for the file copy:
            CopyFile(SourceFile, DestinationFile)

            con.Open()
            dsPic.Clear()
            sqlPic = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicNum = 7)"
            daPic = New OleDbDataAdapter(sqlPic, con)
            daPic.SelectCommand.Parameters.AddWithValue("@ManId", ManId)
            daPic.Fill(dsPic, "NewPic")
            Dim CB = New OleDbCommandBuilder(daPic)
            ' The bare file name goes into column 4, as in every other slot.
            dsPic.Tables("NewPic").Rows(0)(4) = ShemTmuna
            daPic.Update(dsPic, "NewPic")
            con.Close()
            HaaleTmunot()

        End If
    End Sub

    ''' <summary>
    ''' Slot 8 handler, the last of the nine, with the same steps and PicNum = 8.
    ''' </summary>
    Private Sub btnPic8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic8.Click
        Ofd.Title = "Choose Image 8"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif"
        Ofd.FileName = ""
        Ofd.ShowDialog()
        ShemTmuna = Ofd.FileName
        If String.IsNullOrEmpty(ShemTmuna) Then
            MsgBox("Not selected a new image", MsgBoxStyle.Exclamation, "Cancel")
        Else

            SourceFile = ShemTmuna ' copy from cd/location
            ShaaNow = Format(Now, "HH-mm-ss")
            KovetzExtension = Mid(SourceFile, Len(SourceFile) - 2, 3)
            ShemKovetzChadash = "pic" & ManId & DatePart("yyyy", Now) & Format(Now, "MMdd") & ShaaNow & "." & KovetzExtension
            ShemTmuna = ShemKovetzChadash
            DestinationFile = App_Path() & "\Pics\" & ShemKovetzChadash
            ' the API is used below for the file copy:
            CopyFile(SourceFile, DestinationFile)

            con.Open()
            dsPic.Clear()
            ' As in every slot, a missing PicNum 8 row for this ManId makes Rows(0) below throw
            ' after the file has already been copied.
            sqlPic = "SELECT * FROM tblPics WHERE (ManId = ?) AND (PicNum = 8)"
            daPic = New OleDbDataAdapter(sqlPic, con)
            daPic.SelectCommand.Parameters.AddWithValue("@ManId", ManId)
            daPic.Fill(dsPic, "NewPic")
            Dim CB = New OleDbCommandBuilder(daPic)
            dsPic.Tables("NewPic").Rows(0)(4) = ShemTmuna
            daPic.Update(dsPic, "NewPic")
            con.Close()
            ' Called after the connection is closed, as in every other handler.
            HaaleTmunot()

        End If
    End Sub

End Class
