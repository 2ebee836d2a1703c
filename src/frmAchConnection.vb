''' <summary>
''' Lets the user pick a brother for the person ManId and saves the link. On load it fills lstMan
''' with every male in tblMan except ManId. It skips anyone for whom BdokKesherKayam finds a
''' tblConnections row with ManId = ManId and ManId2 set to that person. Selecting the first entry
''' fires lstMan_SelectedIndexChanged, so HaalePratim shows that person's details. ManIdAch is
''' shared: it is set per row during the fill, then by each selection, and btnSave_Click reads it to
''' write the link in both directions.
''' </summary>
Public Class frmAchConnection
    Dim con As New OleDb.OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDb.OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer
    Dim Fname As String
    Dim Lname As String
    Dim ManIdAch As Integer

    ''' <summary>
    ''' The existence check has its own set, so the AchName table being looped over in ds stays
    ''' intact.
    ''' </summary>
    Dim dsKK As New DataSet
    Dim daKK As New OleDb.OleDbDataAdapter
    Dim sqlKK As String
    Dim incDecKK As Integer
    Dim MaxRowsKK As Integer
    ''' <summary>
    ''' Reset to 0 before each candidate; BdokKesherKayam sets it to 1 when a link already exists,
    ''' and that name is left out.
    ''' </summary>
    Dim KesherKayamIndex As Byte
    Private Sub btnBitul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBitul.Click
        MsgBox("לא בוצעה אף פעולה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "ביטול פעולת שמירה")
        Me.Close()
    End Sub

    Private Sub frmConnection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        con.ConnectionString = DbProvider & DbSource
        HaaleShemotLalist()
    End Sub

    Private Sub HaaleShemotLalist()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE (Manid <> " & ManId & ") AND (Zachar = 'זכר') ORDER BY Lname,Fname"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "AchName")
        MaxRows = ds.Tables("AchName").Rows.Count
        incDec = 0

        If MaxRows = 0 Then
            MsgBox("לא ניתן למצוא שמות המתאימים להיות אח" & vbCrLf & "יש להוסיף שם חדש מהמסך הראשי ואז לשייך אותו כאח", MsgBoxStyle.Critical, "שגיאה")
            con.Close()
            Me.Close()
            Exit Sub
        End If
        lstMan.Items.Clear()
        ' Rows arrive sorted by Lname then Fname, so the list keeps that order. Each item shows
        ' "Lname Fname" and carries the id.
        For i As Integer = 0 To MaxRows - 1 Step 1
            ManIdAch = ds.Tables("AchName").Rows(i)(0)
            Lname = ds.Tables("AchName").Rows(i)(1)
            Fname = ds.Tables("AchName").Rows(i)(2)

            KesherKayamIndex = 0
            BdokKesherKayam()

            If KesherKayamIndex = 0 Then
                lstMan.Items.Add(New MyList(Lname & " " & Fname, ManIdAch))
            End If
        Next
        con.Close()
        ' If every candidate was filtered out, setting index 0 on the empty list raises an error,
        ' and the handler shows the no-names message. Otherwise the selection change loads the
        ' first person's details.
        On Error GoTo L0
        lstMan.SelectedIndex = 0
        Exit Sub
L0:
        MsgBox("לא ניתן למצוא שמות המתאימים להיות אח" & vbCrLf & "יש להוסיף שם חדש מהמסך הראשי ואז לשייך אותו כאח", MsgBoxStyle.Critical, "שגיאה")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Only the row count matters. It closes con, so on later rows Fill opens the closed connection
    ''' itself and closes it again.
    ''' </summary>
    Private Sub BdokKesherKayam()
        dsKK.Clear()
        sqlKK = "SELECT * FROM tblConnections WHERE (ManId = " & ManId & ") AND (ManId2 = " & ManIdAch & ")"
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
        ' mystr and myid are read late-bound from the MyList item added when the list was filled.
        lblNameToConnect.Text = lstMan.SelectedItem.mystr
        ManIdAch = lstMan.SelectedItem.myid()
        HaalePratim()
    End Sub

    Private Sub HaalePratim()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & ManIdAch
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "AchPratim")
        ' Rows(0) is the row for the selected id. Column 3 goes to lblMin, and column 4 is the
        ' birth date used for the date and age labels.
        lblMin.Text = ds.Tables("AchPratim").Rows(0)(3)
        lblBdate.Text = Format(ds.Tables("AchPratim").Rows(0)(4), "dd/MM/yyyy")
        ' As yyyyMMdd numbers the dates differ by 10000 a year, so a birthday still to come this
        ' year counts one less: born 31/12/2000, on 01/01/2001 it gives 0.
        lblAge.Text = Int((Format(Today.Date, "yyyyMMdd") - Format(ds.Tables("AchPratim").Rows(0)(4), "yyyyMMdd")) / 10000)
        con.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Cursor = Cursors.WaitCursor
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblConnections"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "SaveAchMan")
        ' The command builder derives an insert command from the SELECT, so da.Update can write
        ' the added row. Column 0 is not assigned.
        Dim cmdb1 As New OleDb.OleDbCommandBuilder(da)
        Dim nrow As DataRow = ds.Tables("SaveAchMan").NewRow()

        nrow.Item(1) = ManId

        nrow.Item(2) = "Ach"
        nrow.Item(3) = ManIdAch
        ds.Tables("SaveAchMan").Rows.Add(nrow)
        da.Update(ds, "SaveAchMan")
        con.Close()

        ' The second row reverses the first, with the ids swapped. Its type is "Ach" when
        ' frmRashi.lblMin.Text is "זכר" and "Achot" for any other value.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblConnections"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "SaveAchMan")
        Dim cmdb2 As New OleDb.OleDbCommandBuilder(da)
        Dim nrow2 As DataRow = ds.Tables("SaveAchMan").NewRow()

        nrow2.Item(1) = ManIdAch
        If frmRashi.lblMin.Text = "זכר" Then
            nrow2.Item(2) = "Ach"
        Else
            nrow2.Item(2) = "Achot"
        End If

        nrow2.Item(3) = ManId
        ds.Tables("SaveAchMan").Rows.Add(nrow2)
        da.Update(ds, "SaveAchMan")
        con.Close()

        Cursor = Cursors.Default
        MsgBox("יצירת קשר אח חדשה נשמרה בהצלחה", MsgBoxStyle.Information, "קשר אח נשמר")
        Me.Close()
    End Sub


End Class
