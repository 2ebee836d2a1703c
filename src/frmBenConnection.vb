' Lets the user pick a son for the person identified by Variables.ManId and saves the resulting
' links in tblConnections. On load, HaaleShemotLalist fills lstMan with males born after that
' person. It drops anyone who already has a parent of that person's sex, or who is already linked
' from that person; the two check methods report through Byte flags that the caller resets before
' each call. Choosing a list entry stores its id in ManIdBen and shows the candidate's details.
' Saving writes the parent-child pair and then sibling links to the person's other sons and
' daughters.
Imports System.Data.OleDb

Public Class frmBenConnection

    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer
    Dim Fname As String
    Dim Lname As String
    ''' <summary>
    ''' ManIdBen is reused: the load loop overwrites it with each candidate for the two checks, then
    ''' list selection sets it to the chosen son, which HaalePratim and btnSave read.
    ''' </summary>
    Dim ManIdBen As Integer

    'kk stands to tblConnections
    Dim dsKK As New DataSet
    Dim daKK As New OleDbDataAdapter
    Dim sqlKK As String
    Dim incDecKK As Integer
    Dim MaxRowsKK As Integer
    ''' <summary>
    ''' These flags are set to 1 by the check methods when their query finds a row and are never set
    ''' back to 0 there, so the caller must reset them before each call.
    ''' </summary>
    Dim KesherKayamIndex As Byte
    Dim BenYeshAbbaKvar As Byte

    ''' <summary>
    ''' Cancel only closes the form; nothing has been written to the database at this point.
    ''' </summary>
    Private Sub btnBitul_Click(sender As Object, e As EventArgs) Handles btnBitul.Click
        MsgBox("לא בוצעה אף פעולה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "ביטול פעולת שמירה")
        Me.Close()
    End Sub

    Private Sub HaaleShemotLalist()
        con.Open()
        ds.Clear()
        ' Candidates exclude the current person and must be born strictly after the birth date
        ' shown on frmRashi.
        sql = "SELECT * FROM tblMan WHERE (Manid <> ?) AND (Zachar = 'זכר') AND (Bdate > ?) ORDER BY Lname,Fname"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", Variables.ManId)
        da.SelectCommand.Parameters.AddWithValue("Bdate", CDate(frmRashi.lblBdate.Text))
        da.Fill(ds, "BenName")
        MaxRows = ds.Tables("BenName").Rows.Count
        incDec = 0
        If MaxRows = 0 Then
            MsgBox("לא ניתן למצוא שמות המתאימים להיות בן" & vbNewLine & "יש להוסיף שם חדש מהמסך הראשי ואז לשייך אותו כבן", MsgBoxStyle.Critical, "שגיאה")
            con.Close()
            Me.Close()
        Else
            lstMan.Items.Clear()
            For i = 0 To MaxRows - 1
                ' Columns are read by position: 0 is the id, 1 the last name, 2 the first name.
                ManIdBen = ds.Tables("BenName").Rows(i).Item(0)
                Lname = ds.Tables("BenName").Rows(i).Item(1)
                Fname = ds.Tables("BenName").Rows(i).Item(2)

                'check if ben vangespill yesh le aba ahar
                BenYeshAbbaKvar = 0
                ' Fill opens a closed connection itself and closes it again, so the later helper
                ' queries still run after the first helper calls con.Close.
                BdokEimYeshLoAbbaKvar()
                ' A candidate who already has a parent of this person's sex is skipped; otherwise
                ' a candidate already linked from this person is skipped too.
                If BenYeshAbbaKvar = 1 Then
                Else
                    'bodekeim ham kvar yesh kesher
                    KesherKayamIndex = 0
                    BdokKesherKayam()
                    If KesherKayamIndex = 0 Then
                        lstMan.Items.Add(New MyList(Lname & " " & Fname, ManIdBen))
                    End If
                End If
            Next
            ' The connection must be closed before SelectedIndex is set, because that raises
            ' SelectedIndexChanged and HaalePratim calls con.Open.
            con.Close()
            If lstMan.Items.Count > 0 Then
                lstMan.SelectedIndex = 0
            Else
                ' Reached when the query returned rows but every candidate was filtered out by the
                ' two checks.
                MsgBox("לא ניתן למצוא שמות המתאימים להיות בן" & vbNewLine & "יש להוסיף שם חדש מהמסך הראשי ואז לשייך אותו כבן", MsgBoxStyle.Critical, "שגיאה")
                Me.Close()
            End If
        End If
    End Sub

    Private Sub BdokEimYeshLoAbbaKvar()
        dsKK.Clear()
        ' The parent type to look for follows the current person's sex: 'Father' when frmRashi
        ' shows the male value, otherwise 'Mother'.
        If frmRashi.lblMin.Text = "זכר" Then
            sqlKK = "SELECT * FROM tblConnections WHERE (ManId = ?) AND (ConType = 'Father')"
        Else
            sqlKK = "SELECT * FROM tblConnections WHERE (ManId = ?) AND (ConType = 'Mother')"
        End If
        daKK = New OleDbDataAdapter(sqlKK, con)
        daKK.SelectCommand.Parameters.AddWithValue("ManId", ManIdBen)
        daKK.Fill(dsKK, "YeshAbbaKvar")
        MaxRowsKK = dsKK.Tables("YeshAbbaKvar").Rows.Count
        incDecKK = 0
        If MaxRowsKK > 0 Then
            BenYeshAbbaKvar = 1
        End If
        con.Close()
    End Sub

    Private Sub BdokKesherKayam()
        dsKK.Clear()
        ' Only the direction from the current person to the candidate is checked; a row stored the
        ' other way round does not hide the candidate.
        sqlKK = "SELECT * FROM tblConnections WHERE (ManId = ?) AND (ManId2 = ?)"
        daKK = New OleDbDataAdapter(sqlKK, con)
        daKK.SelectCommand.Parameters.AddWithValue("ManId", Variables.ManId)
        daKK.SelectCommand.Parameters.AddWithValue("ManId2", ManIdBen)
        daKK.Fill(dsKK, "KesherKayam")
        MaxRowsKK = dsKK.Tables("KesherKayam").Rows.Count
        incDecKK = 0
        If MaxRowsKK > 0 Then
            KesherKayamIndex = 1
        End If
        con.Close()
    End Sub

    Private Sub lstMan_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstMan.SelectedIndexChanged
        ' SelectedItem is late-bound here; each item is the MyList built from "Lname Fname" and
        ' the candidate id.
        lblNameToConnect.Text = lstMan.SelectedItem.mystr
        ManIdBen = lstMan.SelectedItem.myid
        HaalePratim()
    End Sub

    Private Sub frmBenConnection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con.ConnectionString = Variables.DbProvider & Variables.DbSource
        HaaleShemotLalist()
    End Sub

    Private Sub HaalePratim()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", ManIdBen)
        da.Fill(ds, "BenPratim")
        lblMin.Text = ds.Tables("BenPratim").Rows(0).Item(3)
        lblBdate.Text = Format(ds.Tables("BenPratim").Rows(0).Item(4), "dd/MM/yyyy")
        ' As yyyyMMdd numbers the dates differ by 10000 a year, so a birthday still to come this
        ' year counts one less: born 31/12/2000, on 01/01/2001 it gives 0.
        lblAge.Text = Int((Format(Today.Date, "yyyyMMdd") - Format(ds.Tables("BenPratim").Rows(0).Item(4), "yyyyMMdd")) / 10000)
        con.Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor()
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblConnections"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "SaveBenMan")
        ' The command builder derives the INSERT from the single-table SELECT, and Update sends
        ' only rows in the Added state, so the filled rows are not written again.
        Dim cb As New OleDbCommandBuilder(da)
        Dim newRow As DataRow = ds.Tables("SaveBenMan").NewRow()
        ' Columns 1 to 3 hold the owner id, the connection type and the other person's id; this
        ' row records the son from the parent's side.
        newRow.Item(1) = Variables.ManId
        newRow.Item(2) = "Ben"
        newRow.Item(3) = ManIdBen
        ds.Tables("SaveBenMan").Rows.Add(newRow)
        da.Update(ds, "SaveBenMan")

        'bonim kesher leacov shekibel
        ds.Clear()
        sql = "SELECT * FROM tblConnections"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "SaveBenMan")
        cb = New OleDbCommandBuilder(da)
        newRow = ds.Tables("SaveBenMan").NewRow()
        newRow.Item(1) = ManIdBen
        If frmRashi.lblMin.Text = "זכר" Then
            newRow.Item(2) = "Father"
        Else
            newRow.Item(2) = "Mother"
        End If
        newRow.Item(3) = Variables.ManId
        ds.Tables("SaveBenMan").Rows.Add(newRow)
        da.Update(ds, "SaveBenMan")

        'add brothers
        ds.Clear()
        ' Picks the person's existing links except the new son's row written above and 'Zug' rows.
        ' Example: rows (cur, Ben, 5), (cur, Bat, 7), (cur, Father, 2) with new son 12 give (12,
        ' Ach, 5), (5, Ach, 12), (12, Achot, 7), (7, Ach, 12); the Father row adds nothing.
        sql = "SELECT * FROM tblConnections WHERE (ManId = ?) AND (ManId2 <> ?) AND (ConType <> 'Zug')"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("ManId", Variables.ManId)
        da.SelectCommand.Parameters.AddWithValue("ManId2", ManIdBen)
        da.Fill(ds, "SaveBrother")
        MaxRows = ds.Tables("SaveBrother").Rows.Count
        If MaxRows = 0 Then
        Else
            Dim n As Integer = 0
            ' MaxRows is read before the loop, so rows appended inside it are never visited, and
            ' Rows(n) still reaches the original rows because Add appends at the end.
            For n = 0 To MaxRows - 1

                'new connection with current brother
                'handle for new connection with current brother
                cb = New OleDbCommandBuilder(da)
                newRow = ds.Tables("SaveBrother").NewRow()
                newRow.Item("ManId") = ManIdBen
                If ds.Tables("SaveBrother").Rows(n).Item("ConType") = "Ben" Then
                    newRow.Item("ConType") = "Ach"
                End If
                If ds.Tables("SaveBrother").Rows(n).Item("ConType") = "Bat" Then
                    newRow.Item("ConType") = "Achot"
                End If
                ' A row whose type is neither 'Ben' nor 'Bat' leaves ConType as DBNull, and the
                ' new row, never added to the table, is simply dropped.
                If IsDBNull(newRow.Item("ConType")) Then Continue For

                newRow.Item("ManId2") = ds.Tables("SaveBrother").Rows(n).Item("ManId2")
                ds.Tables("SaveBrother").Rows.Add(newRow)
                ' Update accepts the changes it writes, so each call inserts just the row added
                ' since the previous one.
                da.Update(ds, "SaveBrother")
                'handle for brother's connection with new connection
                cb = New OleDbCommandBuilder(da)
                newRow = ds.Tables("SaveBrother").NewRow()
                newRow.Item("ManId") = ds.Tables("SaveBrother").Rows(n).Item("ManId2")
                ' The new son is a brother to each of them.
                newRow.Item("ConType") = "Ach"
                newRow.Item("ManId2") = ManIdBen
                ds.Tables("SaveBrother").Rows.Add(newRow)
                da.Update(ds, "SaveBrother")
            Next
        End If

        con.Close()
        Me.Cursor = Cursors.Default()
        MsgBox("יצירת קשר בן חדשה נשמרה בהצלחה", MsgBoxStyle.Information, "קשר בן נשמר")
        Me.Close()
    End Sub
End Class
