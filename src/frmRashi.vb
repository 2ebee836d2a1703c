' Holds the state behind a single Windows form: the designer-created controls and the data-access
' objects its code uses. Eight numbered picture and name label slots and seven birth-date labels
' sit beside tab pages that host embedded browsers. An Access-style OleDb connection and a MySQL
' connection each feed their own DataSet, adapter and query string. The class also declares a
' kernel32 file-copy import and, at teardown, disposes the designer's component container before
' the base form.
Imports System.Data.OleDb
Imports System.Globalization.CultureInfo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRashi
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The picAch, lblAch and lblBdateAch controls form numbered slots: eight pictures, eight name
    ''' labels and seven birth-date labels (1 to 7). Code that fills them by index must stay within
    ''' those ranges.
    ''' </summary>
    Friend WithEvents picAch1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAch8 As System.Windows.Forms.Label
    Friend WithEvents lblBdateAch7 As System.Windows.Forms.Label
    Friend WithEvents lblAch1 As System.Windows.Forms.Label
    Friend WithEvents lblAch7 As System.Windows.Forms.Label
    Friend WithEvents lblBdateAch6 As System.Windows.Forms.Label
    Friend WithEvents picAch7 As System.Windows.Forms.PictureBox
    Friend WithEvents lblBdateAch1 As System.Windows.Forms.Label
    Friend WithEvents lblAch6 As System.Windows.Forms.Label
    Friend WithEvents picAch2 As System.Windows.Forms.PictureBox
    Friend WithEvents picAch6 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAch2 As System.Windows.Forms.Label
    Friend WithEvents lblBdateAch2 As System.Windows.Forms.Label
    Friend WithEvents picAch3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAch3 As System.Windows.Forms.Label
    Friend WithEvents lblBdateAch3 As System.Windows.Forms.Label
    Friend WithEvents picAch4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAch4 As System.Windows.Forms.Label
    Friend WithEvents lblBdateAch4 As System.Windows.Forms.Label
    Friend WithEvents picAch5 As System.Windows.Forms.PictureBox
    Friend WithEvents lblBdateAch5 As System.Windows.Forms.Label
    Friend WithEvents lblAch5 As System.Windows.Forms.Label
    Friend WithEvents picAch8 As System.Windows.Forms.PictureBox
    Friend WithEvents btnAch As System.Windows.Forms.Button
    Friend WithEvents tlpAll As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpList As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lnkRefresh As System.Windows.Forms.LinkLabel
    Friend WithEvents tlpBdates As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnGibuy As System.Windows.Forms.Button
    Friend WithEvents btnDirectoryChoose As System.Windows.Forms.Button
    Friend WithEvents txtDirectoryDestination As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnShidrug As System.Windows.Forms.Button
    Friend WithEvents btnSiyua As System.Windows.Forms.Button
    Friend WithEvents txtHodaot As System.Windows.Forms.TextBox
    Friend WithEvents wbrBmkolBanner As System.Windows.Forms.WebBrowser
    Friend WithEvents btnEmailSave As System.Windows.Forms.Button
    Friend WithEvents txtEmailUser As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents wbrSeretGuide As System.Windows.Forms.WebBrowser
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents wbrBmkol As System.Windows.Forms.WebBrowser
    Friend WithEvents lblHebrewDate As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents wbrPirsomet As System.Windows.Forms.WebBrowser
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents wbrContact As System.Windows.Forms.WebBrowser

    ''' <summary>
    ''' Both connections are created along with the form, but strConn starts empty, so a connection
    ''' string must be assigned before either one is opened.
    ''' </summary>
    Dim con As New OleDbConnection
    Dim conS As New MySql.Data.MySqlClient.MySqlConnection
    Dim strConn As String

    ''' <summary>
    ''' The MySQL side gets its own DataSet, adapter and SQL text, so filling it never touches the
    ''' tables held in the OleDb datasets below.
    ''' </summary>
    Dim dsS As New DataSet
    Dim daS As New MySql.Data.MySqlClient.MySqlDataAdapter
    Dim sqlS As String

    Dim SachMenuyim As Integer

    ''' <summary>
    ''' Each OleDb query has its own DataSet, adapter and SQL string, plus two integers where a pair
    ''' is declared. This keeps the main, birth-date and picture result sets from overwriting each
    ''' other's tables.
    ''' </summary>
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String

    Dim incDec As Integer
    Dim MaxRows As Integer

    Dim dsBD As New DataSet
    Dim daBD As New OleDbDataAdapter
    Dim sqlBD As String

    Dim incDecBD As Integer
    Dim MaxRowsBD As Integer

    Dim dsPic As New DataSet
    Dim daPic As New OleDbDataAdapter
    Dim sqlPic As String
    Dim incDecPic As Integer
    Dim MaxRowsPic As Integer
    Dim PicIndicator As Integer
    ''' <summary>
    ''' One OpenFileDialog is made with the form and reused, so its settings and last selection
    ''' carry over between uses.
    ''' </summary>
    Dim Ofd As New OpenFileDialog
    Dim ShemTmuna As String
    Dim SourceFile As String
    Dim ShaaNow As String
    Dim ShemKovetzChadash As String
    Dim DestinationFile As String
    Dim KovetzExtension As String
    Dim Chodesh As Long
    Dim KnisaRishonaLeSearch As Integer
    ''' <summary>
    ''' Mechubar is the only field here given a starting value (1). Every other numeric field begins
    ''' at 0.
    ''' </summary>
    Dim Mechubar As Byte = 1

    ''' <summary>
    ''' All id fields start at 0. Ten Yeled and ten Ach id slots are declared, but only eight Ach
    ''' picture slots exist.
    ''' </summary>
    Dim FatherManId As Integer
    Dim MotherManId As Integer
    Dim ZugManId As Integer
    Dim YeladimManId As Integer
    Dim YeledManId1 As Integer
    Dim YeledManId2 As Integer
    Dim YeledManId3 As Integer
    Dim YeledManId4 As Integer
    Dim YeledManId5 As Integer
    Dim YeledManId6 As Integer
    Dim YeledManId7 As Integer
    Dim YeledManId8 As Integer
    Dim YeledManId9 As Integer
    Dim YeledManId10 As Integer
    Dim AchManId1 As Integer
    Dim AchManId2 As Integer
    Dim AchManId3 As Integer
    Dim AchManId4 As Integer
    Dim AchManId5 As Integer
    Dim AchManId6 As Integer
    Dim AchManId7 As Integer
    Dim AchManId8 As Integer
    Dim AchManId9 As Integer
    Dim AchManId10 As Integer

    ''' <summary>
    ''' This binds to the ANSI CopyFileA, so paths are marshalled as ANSI strings. A nonzero
    ''' bFailIfExists makes the copy fail when the destination already exists, and a zero return
    ''' means the copy failed.
    ''' </summary>
    Declare Function apiCopyFile Lib "kernel32" Alias "CopyFileA" (ByVal lpExistingFileName As String, ByVal _
        lpNewFileName As String, ByVal bFailIfExists As Integer) As Integer

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because until it runs those
    ''' fields are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the component container
        ' throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing True). The
            ' Nothing check covers a form that never needed a component container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
