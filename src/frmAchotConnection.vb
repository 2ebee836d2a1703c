' Lets the user pick a woman from tblMan and save her as a sister of the record ManId, writing a
' tblConnections row in each direction. On load the list holds women other than ManId who have no
' tblConnections row from ManId to them. Picking one shows her details and age, and saving inserts
' both rows. Every query shares one OleDb connection, and the lookups that use ds clear it before
' filling.
Imports System.Data.OleDb

Public Class frmAchotConnection
    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer
    Dim Fname As String
    Dim Lname As String
    Dim ManIdAchot As Integer

    Dim dsKK As New DataSet
    Dim daKK As New OleDbDataAdapter
    Dim sqlKK As String
    Dim incDecKK As Integer
    Dim MaxRowsKK As Integer

    ''' <summary>
    ''' Set to 1 by BdokKesherKayam when a link already exists; 0 means the woman can be listed.
    ''' </summary>
    Dim KesherKayamIndex As Byte

    Private Sub btnBitul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBitul.Click
        MsgBox("לא בוצעה אף פעולה", vbInformation + vbMsgBoxRtlReading, "ביטול פעולת שמירה")
        Me.Close()
    End Sub

    Private Sub frmConnection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.con.ConnectionString = Variables.DbProvider + Variables.DbSource
        ' מילוי הרשימה בבני
        HaaleShemotLalist()
    End Sub

    Private Sub HaaleShemotLalist()
        Me.con.Open()
        Me.ds.Clear()


        Me.sql = "SELECT * FROM tblMan WHERE (Manid <> ?) AND (Zachar = 'נקבה') ORDER BY Lname,Fname"
        da = New OleDb.OleDbDataAdapter(Me.sql, con)
        ' OleDb parameters are bound by position, so the order of AddWithValue calls must match
        ' the order of the question marks.
        Me.da.SelectCommand.Parameters.AddWithValue("Manid", ManId)
        Me.da.Fill(ds, "AchotName")

        Me.MaxRows = Me.ds.Tables("AchotName").Rows.Count
        incDec = 0
        ' With no candidate rows the connection is closed and the form shuts before the list is
        ' touched.
        If MaxRows = 0 Then
            MsgBox("לא ניתן למצוא שמות המתאימים להיות אחות" & vbCrLf & "יש להוסיף שם חדש מהמסך הראשי ואז לשייך אותו כאחות", MsgBoxStyle.Critical, "שגיאה")
            Me.con.Close()
            Me.Close()
            Exit Sub
        End If

        lstMan.Items.Clear()
        For i As Integer = 0 To Me.MaxRows - 1

            ' Columns are read by position: 0 is the id, 1 the last name and 2 the first name.
            Me.ManIdAchot = ds.Tables("AchotName").Rows(i).Item(0)
            Me.Lname = ds.Tables("AchotName").Rows(i).Item(1)
            Me.Fname = ds.Tables("AchotName").Rows(i).Item(2)

            ' Reset on each row because BdokKesherKayam only ever sets the flag to 1, so a flag
            ' left at 1 would hide every later woman.
            KesherKayamIndex = 0
            BdokKesherKayam()

            ' Only the ManId to ManIdAchot direction is checked before a woman is listed.
            If KesherKayamIndex = 0 Then
                Me.lstMan.Items.Add(New MyList(Me.Lname & " " & Me.Fname, ManIdAchot))
            End If

        Next
        Me.con.Close()

        ' If every candidate was filtered out, the list is empty and setting index 0 raises an
        ' error that lands on L0. Selecting the first item also fires lstMan_SelectedIndexChanged,
        ' so her details load at once.
        On Error GoTo L0
        Me.lstMan.SelectedIndex = 0
        Exit Sub
L0:
        MsgBox("לא ניתן למצוא שמות המתאימים להיות אחות" & vbCrLf & "יש להוסיף שם חדש מהמסך הראשי ואז לשייך אותו כאחות", MsgBoxStyle.Critical, "שגיאה")
        Me.Close()

    End Sub

    Private Sub BdokKesherKayam()
        Me.dsKK.Clear()


        Me.sqlKK = "SELECT * FROM tblConnections WHERE (ManId = ?) AND (ManId2 = ?)"
        Me.daKK = New OleDb.OleDbDataAdapter(Me.sqlKK, con)
        Me.daKK.SelectCommand.Parameters.AddWithValue("ManId", ManId)
        Me.daKK.SelectCommand.Parameters.AddWithValue("ManId2", Me.ManIdAchot)
        Me.daKK.Fill(dsKK, "KesherKayam")

        ' Any matching row, even more than one, marks the link as existing.
        Me.MaxRowsKK = Me.dsKK.Tables("KesherKayam").Rows.Count
        incDecKK = 0

        If MaxRowsKK > 0 Then
            Me.KesherKayamIndex = 1
        End If

        Me.con.Close()

    End Sub

    Private Sub lstMan_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstMan.SelectedIndexChanged
        ' SelectedItem is late-bound here, so mystr and myid are resolved at run time on the
        ' MyList item.
        lblNameToConnect.Text = lstMan.SelectedItem.mystr
        Me.ManIdAchot = lstMan.SelectedItem.myid

        Me.HaalePratim()
    End Sub

    Private Sub HaalePratim()
        Me.con.Open()
        Me.ds.Clear()

        Me.sql = "SELECT * FROM tblMan WHERE ManId = ?"
        da = New OleDb.OleDbDataAdapter(Me.sql, con)
        Me.da.SelectCommand.Parameters.AddWithValue("ManId", Me.ManIdAchot)
        Me.da.Fill(ds, "AchotPratim")

        ' Column 3 is shown as is and column 4 is taken as the birth date.
        lblMin.Text = Me.ds.Tables("AchotPratim").Rows(0).Item(3)

        lblBdate.Text = Format(Me.ds.Tables("AchotPratim").Rows(0).Item(4), "dd/MM/yyyy")
        ' As yyyyMMdd numbers the dates differ by 10000 a year, so a birthday still to come this
        ' year counts one less: born 31/12/2000, on 01/01/2001 it gives 0.
        lblAge.Text = Int((Format(Today.Date, "yyyyMMdd") - Format(Me.ds.Tables("AchotPratim").Rows(0).Item(4), "yyyyMMdd")) / 10000)

        Me.con.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor

        Me.con.Open()
        Me.ds.Clear()
        Me.sql = "SELECT * FROM tblConnections"
        da = New OleDb.OleDbDataAdapter(Me.sql, con)
        Me.da.Fill(ds, "SaveAchotMan")
        ' The command builder derives the InsertCommand that Update needs from the SELECT on
        ' tblConnections. Column 0 is left unset for the new row.
        Dim cb As New OleDbCommandBuilder(Me.da)
        Dim nrow As DataRow

        nrow = ds.Tables("SaveAchotMan").NewRow
        nrow(1) = ManId
        nrow(2) = "Achot"

        nrow(3) = Me.ManIdAchot
        Me.ds.Tables("SaveAchotMan").Rows.Add(nrow)
        Me.da.Update(ds, "SaveAchotMan")
        Me.con.Close()

        ' The reverse row needs a fresh adapter and a fresh builder because da is replaced; the
        ' type of this row depends on the text of frmRashi.lblMin.
        Me.con.Open()
        Me.ds.Clear()
        Me.sql = "SELECT * FROM tblConnections"
        da = New OleDb.OleDbDataAdapter(Me.sql, con)
        Me.da.Fill(ds, "SaveAchotMan")
        cb = New OleDbCommandBuilder(Me.da)

        nrow = ds.Tables("SaveAchotMan").NewRow
        nrow(1) = Me.ManIdAchot
        If frmRashi.lblMin.Text = "זכר" Then
            nrow(2) = "Ach"
        Else
            nrow(2) = "Achot"
        End If
        nrow(3) = ManId

        Me.ds.Tables("SaveAchotMan").Rows.Add(nrow)
        Me.da.Update(ds, "SaveAchotMan")
        Me.con.Close()

        Me.Cursor = Cursors.Default

        MsgBox("יצירת קשר אחות חדשה נשמרה בהצלחה", MsgBoxStyle.Information, "קשר אחות נשמר")
        Me.Close()
    End Sub

End Class
