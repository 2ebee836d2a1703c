' Lets the user pick a partner for the person whose id is in the module-level ManId, and records
' the pair in both directions. Loading fills lstMan from tblMan, selecting an entry shows that
' person's details, and btnSave adds two rows to tblConnections. All methods share one connection
' and one DataSet: each opens con, clears ds, queries, and closes con before returning.
Imports System.Data.OleDb
Public Class frmZugConnection

    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer
    Dim Fname, Lname As String
    ''' <summary>
    ''' Id of the selected candidate; btnSave stores it, so it must be set by a selection before
    ''' saving.
    ''' </summary>
    Dim ManIdZug As Integer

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
        ' The candidates are everyone except ManId whose Zachar holds the other of the two values
        ' from the one shown in frmRashi.lblMin.
        If frmRashi.lblMin.Text = "זכר" Then
            sql = "SELECT * FROM tblMan WHERE (Manid <> " & ManId & ") AND (Zachar = 'נקבה') ORDER BY Lname,Fname"
        Else
            sql = "SELECT * FROM tblMan WHERE (Manid <> " & ManId & ") AND (Zachar = 'זכר') ORDER BY Lname,Fname"
        End If
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "ZugName")
        MaxRows = ds.Tables("ZugName").Rows.Count
        incDec = 0
        ' With no candidates the form shows a message and closes instead of showing an empty list.
        If MaxRows = 0 Then
            MsgBox("לא ניתן למצוא שמות המתאימים להיות בן/בת זוג" & vbNewLine & "יש להוסיף שם חדש מהמסך הראשי ואז לשייך אותו כבן/בת זוג", MsgBoxStyle.Critical, "שגיאה")
            con.Close()
            Me.Close()
        Else
            lstMan.Items.Clear()
            For A As Integer = 0 To MaxRows - 1
                ' Columns are read by position: the id, then the two name parts, which are shown
                ' as "Lname Fname".
                ManIdZug = ds.Tables("ZugName").Rows(A).Item(0)
                Lname = ds.Tables("ZugName").Rows(A).Item(1)
                Fname = ds.Tables("ZugName").Rows(A).Item(2)
                lstMan.Items.Add(New MyList((Lname & " " & Fname), ManIdZug))
            Next A
            con.Close()
            ' Setting the index raises SelectedIndexChanged, which runs HaalePratim and opens con
            ' again, so con must already be closed here.
            lstMan.SelectedIndex = 0
        End If
    End Sub

    Private Sub lstMan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMan.SelectedIndexChanged
        ' SelectedItem is typed Object, so mystr and myid resolve by late binding against MyList's
        ' fields.
        lblNameToConnect.Text = lstMan.SelectedItem.mystr
        ManIdZug = lstMan.SelectedItem.myid
        HaalePratim()
    End Sub
    Private Sub HaalePratim()
        con.Open()
        ds.Clear()
        ' The id comes from a list built from tblMan, so Rows(0) exists unless the row was removed
        ' in the meantime.
        sql = "SELECT * FROM tblMan WHERE ManId = " & ManIdZug
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "zugPratim")
        lblMin.Text = ds.Tables("zugPratim").Rows(0).Item(3)
        lblBdate.Text = Format(ds.Tables("zugPratim").Rows(0).Item(4), "dd/MM/yyyy")
        ' As yyyyMMdd numbers the dates differ by 10000 a year, so a birthday still to come this
        ' year counts one less: born 31/12/2000, on 01/01/2001 it gives 0.
        lblAge.Text = Int((Format(Today.Date, "yyyyMMdd") - Format(ds.Tables("zugPratim").Rows(0).Item(4), "yyyyMMdd")) / 10000)
        con.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblConnections"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "SaveZugMan")
        ' The builder derives an INSERT from the SELECT, which da.Update runs for the single added
        ' row.
        Dim cb As New OleDbCommandBuilder(da)
        Dim NR As DataRow
        NR = ds.Tables("SaveZugMan").NewRow()
        NR(1) = Variables.ManId
        NR(2) = "Zug"
        NR(3) = ManIdZug
        ds.Tables("SaveZugMan").Rows.Add(NR)
        da.Update(ds, "SaveZugMan")
        con.Close()

        ' The same link is written again with the two ids swapped, so it can be found starting
        ' from either person.
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblConnections"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "SaveZugOnMan")
        Dim cb1 As New OleDbCommandBuilder(da)
        Dim NR1 As DataRow
        NR1 = ds.Tables("SaveZugOnMan").NewRow()
        NR1(1) = ManIdZug
        NR1(2) = "Zug"
        NR1(3) = Variables.ManId
        ds.Tables("SaveZugOnMan").Rows.Add(NR1)
        da.Update(ds, "SaveZugOnMan")
        con.Close()
        Me.Cursor = Cursors.Default
        MsgBox("יצירת קשר בן/בת זוג חדשה נשמרה בהצלחה", MsgBoxStyle.Information, "קשר בן/בת זוג נשמר")
        Me.Close()
    End Sub
End Class
