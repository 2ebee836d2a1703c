''' <summary>
''' Runs the program in the test's process as My.Application does (frmRashi's default instance as
''' the main window), on a fresh database in the folder it runs from.
''' </summary>
Module Program
    Public ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly DbFile As String = IO.Path.Combine(Folder, "ShorashimV2.mdb")

    ''' <summary>Deletes the database, so that the Jet stand-in makes it again from its script.</summary>
    Sub Fresh()
        Shorashim.My.MyProject.Forms.frmRashi = Nothing
        IO.File.Delete(DbFile)
    End Sub

    ''' <summary>Adds a person with the program's eleven picture rows, as frmManNew saves one.</summary>
    Function AddPerson(lname As String, fname As String, zachar As String, bdate As String) As Integer
        If Not IO.File.Exists(DbFile) Then Sql(IO.File.ReadAllText(IO.Path.Combine(Folder, "ShorashimV2.sql")))
        Sql("INSERT INTO tblMan (Lname, Fname, Zachar, Bdate, History, SadeText1, SadeText2) VALUES ('" & lname & "', '" & fname & "', '" & zachar & "', '" & bdate & " 00:00:00', 'אין פרטים', '', '')")
        Dim id = CInt(Sql("SELECT MAX(ManId) FROM tblMan").Rows(0)(0))
        For n = 0 To 10
            Sql("INSERT INTO tblPics (ManId, PicType, PicNum, PicName, PicDescribe) VALUES (" & id & ", '" & If(n = 0, "Main", "SubMain") & "', " & n & ", 'NoPic.jpg', '')")
        Next
        Return id
    End Function

    ''' <summary>Runs SQL on the program's database and returns what it reads.</summary>
    Function Sql(text As String) As DataTable
        Dim table As New DataTable
        Using db As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & DbFile)
            Using adapter As New Mono.Data.Sqlite.SqliteDataAdapter(text, db)
                adapter.Fill(table)
            End Using
        End Using
        Return table
    End Function

    ''' <summary>Opens the main window, frmRashi's default instance, as the program starts it.</summary>
    Function Start() As Shorashim.frmRashi
        Dim main = Shorashim.My.MyProject.Forms.frmRashi
        main.Show()
        Application.DoEvents()
        Return main
    End Function
End Module

''' <summary>
''' Acts as the user on the windows that open while the program waits in ShowDialog or MsgBox:
''' each step acts on the next modal window that opens. A step is the text of the button to press
''' on a message box, or an action on a dialog (User.Dialog).
''' </summary>
Class User
    Implements IDisposable
    Private ReadOnly steps As New Queue(Of Object)
    Private ReadOnly seen As New List(Of Form)
    Private WithEvents clock As New Timer With {.Interval = 50, .Enabled = True}
    ''' <summary>The text of each message box, in the order they opened.</summary>
    Public ReadOnly Messages As New List(Of String)

    Sub New(ParamArray steps() As Object)
        For Each s In steps
            Me.steps.Enqueue(s)
        Next
    End Sub

    ''' <summary>A step that acts on a dialog of type T.</summary>
    Shared Function Dialog(Of T As Form)(act As Action(Of T)) As Object
        Return New Action(Of Form)(Sub(window) act(CType(window, T)))
    End Function

    ''' <summary>The steps that no window came for.</summary>
    ReadOnly Property Left As Integer
        Get
            Return steps.Count
        End Get
    End Property

    Private Sub clock_Tick(sender As Object, e As EventArgs) Handles clock.Tick
        For Each window In Application.OpenForms.Cast(Of Form).ToArray()
            If steps.Count = 0 Then Return
            If Not window.Modal OrElse Not window.Visible OrElse seen.Contains(window) Then Continue For
            seen.Add(window)
            Dim stepNow = steps.Dequeue()
            ' The step runs after this tick returns: the timer does not tick while a tick runs,
            ' and the step may open the next window.
            window.BeginInvoke(New Action(
                Sub()
                    If TypeOf stepNow Is String Then
                        Messages.Add(CStr(window.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(window)))
                        window.Controls.OfType(Of Button).First(Function(b) b.Text = CStr(stepNow)).PerformClick()
                    Else
                        CType(stepNow, Action(Of Form))(window)
                    End If
                End Sub))
        Next
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        clock.Dispose()
    End Sub
End Class
