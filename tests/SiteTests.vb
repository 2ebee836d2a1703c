''' <summary>
''' The update check and web tabs, upgrade, remote support, the site link and the exit report.
''' The program reaches the maker's site through its proxy, where the site's stand-in answers.
''' </summary>
Public Class SiteTests
    Inherits ProgramTest
    ''' <summary>
    ''' Port is fixed once for the class, so the proxy set in the constructor and the listener
    ''' opened in Online use the same number. FreePort binds port 0 so the system picks an unused
    ''' port, reads that port back and releases it.
    ''' </summary>
    Private Shared ReadOnly Port As Integer = FreePort()
    Private site As Net.Sockets.TcpListener

    Sub New()
        ' This replaces the process-wide default proxy. Any request that goes through it is sent
        ' to loopback at Port, so in tests that never call Online, nothing listens there to
        ' answer.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & Port)
    End Sub

    Private Shared Function FreePort() As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
    End Function

    ''' <summary>Starts the site's stand-in behind the proxy address.</summary>
    Private Sub Online()
        ' The field keeps the listener so that Dispose can stop it. The thread's closure captures
        ' the local copy instead. The thread is a background thread, so it cannot keep the test
        ' process alive.
        site = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, Port)
        Dim listener = site
        Call New Threading.Thread(Sub() VendorSite.Site.Serve(listener, IO.Path.Combine(Folder, "site"))) With {.IsBackground = True}.Start()
    End Sub

    ''' <summary>frmRashi's Mechubar: 1 while the site answered, which the web tabs wait for.</summary>
    Private Shared Function Mechubar(main As Shorashim.frmRashi) As Integer
        ' GetField finds the private instance field by its exact name. CInt converts its value,
        ' which is then compared with 1 or 0 by the tests.
        Return CInt(GetType(Shorashim.frmRashi).GetField("Mechubar", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main))
    End Function

    Overrides Sub Dispose()
        ' site is Nothing in every test that never called Online.
        If site IsNot Nothing Then site.Stop()
        MyBase.Dispose()
    End Sub

    <Fact>
    Sub With_the_site_a_newer_version_offers_the_upgrade_and_the_web_tabs_load()
        ' Online runs before Start so that the site answers the program's check at startup.
        Online()
        Fresh()
        Dim main = Start()
        Assert.True(main.btnShidrug.Enabled)
        Assert.Equal("שדרג תוכנה כעת", main.btnShidrug.Text)
        Assert.Contains("התוכנה עברה שדרוג נוסף", main.txtHodaot.Text)
        Assert.Equal(1, Mechubar(main))
    End Sub

    <Fact>
    Sub Without_the_site_the_button_shows_the_current_version()
        ' Online is not called, so requests sent through the proxy reach no listener.
        Fresh()
        Dim main = Start()
        Assert.False(main.btnShidrug.Enabled)
        Assert.Equal(main.lblCurrentVersion.Text, main.btnShidrug.Text)
        Assert.Equal("", main.txtHodaot.Text)
        Assert.Equal(0, Mechubar(main))
    End Sub

    <Fact>
    Sub Upgrade_without_the_updater_asks_to_download_it()
        Online()
        Fresh()
        Dim main = Start()
        main.tabMain.SelectedTab = main.TabPage3
        ' User is built with the single answer "No". Single then requires that exactly one message
        ' was shown.
        Using user As New User("No")
            main.btnShidrug.PerformClick()
            Assert.StartsWith("הקובץ לביצע השדרוג", user.Messages.Single())
        End Using
        Assert.False(IO.File.Exists(IO.Path.Combine(Folder, "ShorashimUpdate.exe")))
    End Sub

    <Fact>
    Sub Remote_support_without_AnyDesk_downloads_it_beside_the_program()
        Online()
        Fresh()
        Dim main = Start()
        main.tabMain.SelectedTab = main.TabPage3
        Dim anyDesk = IO.Path.Combine(Folder, "AnyDesk.exe")
        Try
            ' Two answers are given, and the two messages are checked in the order they appeared.
            Using user As New User("Yes", "OK")
                main.btnSiyua.PerformClick()
                Assert.StartsWith("קובץ הפעלת סיוע מרחוק", user.Messages(0))
                Assert.StartsWith("ההורדה מתבצעת כעת", user.Messages(1))
            End Using
            Assert.True(IO.File.Exists(anyDesk))
        Finally
            ' Finally removes the downloaded file even when an assertion fails, so later tests in
            ' Folder start without it.
            IO.File.Delete(anyDesk)
        End Try
    End Sub

    <Fact>
    Sub The_site_link_goes_to_the_desktops_opener()
        Fresh()
        Dim main = Start()
        Assert.Equal("http://familysoft.example", Opened(Sub() Click(main.lnkRefresh)))
    End Sub

    <Fact>
    Sub The_exit_report_carries_the_version_disk_serial_e_mail_and_count()
        Fresh()
        AddPerson("כהן", "דוד", "זכר", "1980-02-02")
        Sql("UPDATE tblSochen SET Email = 'me@example.com'")
        Dim main = Start()
        ' ShelachToSql is private, so it is invoked by reflection. Opened returns the address it
        ' hands over.
        Dim report = Opened(Sub() GetType(Shorashim.frmRashi).GetMethod("ShelachToSql", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, Nothing))
        ' For example, a machine-id beginning "a1b2c3d4" gives "A1B2C3D4".
        Dim serial = IO.File.ReadAllText("/etc/machine-id").Substring(0, 8).ToUpperInvariant()
        Assert.StartsWith("http://www.vendor.example/progrun/mysoft.php?tochna=sh-שורשים&girsa=" & main.btnShidrug.Text & "&sug=חינם&hdsn=" & serial & "&", report)
        ' The count of 2 is the person Fresh supplies plus the one added above.
        Assert.Contains("&s1=me@example.com&s2=כמות: 2&", report)
    End Sub
End Class
