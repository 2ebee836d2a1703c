' Lets the user pick a mother for the person whose id is in ManId and saves that link. On load it
' lists women born before the date shown on frmRashi, leaving out the person, and each pick in the
' list reloads that woman's details into the labels. Saving writes a Mother row and the reverse
' child row to tblConnections, then turns the mother's Ben and Bat links into sibling rows in both
' directions. The one connection and the shared ds and da are reused by every query, so each query
' method opens the connection, clears ds and closes it again.
Imports System.Data
Imports System.Data.OleDb
Imports MySql.Data
Public Class frmMotherConnection

    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    ''' <summary>
    ''' Also the counter of the list loop and the sibling loop.
    ''' </summary>
    Dim incDec As Integer
    Dim MaxRows As Integer

    ''' <summary>
    ''' Kept apart from ds so the duplicate check inside the sibling loop does not clear the table
    ''' that loop is walking.
    ''' </summary>
    Dim dsTP As New DataSet
    Dim daTP As New OleDbDataAdapter
    Dim sqlTP As String
    Dim incDecTP As Integer
    Dim MaxRowsTP As Integer

    Dim Fname As String
    Dim Lname As String
    ''' <summary>
    ''' Id of the woman currently picked, set while filling the list and then by each selection, and
    ''' read by the save.
    ''' </summary>
    Dim ManIdMother As Integer
    Private Sub btnBitul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBitul.Click
        MsgBox("לא בוצעה אף פעולה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "ביטול פעולת שמירה")
        Me.Close()
    End Sub

    Private Sub frmConnection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        con.ConnectionString = DbProvider & DbSource
        HaaleShemotLalist()
    End Sub
    Private Sub HaaleShemotLalist()
        con.Open()
        ds.Clear()
        ' OleDb binds ? placeholders by position, not by name, so the two AddWithValue calls below
        ' must stay in this order.
        Me.sql = "SELECT * FROM tblMan WHERE (Manid <> ?) AND (Zachar = 'נקבה') AND (Bdate < ?) ORDER BY Lname,Fname"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", ManId)
        da.SelectCommand.Parameters.AddWithValue("@Bdate", CDate(frmRashi.lblBdate.Text))
        da.Fill(ds, "MotherName")
        Me.MaxRows = ds.Tables("MotherName").Rows.Count
        Me.incDec = 0
        If Me.MaxRows = 0 Then
            MsgBox("לא ניתן למצוא שמות המתאימים להיות אם" & vbCrLf & "יש להוסיף שם חדש מהמסך הראשי ואז לשייך אותו כאם", MsgBoxStyle.Critical, "שגיאה")
            con.Close()
            ' With no one to choose, the form closes during Load.
            Me.Close()
        Else
            lstMan.Items.Clear()
            For incDec = 0 To Me.MaxRows - 1
                ' Columns are read by position (0 the id, 1 last name, 2 first name), so this
                ' depends on the column order of tblMan behind SELECT *.
                ManIdMother = ds.Tables("MotherName").Rows(incDec).Item(0)
                Lname = ds.Tables("MotherName").Rows(incDec).Item(1)
                Fname = ds.Tables("MotherName").Rows(incDec).Item(2)
                lstMan.Items.Add(New MyList(Lname & " " & Fname, ManIdMother))
            Next
            ' The connection must be closed before SelectedIndex is set, because that raises
            ' SelectedIndexChanged, which calls HaalePratim and opens it again.
            con.Close()
            lstMan.SelectedIndex = 0

        End If


    End Sub

   
    Private Sub lstMan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMan.SelectedIndexChanged
        ' Items are read late bound through mystr and myid, the text and id given to MyList when
        ' the list was filled.
        lblNameToConnect.Text = lstMan.SelectedItem.mystr
        ManIdMother = lstMan.SelectedItem.myid
        HaalePratim()
    End Sub
    Private Sub HaalePratim()
        con.Open()
        ds.Clear()
        Me.sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", ManIdMother)
        da.Fill(ds, "MotherPratim")
        ' Rows(0) expects the id to exist; column 3 goes to lblMin and column 4 holds the birth
        ' date.
        lblMin.Text = ds.Tables("MotherPratim").Rows(0).Item(3)
        lblBdate.Text = Format(ds.Tables("MotherPratim").Rows(0).Item(4), "dd/MM/yyyy")
        ' As yyyyMMdd numbers the dates differ by 10000 a year, so a birthday still to come this
        ' year counts one less: born 31/12/2000, on 01/01/2001 it gives 0.
        lblAge.Text = Int((Format(Today.Date, "yyyyMMdd") - Format(ds.Tables("MotherPratim").Rows(0).Item(4), "yyyyMMdd")) / 10000)
        con.Close()

    End Sub

    Private Sub lblAge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAge.Click

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        'שמירת האם שנבחרה
        con.Open()
        ds.Clear()
        ' The whole table is loaded so the DataTable gets its schema and the command builder can
        ' derive an INSERT from this SELECT; Update then sends only the row added below.
        Me.sql = "SELECT * FROM tblConnections"

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "SaveMotherMan")
        Dim dt As New OleDbCommandBuilder(da)
        Dim dr As DataRow = ds.Tables("SaveMotherMan").NewRow
        ' Columns are set by index 1 to 3, so the person links to the mother as Mother.
        dr(1) = ManId
        dr(2) = "Mother"
        dr(3) = ManIdMother
        ds.Tables("SaveMotherMan").Rows.Add(dr)
        da.Update(ds, "SaveMotherMan")
        ds.Clear()

        'שמירת הבן או הבת של מי שמחובר לאם
        Me.sql = "SELECT * FROM tblConnections"

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "SaveBenMan")
        Dim dtBen As New OleDbCommandBuilder(da)
        Dim drBen As DataRow = ds.Tables("SaveBenMan").NewRow
        drBen(1) = ManIdMother
        ' The child row's type follows frmRashi.lblMin: the male value gives Ben, any other value
        ' Bat.
        If frmRashi.lblMin.Text = "זכר" Then
            drBen(2) = "Ben"
        Else
            drBen(2) = "Bat"
        End If
        drBen(3) = ManId
        ds.Tables("SaveBenMan").Rows.Add(drBen)
        da.Update(ds, "SaveBenMan")
        ds.Clear()

        'הבאת אחים


        Me.sql = "SELECT * FROM tblConnections WHERE (ManId = ?) AND (ManId2 <> ?) AND (ConType <> 'Zug')"

        ' Fetches the mother's other links, leaving out this person and any Zug row, to find her
        ' children who become siblings.
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManId", ManIdMother)
        da.SelectCommand.Parameters.AddWithValue("@ManId2", ManId)
        da.Fill(ds, "SaveBrother")
        Me.MaxRows = ds.Tables("SaveBrother").Rows.Count
        If MaxRows = 0 Then

        Else

            ' MaxRows is counted before the loop, so rows added inside it land after the originals
            ' and are never visited, and the originals keep their indexes.
            For incDec = 0 To Me.MaxRows - 1
                Dim dtSaveBro As New OleDbCommandBuilder(da)
                Dim drsaveBro As DataRow = ds.Tables("SaveBrother").NewRow
                drsaveBro("ManId") = ManId
                If ds.Tables("SaveBrother").Rows(incDec)("ConType") = "Ben" Then
                    drsaveBro("ConType") = "Ach"
                End If
                If ds.Tables("SaveBrother").Rows(incDec)("ConType") = "Bat" Then
                    drsaveBro("ConType") = "Achot"
                End If
                ' A new row's ConType stays DBNull unless the mother's link was Ben or Bat, so
                ' other types are skipped; mother, Ben, 7 becomes person, Ach, 7.
                If IsDBNull(drsaveBro("ConType")) Then Continue For
                Dim ConType As String = drsaveBro("ConType")
                drsaveBro("ManId2") = ds.Tables("SaveBrother").Rows(incDec)("ManId2")

                'בדיקה לפני שמירה לא השתמר הקשר אם כבר יש חבל האחר איתו הוא ירד לאותו המקום
                dsTP.Clear()
                sqlTP = "SELECT * FROM tblConnections WHERE (ManId = ?)" & " AND " & "(ManId2 = ?)" & " AND " & "(ConType = ?)"
                daTP = New OleDbDataAdapter(sqlTP, con)
                daTP.SelectCommand.Parameters.AddWithValue("@ManId", ManId)
                daTP.SelectCommand.Parameters.AddWithValue("@ManId2", ds.Tables("SaveBrother").Rows(incDec)("ManId2"))
                daTP.SelectCommand.Parameters.AddWithValue("@ConType", ConType)
                daTP.Fill(dsTP, "CheckBrother")
                MaxRowsTP = dsTP.Tables("CheckBrother").Rows.Count
                ' A matching row means the pair is already linked, so nothing is written in either
                ' direction.
                If MaxRowsTP = 1 Then

                Else

                    ds.Tables("SaveBrother").Rows.Add(drsaveBro)
                    ' Update inserts only rows in the Added state, so rows filled from the query
                    ' are not written again.
                    da.Update(ds, "SaveBrother")

                    'שמירת האח שלי בכיוון ההפוך
                    Dim dtBack As New OleDbCommandBuilder(da)
                    Dim drBack As DataRow = ds.Tables("SaveBrother").NewRow
                    ' Stored from the sibling back to this person, typed by this person's sex.
                    drBack("ManId") = ds.Tables("SaveBrother").Rows(incDec)("ManId2")
                    drBack("ConType") = IIf(frmRashi.lblMin.Text = "זכר", "Ach", "Achot")
                    drBack("ManId2") = ManId
                    ds.Tables("SaveBrother").Rows.Add(drBack)
                    da.Update(ds, "SaveBrother")

                End If
            Next
        End If


        con.Close()
        Me.Cursor = Cursors.Default
        MsgBox("יצירת קשר אם חדשה נשמרה בהצלחה", MsgBoxStyle.Information, "קשר אם נשמר")


        ' The form closes after any save, so one mother link is saved per opening.
        Me.Close()


    End Sub
End Class
