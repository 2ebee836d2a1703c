Imports System.Data.OleDb
Imports System.Drawing.Bitmap
Imports System.Drawing.Drawing2D

Partial Public Class frmRashi
    Inherits System.Windows.Forms.Form

	' =================================
	' =================================

    Private Sub btnSiyua_Click(sender As Object, e As EventArgs) Handles btnSiyua.Click
        ' Process.Start throws when the executable is not in the application folder. Any exception
        ' here, not only a missing file, falls into the Catch below, which offers to download the
        ' remote-support program.
        Try
            Process.Start(App_Path & "\AnyDesk.exe")
        Catch ex As Exception
            Dim Msg As String = ""
            Dim DownloadMsg As Integer
            Dim DownUrl, DownloadLocation As String
            Msg = ""
            Msg &= "קובץ הפעלת סיוע מרחוק" & vbNewLine
            Msg &= "AnyDesk" & vbNewLine
            Msg &= "עדיין לא הותקן במחשבך" & vbNewLine
            Msg &= vbNewLine
            Msg &= "כדי להפעיל קובץ זה, יש לבצע הורדה מהאינטרנט" & vbNewLine
            Msg &= "האם ברצונך לבצע זאת כעת" & vbNewLine
            ' The right-alignment and right-to-left reading flags make the Hebrew lines display
            ' correctly. Only a result equal to vbYes starts the download; No simply ends the
            ' handler.
            DownloadMsg = MsgBox(Msg, vbQuestion + vbYesNo + vbMsgBoxRight + vbMsgBoxRtlReading, "קובץ לא קיים")
            If DownloadMsg = vbYes Then
                Try
                    ' The wait cursor stays up for the whole transfer, because the reset below
                    ' runs only after DownloadFile returns.
                    Me.Cursor = Cursors.WaitCursor
                    DownUrl = "http://downloads.familysoft.example/AnyDesk.exe"
                    DownloadLocation = App_Path & "\AnyDesk.exe"
                    ' After the URL and target path come an empty user name and password, no
                    ' progress dialog, a 500000 millisecond connection timeout and overwrite
                    ' enabled, so any existing file at that path is replaced. This overload
                    ' returns only when the transfer has finished or thrown.
                    My.Computer.Network.DownloadFile(
                                DownUrl,
                                DownloadLocation,
                                "",
                                "",
                                False,
                                500000,
                                True)
                    ' The success path resets the cursor here and the failure path resets it in
                    ' the Catch, so both branches restore it.
                    Me.Cursor = Cursors.Default
                    Msg = ""
                    Msg &= "ההורדה מתבצעת כעת. גודל הקובץ הוא כ 2 מגהביט" & vbNewLine
                    Msg &= vbNewLine
                    Msg &= "נסה להפעיל את הסיוע מרחוק בעוד מספר דקות" & vbNewLine
                    Msg &= ""
                    MsgBox(Msg, vbInformation + vbMsgBoxRight + vbMsgBoxRtlReading, "הורדה החלה")
                Catch ex2 As Exception
                    ' Any exception from the download, whether from the network or the file
                    ' system, is reported with this one message.
                    MsgBox("החיבור לאינטרנט נכשל", vbCritical + vbMsgBoxRight + vbMsgBoxRtlReading, "שגיאה")
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End Try
    End Sub
    ' =================================
    Private Sub picAch9_Click(sender As Object, e As EventArgs) Handles picAch9.Click
        ' Scans every grid row for the one whose column 1 value equals AchManId9 and makes column
        ' 2 of that row the current cell, which scrolls the grid to it. If no row matches, the
        ' loop ends and the current cell is left as it was.
        Dim X As Integer = 0
        For X = 0 To dtgManuyList.RowCount - 1
            ' Cell values are Objects, so this comparison is resolved at run time against the type
            ' of AchManId9.
            If dtgManuyList.Rows(X).Cells(1).Value = AchManId9 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(X).Cells(2)
                ' Select gives the grid keyboard focus, so the newly current row becomes the
                ' active one.
                dtgManuyList.Select()
                Exit For
            End If
        Next
    End Sub
    ' =================================
    Private Sub btnEmailSave_Click(sender As Object, e As EventArgs) Handles btnEmailSave.Click
        Me.Cursor = Cursors.WaitCursor
        con.Open()
        Try
            ' The whole of tblSochen is read, but only its first row is edited, so the email is
            ' kept in row 0 of that table.
            sqlPic = "SELECT * FROM tblSochen"
            daPic = New OleDbDataAdapter(sqlPic, con)
            daPic.Fill(dsPic, "UpdateUserEmail")
            ' The command builder derives the UPDATE statement from the SELECT. It needs the table
            ' to expose a primary key or unique column; otherwise Update throws and the Catch
            ' shows the message.
            Dim myCB As New OleDbCommandBuilder(daPic)
            ' An empty tblSochen makes Rows(0) throw, which the Catch reports instead of saving
            ' anything.
            dsPic.Tables("UpdateUserEmail").Rows(0).Item("Email") = txtEmailUser.Text
            daPic.Update(dsPic, "UpdateUserEmail")
            MsgBox("האי-מייל עודכן בהצלחה", vbInformation + vbMsgBoxRight + vbMsgBoxRtlReading, "עדכון אי-מייל")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Close is reached whether or not the update succeeded, because the Catch handles the
        ' error after showing it.
        con.Close()
        Me.Cursor = Cursors.Default
    End Sub
    ' =================================
    Private Sub picAch10_Click(sender As Object, e As EventArgs) Handles picAch10.Click
        ' Same search as picAch9_Click, keyed on AchManId10, with the first matching row winning.
        Dim X As Integer = 0
        For X = 0 To dtgManuyList.RowCount - 1
            If dtgManuyList.Rows(X).Cells(1).Value = AchManId10 Then
                dtgManuyList.CurrentCell = dtgManuyList.Rows(X).Cells(2)
                dtgManuyList.Select()
                Exit For
            End If
        Next
    End Sub
    ' =================================
    Private Sub picAch1_MouseLeave(sender As Object, e As EventArgs) Handles picAch1.MouseLeave
        ' The picture boxes act as links. Each MouseMove sets the hand cursor on the form and each
        ' MouseLeave restores the default, and the same pair repeats for picAch1 through picAch10.
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub picAch1_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch1.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    ' =================================
    Private Sub picAch2_MouseLeave(sender As Object, e As EventArgs) Handles picAch2.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub picAch2_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch2.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    ' =================================
    Private Sub picAch3_MouseLeave(sender As Object, e As EventArgs) Handles picAch3.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub picAch3_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch3.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    ' =================================
    Private Sub picAch4_MouseLeave(sender As Object, e As EventArgs) Handles picAch4.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub picAch4_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch4.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    ' =================================
    Private Sub picAch5_MouseLeave(sender As Object, e As EventArgs) Handles picAch5.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub picAch5_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch5.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    ' =================================
    Private Sub picAch6_MouseLeave(sender As Object, e As EventArgs) Handles picAch6.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub picAch6_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch6.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    ' =================================
    Private Sub picAch7_MouseLeave(sender As Object, e As EventArgs) Handles picAch7.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub picAch7_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch7.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    ' =================================
    Private Sub picAch8_MouseLeave(sender As Object, e As EventArgs) Handles picAch8.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub picAch8_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch8.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    ' =================================
    Private Sub picAch9_MouseLeave(sender As Object, e As EventArgs) Handles picAch9.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub picAch9_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch9.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    ' =================================
    Private Sub picAch10_MouseLeave(sender As Object, e As EventArgs) Handles picAch10.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub picAch10_MouseMove(sender As Object, e As MouseEventArgs) Handles picAch10.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    ' =================================
    Private Sub lnkRefresh_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkRefresh.LinkClicked
        ' Passing a web address to Process.Start relies on the shell to open it in the default
        ' browser.
        System.Diagnostics.Process.Start("http://familysoft.example")
    End Sub
    ' =================================
    Private Sub frmRashi_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Shows a farewell message, hides the window, sends data through ShelachToSql and then
        ' ends the whole application. Because e.Cancel is never set and End always follows,
        ' closing this form cannot be cancelled and terminates the program.
        Dim Msg As String = ""
        Msg = ""
        Msg &= "תודה שהשתמשתם בתוכנה שורשים לבניית אילן יוחסין" & vbNewLine
        Msg &= "אנא ספרו גם לאחרים" & vbNewLine
        Msg &= "" & vbNewLine
        Msg &= "תוכנות משפחה" & vbNewLine
        Msg &= "http://www.familysoft.example/shorashim/" & vbNewLine
        Msg &= "info@familysoft.example" & vbNewLine
        Msg &= ""
        MsgBox(Msg, vbInformation + vbMsgBoxRight + vbMsgBoxRtlReading, "יציאה")
        ' Hiding first takes the window off screen while ShelachToSql runs.
        Me.Hide()
        Try
            ' Any exception from ShelachToSql is discarded, so the application still reaches End.
            ShelachToSql()
        Catch ex As Exception
        End Try
        End
    End Sub

End Class
