' Links a person picked from a list to the person identified by ManId as Bat, reading that
' person's sex and birth date from frmRashi. On load, HaaleShemotLalist fills lstMan with
' candidates from tblMan. It drops anyone who already has a Father or Mother link of the kind the
' edited person would become, and anyone who already has a link from ManId. The two Bdok subs
' report back through the flag fields, which the loop resets before each call. Picking an item
' loads its details through HaalePratim, and btnSave_Click writes the parent links plus Ach/Achot
' links to ManId's existing Ben and Bat rows, all in tblConnections.
Imports System.Data.OleDb
Public Class frmBatConnection

    ''' <summary>
    ''' Shared by every query here. HaalePratim and btnSave_Click open it themselves, while the
    ''' fills in the Bdok subs work whether it is open or closed, because Fill opens a closed
    ''' connection and closes it again afterwards.
    ''' </summary>
    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer
    Dim Fname As String
    Dim Lname As String
    ''' <summary>
    ''' Holds the id of the candidate being checked during the load loop, then the id of the person
    ''' picked in lstMan, which btnSave_Click links.
    ''' </summary>
    Dim ManIdBat As Integer
    Dim dsKK As New DataSet
    Dim daKK As New OleDbDataAdapter
    Dim sqlKK As String
    Dim incDecKK As Integer
    Dim MaxRowsKK As Integer
    ''' <summary>
    ''' This flag and BatYeshAbbaKvar are set to 1 by BdokKesherKayam and BdokEimYeshLoAbbaKvar when
    ''' a matching row exists; the load loop resets both to 0 before each call.
    ''' </summary>
    Dim KesherKayamIndex As Byte
    Dim BatYeshAbbaKvar As Byte

    Private Sub btnBitul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBitul.Click
        MsgBox("לא בוצעה אף פעולה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "ביטול פעולת שמירה")
        Me.Close()
    End Sub

    Private Sub frmConnection_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        con.ConnectionString = DbProvider & DbSource
        HaaleShemotLalist()
    End Sub
    Private Sub HaaleShemotLalist()
        con.Open()
        ds.Clear()
        ' Only women other than the edited person and born after the birth date shown on frmRashi
        ' are listed. The label text is read as a date in the user's settings and passed as a
        ' date parameter.
        sql = "SELECT * FROM tblMan WHERE (Manid <> " & ManId & ") AND (Zachar = 'נקבה') AND (Bdate > ?) ORDER BY Lname,Fname"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("Bdate", CDate(frmRashi.lblBdate.Text))
        da.Fill(ds, "BatName")
        MaxRows = ds.Tables("BatName").Rows.Count
        incDec = 0
        If MaxRows = 0 Then
            MsgBox("לא ניתן למצוא שמות המתאימים להיות בת" & vbCrLf & _
            "יש להוסיף שם חדש מהמסך הראשי ואז לשייך אותו כבת", vbCritical, "שגיאה")
            con.Close()
            Me.Close()
            Exit Sub
        End If
        lstMan.Items.Clear()
        For i = 0 To MaxRows - 1
            ' Columns 0, 1 and 2 of tblMan are read by position as id, last name and first name.
            ManIdBat = ds.Tables("BatName").Rows(i)(0)
            Lname = ds.Tables("BatName").Rows(i)(1)
            Fname = ds.Tables("BatName").Rows(i)(2)
            BatYeshAbbaKvar = 0
            ' A candidate who already has a parent link of the edited person's kind is skipped
            ' before the second query runs.
            BdokEimYeshLoAbbaKvar()
            If BatYeshAbbaKvar = 1 Then
                GoTo nextstep
            End If
            KesherKayamIndex = 0
            BdokKesherKayam()
            If KesherKayamIndex = 0 Then lstMan.Items.Add(New MyList(Lname & " " & Fname, ManIdBat))
nextstep:
        Next
        ' The connection is closed before the first item is selected, because that selection fires
        ' lstMan_SelectedIndexChanged, whose HaalePratim opens it again.
        con.Close()
        ' If every candidate was filtered out, the list is empty, so setting index 0 raises an
        ' error and the handler shows the same message as an empty query.
        On Error GoTo endproc
        lstMan.SelectedIndex = 0
        Exit Sub
endproc:
        MsgBox("לא ניתן למצוא שמות המתאימים להיות בת" & vbCrLf & _
            "יש להוסיף שם חדש מהמסך הראשי ואז לשייך אותו כבת", vbCritical, "שגיאה")
        Me.Close()
    End Sub
    Private Sub BdokEimYeshLoAbbaKvar()
        dsKK.Clear()
        ' The link type sought matches what btnSave_Click will write: Father when frmRashi shows
        ' זכר, otherwise Mother.
        If frmRashi.lblMin.Text = "זכר" Then
            sqlKK = "SELECT * FROM tblConnections WHERE (ManId = " & ManIdBat & ") AND (ConType = 'Father')"
        Else
            sqlKK = "SELECT * FROM tblConnections WHERE (ManId = " & ManIdBat & ") AND (ConType = 'Mother')"
        End If
        daKK = New OleDb.OleDbDataAdapter(sqlKK, con)
        daKK.Fill(dsKK, "YeshAbbaKvar")
        MaxRowsKK = dsKK.Tables("YeshAbbaKvar").Rows.Count
        incDecKK = 0
        If MaxRowsKK > 0 Then BatYeshAbbaKvar = 1
        con.Close()
    End Sub
    Private Sub BdokKesherKayam()
        dsKK.Clear()
        ' Any row from ManId to the candidate, of any ConType, counts as an existing link.
        sqlKK = "SELECT * FROM tblConnections WHERE (ManId = " & ManId & ") AND (ManId2 = " & ManIdBat & ")"
        daKK = New OleDb.OleDbDataAdapter(sqlKK, con)
        daKK.Fill(dsKK, "KesherKayam")
        MaxRowsKK = dsKK.Tables("KesherKayam").Rows.Count
        incDecKK = 0
        If MaxRowsKK > 0 Then
            KesherKayamIndex = 1
        End If
        con.Close()
    End Sub
    Private Sub lstMan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMan.SelectedIndexChanged
        ' The selected item is a MyList, read late-bound through mystr and myid.
        lblNameToConnect.Text = lstMan.SelectedItem.mystr
        ManIdBat = lstMan.SelectedItem.myid
        HaalePratim()
    End Sub
    Private Sub HaalePratim()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & ManIdBat
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "BatPratim")
        ' Column 3 fills lblMin and column 4 is the birth date, shown as dd/MM/yyyy.
        lblMin.Text = ds.Tables("BatPratim").Rows(0)(3)
        lblBdate.Text = Format(ds.Tables("BatPratim").Rows(0)(4), "dd/MM/yyyy")
        ' As yyyyMMdd numbers the dates differ by 10000 a year, so a birthday still to come this
        ' year counts one less: born 31/12/2000, on 01/01/2001 it gives 0.
        lblAge.Text = Int((Format(Today.Date, "yyyyMMdd") - Format(ds.Tables("BatPratim").Rows(0)(4), "yyyyMMdd")) / 10000)
        con.Close()
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblConnections"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "SaveBatMan")


        ' The command builder supplies the insert command that da.Update uses for the added row;
        ' values are placed by position, with 1 as ManId, 2 as ConType and 3 as ManId2.
        Dim dlg As New OleDbCommandBuilder(da)
        Dim newrow As DataRow
        newrow = ds.Tables("SaveBatMan").NewRow()
        newrow(1) = ManId
        newrow(2) = "Bat"
        newrow(3) = ManIdBat
        ds.Tables("SaveBatMan").Rows.Add(newrow)
        da.Update(ds, "SaveBatMan")
        ds.Clear()
        sql = "SELECT * FROM tblConnections"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "SaveBatMan")

        Dim dlg2 As New OleDbCommandBuilder(da)
        Dim newrow2 As DataRow
        newrow2 = ds.Tables("SaveBatMan").NewRow()
        ' This second row is the reverse link, from ManIdBat back to ManId as Father or Mother,
        ' chosen by the same test as in BdokEimYeshLoAbbaKvar.
        newrow2(1) = ManIdBat
        If frmRashi.lblMin.Text = "זכר" Then
            newrow2(2) = "Father"
        Else
            newrow2(2) = "Mother"
        End If
        newrow2(3) = ManId
        ds.Tables("SaveBatMan").Rows.Add(newrow2)
        da.Update(ds, "SaveBatMan")
        ds.Clear()

        ' Lists ManId's links other than Zug; the ManId2 test leaves out the Bat row just saved.
        sql = "SELECT * FROM tblConnections WHERE (ManId = " & ManId & ") AND (ManId2 <> " & ManIdBat & ") AND (ConType <> 'Zug')"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "SaveBrother")
        ' MaxRows is taken before the loop, so rows added to SaveBrother inside it are never
        ' visited themselves.
        MaxRows = ds.Tables("SaveBrother").Rows.Count
        If MaxRows = 0 Then
        Else
            For i = 0 To MaxRows - 1
                Dim dlg3 As New OleDbCommandBuilder(da)
                Dim newrow3 As DataRow
                newrow3 = ds.Tables("SaveBrother").NewRow()
                newrow3("ManId") = ManIdBat
                ' Sons become Ach and daughters become Achot for the new daughter, and each pair
                ' is saved in both directions; other links (a parent, a sibling) are skipped.
                If ds.Tables("SaveBrother").Rows(i)("ConType") = "Ben" Then newrow3("ConType") = "Ach"
                If ds.Tables("SaveBrother").Rows(i)("ConType") = "Bat" Then newrow3("ConType") = "Achot"
                ' A new row's ConType stays DBNull unless one of the two tests above matched.
                If IsDBNull(newrow3("ConType")) Then Continue For
                ' Example: if ManId has the row (ManId, Ben, 7), this pass writes (ManIdBat, Ach,
                ' 7) and then (7, Achot, ManIdBat).
                newrow3("ManId2") = ds.Tables("SaveBrother").Rows(i)("ManId2")
                ds.Tables("SaveBrother").Rows.Add(newrow3)
                da.Update(ds, "SaveBrother")
                Dim dlg4 As New OleDbCommandBuilder(da)
                Dim newrow4 As DataRow
                newrow4 = ds.Tables("SaveBrother").NewRow()
                newrow4("ManId") = ds.Tables("SaveBrother").Rows(i)("ManId2")
                ' The new daughter is a sister to each of them.
                newrow4("ConType") = "Achot"
                newrow4("ManId2") = ManIdBat
                ds.Tables("SaveBrother").Rows.Add(newrow4)
                da.Update(ds, "SaveBrother")
            Next
        End If
        con.Close()
        Me.Cursor = Cursors.Default
        ' The success message is shown only after every insert has gone through da.Update.
        MsgBox("יצירת קשר בת חדשה נשמרה בהצלחה", MsgBoxStyle.Information, "קשר בת נשמר")
        Me.Close()
    End Sub
End Class
