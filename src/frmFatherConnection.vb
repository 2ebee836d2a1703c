' Lets the user choose a father for the person identified by ManId and saves that link, its
' reverse and any sibling links. On load, a list is filled with candidate men. Choosing an entry
' loads that man's details and age. Saving writes a Father row and a Ben or Bat row, then pairs of
' Ach or Achot rows for the father's other children. All queries share one connection and the
' DataSet ds, which is cleared before each fill, so each method opens and closes the connection
' itself.
Imports System.Data.OleDb
Public Class frmFatherConnection
    ' General Declarations 
    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer
    ''' <summary>
    ''' The duplicate check in btnSave_Click uses this separate DataSet and adapter, so clearing and
    ''' filling it leaves the SaveBrother rows in ds, which that loop is still reading, untouched.
    ''' </summary>
    Dim dsTP As New DataSet
    Dim daTP As New OleDbDataAdapter
    Dim sqlTP As String
    Dim incDecTP As Integer
    Dim MaxRowsTP As Integer
    Private Fname As String
    Private Lname As String
    ''' <summary>
    ''' Set when an entry is chosen in lstMan, then read by HaalePratim for the details query and by
    ''' btnSave_Click as the father's id.
    ''' </summary>
    Private ManIdFather As Integer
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
        ' Candidates exclude the current person, must be male, and must be born before the date
        ' shown on frmRashi, which is passed as a date parameter. With no candidates the form
        ' shows a message and closes.
        sql = "SELECT * FROM tblMan WHERE (Manid <> " & ManId & ") AND (Zachar = 'זכר') AND (Bdate < ?) ORDER BY Lname,Fname"
        da = New OleDbDataAdapter(sql, con)
        ' OleDb binds parameters by position, so this value fills the single ? and the name is
        ' only a label. CDate throws if the label text on frmRashi is not a date.
        da.SelectCommand.Parameters.AddWithValue("Bdate", CDate(frmRashi.lblBdate.Text))
        da.Fill(ds, "FatherName")
        MaxRows = ds.Tables("FatherName").Rows.Count
        incDec = 0
        If MaxRows = 0 Then
            MsgBox("לא ניתן למצוא שמות המתאימים להיות אב" & vbCrLf & "יש להוסיף שם חדש מהמסך הראשי ואז לשייך אותו כאב", MsgBoxStyle.Critical, "שגיאה")
            con.Close()
            Me.Close()
        Else
            lstMan.Items.Clear()
            For incDec = 0 To MaxRows - 1

                ' Columns are read by position from SELECT *, so this relies on tblMan's column
                ' order: 0 is the id, 1 the last name, 2 the first name.
                ManIdFather = ds.Tables("FatherName").Rows(incDec).Item(0)
                Lname = ds.Tables("FatherName").Rows(incDec).Item(1)
                Fname = ds.Tables("FatherName").Rows(incDec).Item(2)

                lstMan.Items.Add(New MyList(Lname + " " + Fname, ManIdFather))
            Next
            con.Close()
            ' Setting the index raises SelectedIndexChanged, which loads the first candidate's
            ' details. The connection is closed just before because HaalePratim opens it again,
            ' and opening an open connection throws.
            lstMan.SelectedIndex = 0
        End If
    End Sub

    Private Sub lstMan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMan.SelectedIndexChanged
        ' SelectedItem is typed Object, so mystr and myid are resolved late against the MyList
        ' entry.
        lblNameToConnect.Text = lstMan.SelectedItem.mystr
        ManIdFather = lstMan.SelectedItem.myid
        HaalePratim()
    End Sub

    Private Sub HaalePratim()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = " & ManIdFather
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "FatherPratim")
        ' Column 3 fills lblMin and column 4 is the birth date used for the date and age labels
        ' below.
        lblMin.Text = ds.Tables("FatherPratim").Rows(0).Item(3)
        lblBdate.Text = Format(ds.Tables("FatherPratim").Rows(0).Item(4), "dd/MM/yyyy")
        ' As yyyyMMdd numbers the dates differ by 10000 a year, so a birthday still to come this
        ' year counts one less: born 31/12/2000, on 01/01/2001 it gives 0.
        lblAge.Text = Int((Format(Today.Date, "yyyyMMdd") - Format(ds.Tables("FatherPratim").Rows(0).Item(4), "yyyyMMdd")) / 10000)
        con.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim ConType As String
        Dim NewRow As DataRow
        Me.Cursor = Cursors.WaitCursor
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblConnections"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "SaveFatherMan")
        ' The command builder derives the INSERT that da.Update needs from the SELECT, so it must
        ' exist before Update runs.
        Dim cb As New OleDbCommandBuilder(da)
        NewRow = ds.Tables("SaveFatherMan").NewRow
        NewRow(1) = ManId
        NewRow(2) = "Father"
        NewRow(3) = ManIdFather
        ds.Tables("SaveFatherMan").Rows.Add(NewRow)
        da.Update(ds, "SaveFatherMan")

        ds.Clear()
        sql = "SELECT * FROM tblConnections"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "SaveBenMan")
        cb = New OleDbCommandBuilder(da)
        NewRow = ds.Tables("SaveBenMan").NewRow
        NewRow(1) = ManIdFather
        ' frmRashi.lblMin holds the current person's sex, which picks the child link type the
        ' father gets.
        If frmRashi.lblMin.Text = "זכר" Then
            NewRow(2) = "Ben"
        Else
            NewRow(2) = "Bat"
        End If

        NewRow(3) = ManId
        ds.Tables("SaveBenMan").Rows.Add(NewRow)
        da.Update(ds, "SaveBenMan")


        ds.Clear()
        ' Fetches the father's other links, leaving out this person and Zug rows. Among these,
        ' only the Ben and Bat rows name siblings.
        sql = "SELECT * FROM tblConnections WHERE (ManId = " & ManIdFather & ") AND (ManId2 <> " & ManId & ") AND (ConType <> 'Zug')"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "SaveBrother")
        MaxRows = ds.Tables("SaveBrother").Rows.Count
        If MaxRows = 0 Then ' אם אין אחים ואחיות
        Else
            Dim n As Integer = 0
            For n = 0 To MaxRows - 1
                cb = New OleDbCommandBuilder(da)
                NewRow = ds.Tables("SaveBrother").NewRow
                NewRow("ManId") = ManId

                ' The sibling's own sex sets the link from this person. A father row "Ben" to
                ' person 7 gives a row ManId to 7 of type "Ach".
                If ds.Tables("SaveBrother").Rows(n).Item("ConType") = "Ben" Then
                    NewRow("ConType") = "Ach"
                End If
                If ds.Tables("SaveBrother").Rows(n).Item("ConType") = "Bat" Then
                    NewRow("ConType") = "Achot"
                End If
                ' Any other link type leaves ConType null, so that row is skipped.
                If IsDBNull(NewRow("ConType")) Then Continue For
                ConType = NewRow("ConType")

                NewRow("ManId2") = ds.Tables("SaveBrother").Rows(n).Item("ManId2")

                dsTP.Clear()
                sqlTP = "SELECT * FROM tblConnections WHERE (ManId = " & ManId & ") AND " & _
                    "(ManId2 = " & ds.Tables("SaveBrother").Rows(n).Item("ManId2") & ") AND " & _
                    "(ConType = '" & ConType & "')"
                daTP = New OleDbDataAdapter(sqlTP, con)
                daTP.Fill(dsTP, "CheckBrother")
                MaxRowsTP = dsTP.Tables("CheckBrother").Rows.Count

                ' Only exactly one existing row counts as already linked. Any other count adds the
                ' pair.
                If MaxRowsTP = 1 Then ' Does a record already exist in tblConnections
                    ' do nothing
                Else
                    ' add new record to tblConnections
                    ds.Tables("SaveBrother").Rows.Add(NewRow)
                    da.Update(ds, "SaveBrother")
                    cb = New OleDbCommandBuilder(da)
                    NewRow = ds.Tables("SaveBrother").NewRow
                    NewRow("ManId") = ds.Tables("SaveBrother").Rows(n).Item("ManId2")
                    ' The sibling's link follows this person's sex, as the Ben or Bat link above does.
                    NewRow("ConType") = IIf(frmRashi.lblMin.Text = "זכר", "Ach", "Achot")
                    NewRow("ManId2") = ManId

                    ds.Tables("SaveBrother").Rows.Add(NewRow)
                    da.Update(ds, "SaveBrother")
                End If
            Next
        End If
        con.Close()

        Me.Cursor = Cursors.Default
        MsgBox("יצירת קשר אב חדשה נשמרה בהצלחה", MsgBoxStyle.Information, "קשר אב נשמר")
        Me.Close()
    End Sub
End Class
