Imports System.Data.OleDb
Imports System.Net
Imports System.IO
Imports VB = Microsoft.VisualBasic
Imports System.Management

Partial Public Class frmRashi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On load, the form sets the connection string, runs the version check and data loads, and
    ''' only when Mechubar is 1 fills its web browser controls from the vendor site. MumlatzProgIn
    ''' downloads a text file and uses its content as the address for wbrPirsomet, falling back to
    ''' the vendor home page. ShelachToSql gathers SachMenuyim, the drive C volume serial number and
    ''' the user's email into one query string and hands it to NavigateWebURL.
    ''' </summary>
    Friend WithEvents wbrCalranixBanner As System.Windows.Forms.WebBrowser
    Friend WithEvents wbrCalranix As System.Windows.Forms.WebBrowser

    ''' <summary>
    ''' The connection string is set first, since the calls after it can use con.
    ''' </summary>
    Private Sub frmRashi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
         'go to connect + check version
        con.ConnectionString = DbProvider & DbSource

        KnisaRishonaLeSearch = 0 : Me.Cursor = Cursors.WaitCursor

        Call TochnaVersion()

        Call LoadManuy() : Call LoadHoledet()
        Call BdokNeedUpdate()


        If Mechubar = 1 Then
            Call CalranixBannerFeed() : Call SerteyHadracha()

            Call CalranixTab() : Call CalranixContactTab()
            Call MumlatzProgIn()
     
        End If


        Me.Cursor = Cursors.Default
    End Sub

    Private Sub MumlatzProgIn()

        Try
            Dim Url As String
            Dim NWrequest As HttpWebRequest = HttpWebRequest.Create("http://vendor.example/progrun/shorashim/mumlatz/ProgIn.txt")
            Dim NWresponse As HttpWebResponse = NWrequest.GetResponse()
            Dim NWsr As StreamReader = New StreamReader(NWresponse.GetResponseStream())
            ' The whole response body becomes the address, untrimmed, so a trailing newline in the
            ' file is part of it.
            Url = NWsr.ReadToEnd()
            NWresponse.Close()


            Me.wbrPirsomet.Navigate(Url)

        Catch ex As Exception
            Me.wbrPirsomet.Navigate("http://vendor.example/", False)
            ' Only this fallback path waits for the page, pumping messages with DoEvents until
            ' loading completes.
            Do Until wbrPirsomet.ReadyState = WebBrowserReadyState.Complete : Application.DoEvents() : Loop
        End Try

    End Sub

    Private Sub CalranixContactTab()
        Dim Url As String = "http://www.vendor.example/contact/"

        Try
            Me.wbrContact.Navigate(Url)
        Catch ex As Exception
        End Try


    End Sub

    Private Sub CalranixTab()

        Dim Url As String = "http://vendor.example/progrun/main/bmkolcubes.htm"

        Try
            Me.wbrCalranix.Navigate(Url)
        Catch ex As Exception
        End Try


    End Sub


    Private Sub UserEmail()

        con.Open() : ds.Clear()
        sql = "SELECT Email FROM tblSochen"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "EmailUser")
        ' Rows(0) needs tblSochen to hold at least one row, and only the first row's Email is
        ' used.
        EmailUser = ds.Tables("EmailUser").Rows(0).Item("Email")
        con.Close()

    End Sub

    Private Sub ShelachToSql()

        Dim s1 As String

        Me.Cursor = Cursors.WaitCursor
        KamutMenuyim() : NihulHdSn = GetHDSerialNo("C")
        UserEmail() 'Variables.EmailUser
        Try

            ' send to MYSOFT site
            s1 = "http://www.vendor.example/progrun/mysoft.php?tochna=sh-שורשים&girsa=" & btnShidrug.Text & _
                   "&sug=חינם&hdsn=" & Variables.NihulHdSn & "&startdate=--&enddate=--&shem=--&ktovet=--&s1=" & Variables.EmailUser & "&s2=" & _
                   "כמות: " & SachMenuyim & "&s3=--&s4=--&s5=--&s6=--&s7=--&s8=--&s9=--&"

            NavigateWebURL(s1, "default")
        Catch ex As Exception

        End Try
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Any browser value other than "default" is started as a program with the URL as its argument.
    ''' If that fails, the URL is passed to Process.Start on its own.
    ''' </summary>
    Private Sub NavigateWebURL(ByVal URL As String, Optional ByVal browser As String = "default")

        If browser <> "default" Then

            Try
                Process.Start(browser, URL)
            Catch ex As Exception
                Process.Start(URL)
            End Try
        Else

            Process.Start(URL)
        End If
    End Sub

    Public Function GetHDSerialNo(ByVal strDrive As String) As String

        ' An empty or Nothing drive becomes "C". For example, "D" gives the WMI path
        ' Win32_LogicalDisk.DeviceID="D:".
        If strDrive = "" Or (strDrive Is Nothing) Then
            strDrive = "C" 'make C drive as default one
        End If
        Dim obj As New System.Management.ManagementObject _
            ("Win32_LogicalDisk.DeviceID=""" & strDrive & ":""")
        obj.Get()
        Return (obj.Item("VolumeSerialNumber").ToString())
    End Function



End Class
