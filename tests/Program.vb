''' <summary>
''' Runs the program in the test's process as My.Application does (frmRashi's default instance as
''' the main window), on a fresh database in the folder it runs from.
''' </summary>
Module Program
    Public ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly DbFile As String = IO.Path.Combine(Folder, "ShorashimV2.mdb")

    ''' <summary>Deletes the database, so that the Jet stand-in makes it again from its script.</summary>
    Sub Fresh()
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

    ''' <summary>The links in tblConnections, in the order they were written: ManId ConType ManId2.</summary>
    Function Links() As String
        Return String.Join(", ", Sql("SELECT * FROM tblConnections ORDER BY ConId").Rows.Cast(Of DataRow).Select(Function(r) r("ManId") & " " & r("ConType") & " " & r("ManId2")))
    End Function

    ''' <summary>Clicks a person's row in the list, by first name.</summary>
    Sub Choose(main As Shorashim.frmRashi, fname As String)
        main.dtgManuyList.CurrentCell = main.dtgManuyList.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Fname").Value) = fname).Cells(2)
    End Sub

    ''' <summary>A click on a picture or on a link label's link, as the user's mouse gives it.</summary>
    Sub Click(target As Control)
        If TypeOf target Is LinkLabel Then
            GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {New LinkLabelLinkClickedEventArgs(CType(target, LinkLabel).Links(0))})
        Else
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
        End If
    End Sub

    ''' <summary>
    ''' What the program hands to the desktop's opener while it acts: the opener is the tests'
    ''' xdg-open, put first on the PATH, which writes down what it is asked to open.
    ''' </summary>
    Function Opened(act As Action) As String
        Dim log = IO.Path.Combine(Folder, "opened.txt")
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(Folder) Then Environment.SetEnvironmentVariable("PATH", Folder & ":" & Environment.GetEnvironmentVariable("PATH"))
        IO.File.Delete(log)
        act()
        For wait = 1 To 100
            If IO.File.Exists(log) Then Return IO.File.ReadAllText(log).Trim()
            Threading.Thread.Sleep(50)
        Next
        Return ""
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
''' A test of the program: when it ends, the program's forms of its thread are disposed, so that
''' none is left for a finalizer, and the next test starts with new ones.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    ''' <summary>
    ''' Mono 6.8 can hang the test runner as it unloads the tests' domain: the abort of the timer
    ''' thread can land in its sort of the timers added since it last ran, the sort then fails as
    ''' an unhandled exception, and the runner's exit waits for the unload. A timer due at once
    ''' makes that thread sort while the domain still runs.
    ''' </summary>
    Shared Sub New()
        AddHandler AppDomain.CurrentDomain.DomainUnload,
            Sub()
                Dim fired As New Threading.ManualResetEvent(False)
                Dim wake As New Threading.Timer(Sub(state) fired.Set(), Nothing, 0, Threading.Timeout.Infinite)
                fired.WaitOne(1000)
                Threading.Thread.Sleep(100)
                GC.KeepAlive(wake) ' not disposed: its removal would ask for another sort
            End Sub
    End Sub

    Overridable Sub Dispose() Implements IDisposable.Dispose
        Dim forms = Shorashim.My.MyProject.Forms
        For Each form In forms.GetType().GetProperties()
            form.SetValue(forms, Nothing)
        Next
    End Sub
End Class

''' <summary>
''' Acts as the user on the windows that open while the program waits in ShowDialog or MsgBox:
''' each step acts on the next window of its kind. A step is the text of the button to press on
''' a message box, or an action on a dialog (User.Dialog).
''' </summary>
Class User
    Implements IDisposable
    Private Shared ReadOnly MessageBoxForm As Type = GetType(MessageBox).GetNestedType("MessageBoxForm", Reflection.BindingFlags.NonPublic)
    Private ReadOnly steps As New Queue(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly seen As New List(Of Form)
    Private fault As Exception
    Private WithEvents clock As New Timer With {.Interval = 50, .Enabled = True}
    ''' <summary>The text of each message box answered, in order.</summary>
    Public ReadOnly Messages As New List(Of String)

    Sub New(ParamArray steps() As Object)
        For Each s In steps
            If TypeOf s Is String Then s = Answer(CStr(s))
            Me.steps.Enqueue(CType(s, KeyValuePair(Of Type, Action(Of Form))))
        Next
    End Sub

    ''' <summary>A step that acts on a dialog of type T.</summary>
    Shared Function Dialog(Of T As Form)(act As Action(Of T)) As Object
        Return New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(window) act(CType(window, T)))
    End Function

    Private Function Answer(button As String) As KeyValuePair(Of Type, Action(Of Form))
        Return New KeyValuePair(Of Type, Action(Of Form))(MessageBoxForm,
            Sub(box)
                Messages.Add(CStr(MessageBoxForm.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                box.Controls.OfType(Of Button).First(Function(b) b.Text = button).PerformClick()
            End Sub)
    End Function

    ''' <summary>A step that picks a file in an open-file dialog: its name typed, then Open.</summary>
    Shared Function File(path As String) As Object
        Return Dialog(Of Form)(
            Sub(picker)
                Settle()
                picker.Controls.OfType(Of ComboBox).Single(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                picker.Controls.OfType(Of Button).Single(Function(b) b.Text = "Open").PerformClick()
            End Sub)
    End Function

    ''' <summary>A step that presses a button of a dialog by its text.</summary>
    Shared Function Press(button As String) As Object
        Return Dialog(Of Form)(
            Sub(window)
                Settle()
                window.Controls.OfType(Of Button).Single(Function(b) b.Text = button).PerformClick()
            End Sub)
    End Function

    ''' <summary>
    ''' Lets a dialog finish what it does on opening, as a user's look at it does: Mono's file
    ''' dialog draws its pictures' thumbnails from a thread, and closing it before they are drawn
    ''' can hang it.
    ''' </summary>
    Private Shared Sub Settle()
        Dim watch = Stopwatch.StartNew()
        Do While watch.ElapsedMilliseconds < 500
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>The steps that no window came for.</summary>
    ReadOnly Property Left As Integer
        Get
            Return steps.Count
        End Get
    End Property

    Private Sub clock_Tick(sender As Object, e As EventArgs) Handles clock.Tick
        If steps.Count = 0 Then Return
        Dim window = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not seen.Contains(f) AndAlso steps.Peek().Key.IsInstanceOfType(f))
        If window Is Nothing Then Return
        seen.Add(window)
        Dim act = steps.Dequeue().Value
        ' The step runs after this tick returns: the timer does not tick while a tick runs, and
        ' the step may open the next window.
        ' A fault closes the window and fails the test when the user is done.
        window.BeginInvoke(New Action(
            Sub()
                Try
                    act(window)
                Catch ex As Exception
                    fault = ex
                    window.Close()
                End Try
            End Sub))
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        clock.Dispose()
        If fault IsNot Nothing Then Throw New Exception("A window's step failed", fault)
    End Sub
End Class
